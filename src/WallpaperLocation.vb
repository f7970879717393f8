''' <summary>
''' Default numbering gives Center 0, Tile 1, Stretch 2; reordering changes them.
''' </summary>
Public Enum WallpaperLocation
    Center
    Tile
    Stretch
End Enum
