''' <summary>
''' Sets the desktop wallpaper through the registry and user32's SystemParametersInfo.
''' </summary>
Public Class WallpaperChanger

    Private Const SPI_SETDESKWALLPAPER As Integer = &H14
    Private Const SPIF_UPDATEINIFILE As Integer = &H1
    Private Const SPIF_SENDWININICHANGE As Integer = &H2

    ' The path goes in as a plain string pointer; a Declare would otherwise pass it to be copied back.
    Private Declare Auto Function SystemParametersInfo Lib "user32.dll" (ByVal uAction As Integer, ByVal uParam As Integer, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPTStr)> ByVal lpvParam As String, ByVal fuWinIni As Integer) As Integer

    Public Shared Sub SetWallpaper(ByVal Filename As String, ByVal Location As WallpaperLocation)

        ' WallpaperStyle 0 centres or tiles (TileWallpaper 1 tiles), 2 stretches.
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Control Panel\Desktop")
        key.SetValue("WallpaperStyle", If(Location = WallpaperLocation.Stretch, "2", "0"))
        key.SetValue("TileWallpaper", If(Location = WallpaperLocation.Tile, "1", "0"))
        key.Close()

        SystemParametersInfo(SPI_SETDESKWALLPAPER, 0, Filename, SPIF_UPDATEINIFILE Or SPIF_SENDWININICHANGE)

    End Sub

End Class
