Imports System.IO
Imports Microsoft.Win32

Public Class WallpaperTests
    Inherits Ui

    ' Where btnMake_Click saves the picture, and where the desktop stand-in records the wallpaper.
    Private ReadOnly Picture As String = Application.StartupPath & "\詰将棋.bmp"
    ''' <summary>
    ''' The record file sits in the folder named by the HOME environment variable.
    ''' </summary>
    Private ReadOnly Record As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".desktop-wallpaper")

    Public Sub New()
        ' What an earlier run left is replaced, so that each test sees only what it makes itself.
        Using stale As New Bitmap(1, 1)
            ' A 1 by 1 bitmap overwrites any earlier picture, so the size checks pass only if
            ' btnMake writes a new one.
            stale.Save(Picture, Imaging.ImageFormat.Bmp)
        End Using
        File.WriteAllText(Record, "as it was")
        ' With False, DeleteSubKeyTree raises no error when the key is absent, so Style sees only
        ' values written during the test.
        Registry.CurrentUser.DeleteSubKeyTree("Control Panel\Desktop", False)
    End Sub

    ''' <summary>
    ''' Two answers are queued: the first sets options in frmSet and presses 作成. The second expects
    ''' a message captioned 詰将棋 and presses OK. Both are queued before the click, which blocks while
    ''' the dialogs are open.
    ''' </summary>
    Private Sub MakeWallpaper(choose As Action(Of frmSet))
        Answer(Sub(dlg)
                   choose(CType(dlg, frmSet))
                   Press(dlg, "作成")
               End Sub,
               Sub(done)
                   Assert.Equal("詰将棋", done.Text)
                   Press(done, "OK")
               End Sub)
        Main.btnMake.PerformClick()
    End Sub

    ''' <summary>
    ''' Joins WallpaperStyle and TileWallpaper as "style/tile". SetWallpaper gives "0/0" for centre
    ''' and "0/1" for tile. OpenSubKey returns Nothing if no code wrote the key, so the test then
    ''' fails.
    ''' </summary>
    Private Shared Function Style() As String
        Dim key = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop")
        Return key.GetValue("WallpaperStyle") & "/" & key.GetValue("TileWallpaper")
    End Function

    <Fact>
    Public Sub CentredPictureShowsTheBoardAndBecomesTheWallpaper()
        Drag(Box("koma1"), Centre(Box("masu4")))
        MakeWallpaper(Sub(s) s.optCenter.PerformClick())

        Using bmp As New Bitmap(Picture), numeral As New Bitmap(36, 15)
            Assert.Equal(New Size(525, 392), bmp.Size)
            ' masu4 is the fifth square of the first row; a piece of normal size sits 7 px into it.
            Assert.True(SamePixels(bmp, Main.ImageList.Images(1), New Point(8 + 4 * 40 + 7, 24 + 7)))
            ' The leftmost column is ９, as on the board.
            Using g = Graphics.FromImage(numeral)
                ' The column numeral is drawn as in the picture: ９ in the label's font at x 13 on
                ' Bisque, in a 36 by 15 bitmap that must match at 10, 8.
                g.Clear(Color.Bisque)
                g.DrawString("９", Main.lblNumber.Font, Brushes.Black, 13, 0)
            End Using
            Assert.True(SamePixels(bmp, numeral, New Point(10, 8)))
        End Using
        ' The record holds the picture's path only once SetWallpaper has passed it on.
        Assert.Equal(Picture, File.ReadAllText(Record))
        Assert.Equal("0/0", Style())
    End Sub

    <Fact>
    Public Sub TileGivesTheTileStyle()
        MakeWallpaper(Sub(s) s.optTile.PerformClick())
        Assert.Equal("0/1", Style())
    End Sub

    <Fact>
    Public Sub CustomPutsTheBoardInTheChosenCornerOnTheChosenColour()
        Dim colour As Color
        MakeWallpaper(Sub(s)
                          s.optCustom.PerformClick()
                          s.optLB.PerformClick()
                          ' This Answer is queued from inside a step. The outer timer is stopped
                          ' while a step runs, so the colour dialog opened by the label click is
                          ' answered by this queue: pick a swatch, then OK.
                          Answer(Sub(dlg)
                                     Raise(Find(Of Control)(dlg, Function(c) c.GetType().Name = "SmallColorControl"), "OnClick", EventArgs.Empty)
                                     Press(dlg, "OK")
                                 End Sub)
                          Raise(s.lblBackColor, "OnClick", EventArgs.Empty)
                          colour = s.lblBackColor.BackColor
                      End Sub)

        ' The chosen colour must differ from black, so the corner check shows the swatch took
        ' effect.
        Assert.NotEqual(Color.Black.ToArgb(), colour.ToArgb())
        Dim area = Screen.PrimaryScreen.WorkingArea
        Using bmp As New Bitmap(Picture)
            ' A custom picture covers the whole screen, with the chosen colour at the top-right
            ' pixel. Because optLB was chosen, the 392-pixel-high board sits at the working area's
            ' left edge, with its bottom on the working area's bottom.
            Assert.Equal(Screen.PrimaryScreen.Bounds.Size, bmp.Size)
            Assert.Equal(colour.ToArgb(), bmp.GetPixel(bmp.Width - 1, 0).ToArgb())
            Assert.True(SamePixels(bmp, Main.picImage.Image, New Point(area.Left, area.Bottom - 392)))
        End Using
        Assert.Equal(Picture, File.ReadAllText(Record))
    End Sub

    <Fact>
    Public Sub ModeButtonsEnableTheirGroupAndCancelMakesNothing()
        Answer(Sub(dlg)
                   Dim s = CType(dlg, frmSet)
                   s.optCustom.PerformClick()
                   Assert.True(s.GroupCustom.Enabled)
                   Assert.False(s.GroupNormal.Enabled)
                   s.optNormal.PerformClick()
                   Assert.True(s.GroupNormal.Enabled)
                   Assert.False(s.GroupCustom.Enabled)
                   Press(dlg, "取消")
               End Sub)
        Main.btnMake.PerformClick()
        ' Cancelling with 取消 leaves picImage empty and the record untouched, so nothing was made
        ' or set.
        Assert.Null(Main.picImage.Image)
        Assert.Equal("as it was", File.ReadAllText(Record))
    End Sub

End Class
