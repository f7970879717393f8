''' <summary>
''' A shogi problem editor. On load it creates 81 board squares, 16 captured-piece slots and 31
''' draggable piece pictures. Dropping a piece on a square or slot copies its image and image index
''' into that cell, and the piece snaps back to its start. The cell indexes and two memo texts are
''' saved to a text file and loaded back in one fixed line order. btnMake renders the position to a
''' bitmap and sets it as the desktop wallpaper. Every handler finds cells by the names
''' "masu0".."masu80" and "motigoma0".."motigoma15", so those names must not change.
''' </summary>
Public Class Form1

    '現在、ドラッグ中かを示すフラグ
    Private IsDragging As Boolean
    '掴んでいる位置と左上隅の座標の差(ドラッグ中は変わらない)
    Private DiffPoint As Point
    '持駒を戻すためのポイント
    Private orgPoint As Point

    '升の大きさ
    Private Const MasuSize As Integer = 40
    '左・上の余白
    Private Const LeftYohaku As Integer = 8
    Private Const TopYohaku As Integer = 24

    ''' <summary>
    ''' Builds every cell and piece at run time. The board loop must run before the slot loop,
    ''' because the slots are positioned from masu45.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Byte

        '将棋版を作る
        For i = 0 To 80
            Dim masu As New PictureBox
            With masu
                .Name = "masu" & CStr(i)
                ' A Tag of 0 marks an empty cell; save, load and clear all use this convention.
                .Tag = 0
                .Visible = True
                .Size = New Size(MasuSize, MasuSize)
                ' Column is i Mod 9 and row is i \ 9, so the squares are numbered row by row; e.g.
                ' i = 10 gives column 1, row 1, Left = Panel.Left + 40 + 8.
                .Left = Panel.Left + (i Mod 9) * MasuSize + LeftYohaku
                .Top = Panel.Top + (i \ 9) * MasuSize + TopYohaku
                .BackColor = Color.Transparent
                .BorderStyle = BorderStyle.FixedSingle
                .SizeMode = PictureBoxSizeMode.CenterImage
            End With
            Me.Controls.Add(masu)
            ' BringToFront keeps each square above the Panel it is laid over.
            masu.BringToFront()
        Next

        '持ち駒用
        For i = 0 To 15
            Dim masu As New PictureBox
            With masu
                .Name = "motigoma" & i
                .Tag = 0
                .Visible = True
                .Size = New Size(MasuSize, MasuSize)
                .Left = 420 + (i Mod 4) * MasuSize
                ' masu45 is the first square of row 5 (45 \ 9 = 5), so the slot grid starts level
                ' with it; e.g. i = 5 gives Left 460 and Top masu45.Top + 40.
                .Top = Controls("masu45").Top + (i \ 4) * MasuSize
                .BackColor = Color.Transparent
                .BorderStyle = BorderStyle.FixedSingle
                .SizeMode = PictureBoxSizeMode.CenterImage
            End With
            Me.Controls.Add(masu)
            masu.BringToFront()
        Next

        '駒を作る
        For i = 0 To 30
            Dim koma As New PictureBox
            With koma
                .Visible = True
                .Name = "koma" & i
                ' The Tag equals the ImageList index of the piece image; this number is copied
                ' into cells and written to the save file.
                .Tag = i
                .Image = ImageList.Images(i)
                .Size = New Size(25, 25)
                .BorderStyle = Windows.Forms.BorderStyle.None
                ' Lays out the palette at 30-pixel spacing from x = 40. Piece 0 sits alone at
                ' (310,410), and pieces 1–9 fill row 410. Pieces 10–13 take columns 0–3 of row
                ' 440, and 14–15 jump to columns 5–6. Pieces 16–24 fill row 470. Pieces 25–28 take
                ' columns 0–3 of row 500, and 29–30 go to columns 5–6 ((30 + 1) Mod 25 = 6).
                Select Case i
                    Case 0
                        .Left = 310
                        .Top = 410
                    Case Is < 10
                        .Left = MasuSize + ((i - 1) Mod 10) * 30
                        .Top = 410
                    Case Is < 14
                        .Left = MasuSize + (i Mod 10) * 30
                        .Top = 440
                    Case Is < 16
                        .Left = MasuSize + ((i + 1) Mod 10) * 30
                        .Top = 440
                    Case Is < 25
                        .Left = MasuSize + (i Mod 16) * 30
                        .Top = 470
                    Case Is < 29
                        .Left = MasuSize + (i Mod 25) * 30
                        .Top = 500
                    Case Else
                        .Left = MasuSize + ((i + 1) Mod 25) * 30
                        .Top = 500
                End Select
            End With
            Me.Controls.Add(koma)
            koma.BringToFront()

            'イベントハンドラ登録
            AddHandler koma.MouseDown, AddressOf picKoma_MouseDown
            AddHandler koma.MouseUp, AddressOf picKoma_MouseUp
            AddHandler koma.MouseMove, AddressOf picKoma_MouseMove
        Next

    End Sub

#Region " ドラッグアンドドロップ処理 "
    ''' <summary>
    ''' Only a left-button press starts a drag. It records the grab offset and the start location
    ''' that MouseUp restores.
    ''' </summary>
    Private Sub picKoma_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        With CType(sender, PictureBox)
            If e.Button = Windows.Forms.MouseButtons.Left Then
                IsDragging = True
                ' e.X and e.Y are relative to the piece, so this is the grabbed point of the piece.
                DiffPoint = New Point(e.X, e.Y)
                ' The piece goes back here when it is dropped.
                orgPoint = .Location
            End If
        End With
    End Sub

    ''' <summary>
    ''' Decides the target cell from the piece's centre at release. Then it always moves the piece
    ''' back to orgPoint, so pieces are never consumed.
    ''' </summary>
    Private Sub picKoma_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' The slot area is bounded by the outer corners of motigoma0 and motigoma15, and the board
        ' area below by masu0 and masu80.
        Dim MotiX1 As Integer = Controls("motigoma0").Left
        Dim MotiY1 As Integer = Controls("motigoma0").Top
        Dim MotiX2 As Integer = Controls("motigoma15").Left + Controls("motigoma15").Width
        Dim MotiY2 As Integer = Controls("motigoma15").Top + Controls("motigoma15").Height
        Dim Masu1X1 As Integer = Controls("masu0").Left
        Dim Masu1Y1 As Integer = Controls("masu0").Top
        Dim Masu1X2 As Integer = Controls("masu80").Left + Controls("masu80").Width
        Dim Masu1Y2 As Integer = Controls("masu80").Top + Controls("masu80").Height

        Dim xI, yI As Integer
        Dim xA, yA As Integer
        Dim c As Integer
        Dim masu As PictureBox

        With CType(sender, PictureBox)
            If e.Button = Windows.Forms.MouseButtons.Left Then
                IsDragging = False
                ' The centre of a 25-pixel piece is Left + 12, Top + 12.
                xA = .Left + .Width \ 2
                yA = .Top + .Height \ 2
                ' Strict comparisons mean a centre exactly on the outer edge counts as outside.
                If xA > Masu1X1 And xA < Masu1X2 And yA > Masu1Y1 And yA < Masu1Y2 Then
                    ' Integer division maps the centre to a cell; e.g. a centre 95 pixels right of
                    ' and 50 below masu0's corner gives xI = 2, yI = 1, c = 11.
                    xI = (xA - Controls("masu0").Left) \ MasuSize
                    yI = (yA - Controls("masu0").Top) \ MasuSize
                    c = yI * 9 + xI
                    masu = CType(Controls("masu" & CStr(c)), PictureBox)
                    masu.Tag = .Tag
                    ' koma0 works as an eraser. Its Tag 0 marks the cell empty, and the image is
                    ' cleared instead of copied.
                    If .Name = "koma0" Then
                        masu.Image = Nothing
                    Else
                        masu.Image = .Image
                    End If
                Else
                    ' The slot area is only tested when the centre is off the board; dropping
                    ' elsewhere changes nothing.
                    If xA > MotiX1 And xA < MotiX2 And yA > MotiY1 And yA < MotiY2 Then
                        xI = (xA - Controls("motigoma0").Left) \ MasuSize
                        yI = (yA - Controls("motigoma0").Top) \ MasuSize
                        c = yI * 4 + xI
                        masu = CType(Controls("motigoma" & CStr(c)), PictureBox)
                        masu.Tag = .Tag
                        If .Name = "koma0" Then
                            masu.Image = Nothing
                        Else
                            masu.Image = .Image
                        End If
                    End If
                End If
            End If
            ' This runs for any button, so the piece returns to the location saved at the last
            ' left-button press.
            .Location = orgPoint
        End With

    End Sub

    ''' <summary>
    ''' e is relative to the piece, so shifting by e minus the grab offset keeps the grabbed point
    ''' under the cursor; e.g. grabbed at (10,10) with e = (15,12) moves the piece 5 right and 2
    ''' down.
    ''' </summary>
    Private Sub picKoma_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        With CType(sender, PictureBox)
            If IsDragging Then
                Dim dx As Integer = .Location.X + e.X - DiffPoint.X
                Dim dy As Integer = .Location.Y + e.Y - DiffPoint.Y
                .Location = New Point(dx, dy)
            End If
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Draws a 525x392 picture of the position from the cell images. It then either saves that
    ''' picture as wallpaper or first places it in a corner of a screen-sized image.
    ''' </summary>
    Private Sub btnMake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMake.Click

        Dim c As Integer

        Dim Filename As String = Application.StartupPath & "\詰将棋.bmp"
        Dim g As Graphics
        Dim X As Integer
        Dim Y As Integer

        ' 将棋版を作る
        c = 0
        Dim NUM As String = "一二三四五六七八九"

        frmSet.ShowDialog()
        ' Cancelling the settings dialog leaves picImage and the wallpaper untouched.
        If frmSet.DialogResult <> DialogResult.OK Then Exit Sub

        ' 黒色の定義 (幅2.0ピクセル)
        Dim myPen As Pen = New Pen(Color.Black, 2)

        '画像を作る
        With Me.picImage
            .Size = New Size(525, 392)
            ' The previous bitmap is disposed before a new one replaces it on each run.
            If Not .Image Is Nothing Then .Image.Dispose()
            .Image = New Bitmap(.Size.Width, .Size.Height)
            g = Graphics.FromImage(.Image)
        End With

        'バックグラウンド設定
        g.FillRectangle(Brushes.Bisque, picImage.ClientRectangle)

        ' Width − 1 and Height − 1 keep the border's right and bottom edges inside the bitmap.
        g.DrawRectangle(Pens.Black, New Rectangle(0, 0, picImage.ClientSize.Width - 1, picImage.ClientSize.Height - 1))

        '縦棒
        For xi = 0 To 9
            ' Ten lines bound nine squares, so the last line is at LeftYohaku + 9*40 = 368.
            X = xi * MasuSize + LeftYohaku
            g.DrawLine(myPen, X, TopYohaku, X, TopYohaku + 9 * MasuSize)
        Next
        '横棒
        For yi = 0 To 9
            Y = yi * MasuSize + TopYohaku
            g.DrawLine(myPen, LeftYohaku, Y, LeftYohaku + 9 * MasuSize, Y)
        Next
        myPen.Dispose()
        '上の数字
        For xi = 8 To 0 Step -1
            ' Looping xi from 8 down labels columns right to left in full-width digits; xi = 8
            ' gives "1" over the rightmost column.
            g.DrawString(StrConv(CStr(9 - xi), VbStrConv.Wide), lblNumber.Font, Brushes.Black, xi * MasuSize + LeftYohaku + 15, 8)
        Next
        For yi = 0 To 8
            ' x = 372 puts the kanji row labels just right of the last vertical line at 368.
            g.DrawString(NUM.Substring(yi, 1), lblNumber.Font, Brushes.Black, 372, yi * MasuSize + TopYohaku + 15)
        Next


        Dim pic As PictureBox

        '変数の初期化
        c = 0

        '駒を作る
        For yC = 0 To 8
            ' c advances row by row, matching the masu numbering from Form1_Load.
            For xC = 0 To 8
                pic = CType(Controls("masu" & CStr(c)), PictureBox)
                If Not pic.Image Is Nothing Then
                    If frmSet.optKomaNormal.Checked Then
                        ' With optKomaNormal the image is drawn unscaled, offset 7 pixels into the
                        ' square; otherwise it is stretched to fill the 40x40 square.
                        g.DrawImage(pic.Image, xC * MasuSize + LeftYohaku + 7, yC * MasuSize + TopYohaku + 7)
                    Else
                        g.DrawImage(pic.Image, xC * MasuSize + LeftYohaku, yC * MasuSize + TopYohaku, MasuSize, MasuSize)
                    End If
                End If
                c += 1
            Next
        Next
        '一言メモを書く
        g.DrawString(txtOneMemo.Text, txtOneMemo.Font, Brushes.Blue, New Rectangle(400, 15, 100, 200))

        '持駒
        g.DrawString("持駒", lblMotigoma.Font, Brushes.Black, 400, 220)

        c = 0
        For yC = 0 To 3
            For xC = 0 To 3
                pic = CType(Controls("motigoma" & CStr(c)), PictureBox)
                If Not pic.Image Is Nothing Then
                    ' Slots are drawn at a 30-pixel pitch from (400,240), just under the "持駒"
                    ' label at y = 220.
                    g.DrawImage(pic.Image, xC * 30 + 400, yC * 30 + 240)
                End If
                c += 1
            Next
        Next


        ' With optNormal the 525x392 picture itself becomes the wallpaper, centred or tiled.
        If frmSet.optNormal.Checked Then
            '一時的な保存
            Me.picImage.Image.Save(Filename, System.Drawing.Imaging.ImageFormat.Bmp)
            '壁紙の設定
            If frmSet.optCenter.Checked Then
                WallpaperChanger.SetWallpaper(Filename, WallpaperLocation.Center)
            Else
                WallpaperChanger.SetWallpaper(Filename, WallpaperLocation.Tile)
            End If

        Else
            Dim W As Integer
            Dim H As Integer
            Dim WA_X As Integer
            Dim WA_Y As Integer
            Dim WA_W As Integer
            Dim WA_H As Integer

            With Screen.PrimaryScreen
                W = .Bounds.Width
                H = .Bounds.Height
                WA_X = .WorkingArea.Left
                WA_Y = .WorkingArea.Top
                WA_W = .WorkingArea.Width
                WA_H = .WorkingArea.Height
            End With

            Dim brush As Brush

            ' The small image's Graphics is released before g is reused; picImage.Image itself
            ' stays valid for the DrawImage below.
            g.Dispose()
            With Me.picFull
                .Size = New Size(W, H)
                If Not .Image Is Nothing Then .Image.Dispose()
                .Image = New Bitmap(.Size.Width, .Size.Height)
                g = Graphics.FromImage(.Image)
            End With
            brush = New SolidBrush(frmSet.lblBackColor.BackColor)

            'バックグラウンド設定
            g.FillRectangle(brush, picFull.ClientRectangle)
            brush.Dispose()

            '位置設定
            If frmSet.optLU.Checked Then
                X = WA_X
                Y = WA_Y
            ElseIf frmSet.optLB.Checked Then
                X = WA_X
                ' H − (H − WA_H) reduces to WA_H, so the image's bottom edge sits on the working
                ' area's bottom; e.g. WA_Y = 0 and WA_H = 1040 with a 392-pixel client height
                ' gives Y = 648.
                Y = H - (H - WA_H) - picImage.ClientSize.Height + WA_Y
            ElseIf frmSet.optRU.Checked Then
                ' Likewise X = WA_X + WA_W − image width, aligning the image with the working
                ' area's right edge.
                X = W - (W - WA_W) - picImage.ClientSize.Width + WA_X
                Y = WA_Y
            ElseIf frmSet.optRB.Checked Then
                X = W - (W - WA_W) - picImage.ClientSize.Width + WA_X
                Y = H - (H - WA_H) - picImage.ClientSize.Height + WA_Y
            End If

            g.DrawImage(picImage.Image, New Point(X, Y))

            '一時的な保存
            Me.picFull.Image.Save(Filename, System.Drawing.Imaging.ImageFormat.Bmp)
            '壁紙の設定
            WallpaperChanger.SetWallpaper(Filename, WallpaperLocation.Center)
        End If
        ' Disposes whichever Graphics is current: the small image's in optNormal mode, the
        ' full-screen one otherwise.
        g.Dispose()

        MsgBox("作成しました", MsgBoxStyle.Information, "詰将棋")
    End Sub

    ''' <summary>
    ''' Writes 81 board Tags, then 16 slot Tags, one per line. Then comes the one-line memo and the
    ''' memo text, in the order btnLoad reads them back.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim sr As System.IO.StreamWriter
        Dim Filename As String
        Dim c As Integer
        Dim pic As PictureBox

        With SaveFileDialog
            .DefaultExt = "txt"
            .Filter = "データファイル(*.txt)|*.txt"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Filename = .FileName
                sr = New System.IO.StreamWriter(Filename, False, System.Text.Encoding.Default)

                For c = 0 To 80
                    pic = CType(Controls("masu" & CStr(c)), PictureBox)
                    sr.WriteLine(pic.Tag)
                Next
                For c = 0 To 15
                    pic = CType(Controls("motigoma" & CStr(c)), PictureBox)
                    sr.WriteLine(pic.Tag)
                Next
                ' btnLoad treats only line index 97 as the one-line memo; every later line goes
                ' into txtMemo.
                sr.WriteLine(txtOneMemo.Text)
                ' Write adds no line break after the memo text.
                sr.Write(txtMemo.Text)
                sr.Close()
            End If
        End With

    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click

        Dim Buf As String
        Dim c As Integer = 0
        Dim Filename As String
        Dim pic As PictureBox

        With OpenFileDialog
            .Filter = "データファイル(*.txt)|*.txt"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' txtMemo is emptied first because the lines after index 97 are appended to it.
                Me.txtMemo.Text = ""
                Filename = .FileName
                Using rs As New System.IO.StreamReader(Filename, System.Text.Encoding.Default)
                While rs.EndOfStream <> True
                    Buf = rs.ReadLine
                    Select Case c
                        Case Is < 81
                            pic = CType(Controls("masu" & CStr(c)), PictureBox)
                            With pic
                                .Tag = CInt(Buf)
                                ' A Tag of 0 clears the cell; any other number picks the same
                                ' ImageList index the piece with that Tag shows.
                                If CInt(Buf) = 0 Then
                                    .Image = Nothing
                                Else
                                    .Image = Me.ImageList.Images(CInt(Buf))
                                End If
                            End With
                        Case Is < 97
                            pic = CType(Controls("motigoma" & CStr(c - 81)), PictureBox)
                            With pic
                                .Tag = CInt(Buf)
                                If CInt(Buf) = 0 Then
                                    .Image = Nothing
                                Else
                                    .Image = Me.ImageList.Images(CInt(Buf))
                                End If
                            End With
                        Case 97
                            txtOneMemo.Text = Buf
                        Case Else
                            ' Each appended line gets vbCrLf, so the loaded memo ends with a line
                            ' break.
                            txtMemo.Text = txtMemo.Text & Buf & vbCrLf
                    End Select
                    c = c + 1
                End While
                End Using
            End If
        End With

    End Sub

    ''' <summary>
    ''' After a Yes confirmation, resets all 97 cells to the empty state (no image, Tag 0) and
    ''' clears both memos.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        '確認
        If MessageBox.Show("元には戻せません", "クリア", MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
                   = Windows.Forms.DialogResult.No Then Exit Sub

        Dim pic As PictureBox
        Dim c As Integer

        For c = 0 To 80
            pic = CType(Controls("masu" & c), PictureBox)
            pic.Image = Nothing
            pic.Tag = 0
        Next
        For c = 0 To 15
            pic = CType(Controls("motigoma" & CStr(c)), PictureBox)
            pic.Image = Nothing
            pic.Tag = 0
        Next
        txtMemo.Text = ""
        txtOneMemo.Text = ""

    End Sub

End Class
