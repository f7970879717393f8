Imports System.IO

Public Class Form1Tests
    Inherits Ui

    ''' <summary>
    ''' Lists the 97 drop targets in the order the save file holds them: board squares masu0 to
    ''' masu80, then hand slots motigoma0 to motigoma15, so tags compared through it line up with
    ''' the file's lines.
    ''' </summary>
    Private Function Squares() As IEnumerable(Of PictureBox)
        Return Enumerable.Range(0, 81).Select(Function(i) Box("masu" & i)).Concat(Enumerable.Range(0, 16).Select(Function(i) Box("motigoma" & i)))
    End Function

    ' A piece on the board, one in the hand and both memos.
    Private Sub SetUpPosition()
        ' masu40 is the middle square of the 9 by 9 board: row 4 times 9 plus column 4 gives 40.
        Drag(Box("koma5"), Centre(Box("masu40")))
        Drag(Box("koma20"), Centre(Box("motigoma3")))
        Main.txtOneMemo.Text = "三手詰"
        Main.txtMemo.Text = "初手" & vbCrLf & "２手目"
    End Sub

    ''' <summary>
    ''' The dialog answer is queued before the click because PerformClick does not return until the
    ''' modal file dialog closes. A random name in the temp folder keeps runs from reading each
    ''' other's files.
    ''' </summary>
    Private Function Save() As String
        Dim file = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".txt")
        Answer(ChooseFile(file))
        Main.btnSave.PerformClick()
        Return file
    End Function

    <Fact>
    Public Sub StartShowsBoardHandAndPalette()
        Dim boxes = Main.Controls.OfType(Of PictureBox)()
        Assert.Equal(81, boxes.Count(Function(p) p.Name.StartsWith("masu")))
        Assert.Equal(16, boxes.Count(Function(p) p.Name.StartsWith("motigoma")))
        Assert.Equal(31, boxes.Count(Function(p) p.Name.StartsWith("koma")))
        ' Every square and hand slot starts empty with tag 0, and each palette piece i carries tag
        ' i and shows ImageList image i; Point.Empty compares the whole image from its corner.
        Assert.All(Squares(), Sub(p) Assert.Equal(0, CInt(p.Tag)))
        For i = 0 To 30
            Dim koma = Box("koma" & i)
            Assert.Equal(i, CInt(koma.Tag))
            Assert.True(SamePixels(koma.Image, Main.ImageList.Images(i), Point.Empty))
        Next
    End Sub

    <Fact>
    Public Sub SaveWritesTagsThenMemos()
        SetUpPosition()
        Dim file = Save()

        Dim expected = Enumerable.Repeat("0", 97).ToList()
        expected(40) = "5"
        expected(81 + 3) = "20"
        expected.AddRange({"三手詰", "初手", "２手目"})
        Assert.Equal(expected, IO.File.ReadAllLines(file, Text.Encoding.Default))
    End Sub

    <Fact>
    Public Sub LoadBringsBackWhatSaveWrote()
        SetUpPosition()
        Dim file = Save()
        ' Tags are copied before the position is disturbed, so the load must put back exactly
        ' these.
        Dim tags = Squares().Select(Function(p) CInt(p.Tag)).ToList()

        ' koma0 carries tag 0 and empties masu40, while the other drags change masu1 and
        ' motigoma3, so loading has to clear, set and overwrite squares.
        Drag(Box("koma0"), Centre(Box("masu40")))
        Drag(Box("koma2"), Centre(Box("masu1")))
        Drag(Box("koma3"), Centre(Box("motigoma3")))
        Main.txtOneMemo.Text = ""
        Main.txtMemo.Text = "別"
        Answer(ChooseFile(file))
        Main.btnLoad.PerformClick()

        ' Besides the tags, each square must show the ImageList image of its tag index, and an
        ' empty square must have no image.
        Assert.Equal(tags, Squares().Select(Function(p) CInt(p.Tag)))
        Assert.All(Squares(), Sub(p)
                                  If CInt(p.Tag) = 0 Then
                                      Assert.Null(p.Image)
                                  Else
                                      Assert.True(SamePixels(p.Image, Main.ImageList.Images(CInt(p.Tag)), Point.Empty))
                                  End If
                              End Sub)
        Assert.Equal(5, CInt(Box("masu40").Tag))
        Assert.Equal("三手詰", Main.txtOneMemo.Text)
        ' Each memo line comes back with a line break after it.
        Assert.Equal("初手" & vbCrLf & "２手目" & vbCrLf, Main.txtMemo.Text)
    End Sub

    <Fact>
    Public Sub ClearAsksThenEmptiesEverything()
        SetUpPosition()

        ' Answering No must leave the piece, the hand slot and the memo exactly as they were.
        Answer(Sub(dlg) Press(dlg, "No"))
        Main.btnClear.PerformClick()
        Assert.Equal(5, CInt(Box("masu40").Tag))
        Assert.NotNull(Box("motigoma3").Image)
        Assert.Equal("三手詰", Main.txtOneMemo.Text)

        Answer(Sub(dlg) Press(dlg, "Yes"))
        Main.btnClear.PerformClick()
        Assert.All(Squares(), Sub(p)
                                  Assert.Equal(0, CInt(p.Tag))
                                  Assert.Null(p.Image)
                              End Sub)
        Assert.Equal("", Main.txtOneMemo.Text)
        Assert.Equal("", Main.txtMemo.Text)
    End Sub

    <Fact>
    Public Sub DraggedPiecesLandOnSquaresAndGoBack()
        Dim koma = Box("koma4"), start = koma.Location
        Drag(koma, Centre(Box("masu21")))
        Assert.Same(koma.Image, Box("masu21").Image)
        Assert.Equal(4, CInt(Box("masu21").Tag))
        ' The palette piece returns to its starting place after the drop; only its image and tag
        ' are copied to the square.
        Assert.Equal(start, koma.Location)

        Drag(Box("koma17"), Centre(Box("motigoma6")))
        Assert.Same(Box("koma17").Image, Box("motigoma6").Image)
        Assert.Equal(17, CInt(Box("motigoma6").Tag))

        ' A drop from koma0 clears the square instead of placing a piece, and koma0 also snaps
        ' back.
        Dim eraser = Box("koma0"), eraserStart = eraser.Location
        Drag(eraser, Centre(Box("masu21")))
        Assert.Null(Box("masu21").Image)
        Assert.Equal(0, CInt(Box("masu21").Tag))
        Assert.Equal(eraserStart, eraser.Location)

        ' Between the board and the hand area nothing is dropped.
        Dim tags = Squares().Select(Function(p) CInt(p.Tag)).ToList()
        Drag(koma, New Point(400, 300))
        Assert.Equal(tags, Squares().Select(Function(p) CInt(p.Tag)))
        Assert.Equal(start, koma.Location)

        ' The right button drags nothing.
        Raise(koma, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 12, 12, 0))
        ' The button is still Right on the move, so a drag never starts and the piece stays put.
        Raise(koma, "OnMouseMove", New MouseEventArgs(MouseButtons.Right, 0, 60, 60, 0))
        Assert.Equal(start, koma.Location)
    End Sub

End Class
