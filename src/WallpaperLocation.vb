''' <summary>
''' Default numbering gives Center 0, Fill 1, Stretch 2; reordering changes them.
''' </summary>
Public Enum WallpaperLocation
    Center
    Fill
    Stretch
End Enum
