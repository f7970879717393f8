Imports System.Reflection
Imports WindowsApplication1.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens Form1 as the program does, through its default instance, and answers the dialogs that
''' the program opens as a user would.
''' </summary>
Public MustInherit Class Ui
    Implements IDisposable

    Friend ReadOnly Main As Form1 = MyProject.Forms.Form1
    Private ReadOnly Pending As New List(Of Timer)

    Protected Sub New()
        Main.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Pending.ForEach(Sub(t) t.Dispose())
        MyProject.Forms.frmSet = Nothing
        MyProject.Forms.Form1 = Nothing
    End Sub

    Protected Function Box(name As String) As PictureBox
        Return CType(Main.Controls(name), PictureBox)
    End Function

    ''' <summary>Runs each step in the next modal dialog that opens, one dialog a step.</summary>
    Protected Sub Answer(ParamArray steps() As Action(Of Form))
        Dim queue As New Queue(Of Action(Of Form))(steps)
        Dim answered As New List(Of Form)
        Dim t As New Timer With {.Interval = 50}
        Pending.Add(t)
        AddHandler t.Tick,
            Sub()
                Dim dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f))
                If dlg Is Nothing Then Return
                answered.Add(dlg)
                ' The timer waits while a step runs, so that a dialog the step opens is left to its own answer.
                t.Stop()
                queue.Dequeue()(dlg)
                If queue.Count > 0 Then t.Start()
            End Sub
        t.Start()
    End Sub

    Protected Shared Function Find(Of T As Control)(owner As Control, pick As Func(Of T, Boolean)) As T
        For Each c As Control In owner.Controls
            If TypeOf c Is T AndAlso pick(CType(c, T)) Then Return CType(c, T)
            Dim inner = Find(c, pick)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Protected Shared Sub Press(dlg As Form, text As String)
        Find(Of Button)(dlg, Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>Types a path into a file dialog and accepts it.</summary>
    Protected Shared Function ChooseFile(path As String) As Action(Of Form)
        Return Sub(dlg)
                   Find(Of ComboBox)(dlg, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   dlg.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>Raises a control's own event, as the mouse or a click does.</summary>
    Protected Shared Sub Raise(c As Control, handler As String, e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    ''' <summary>Drags a palette piece by its middle and lets go with its centre on the given point.</summary>
    Protected Shared Sub Drag(koma As PictureBox, target As Point)
        Raise(koma, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 12, 12, 0))
        Raise(koma, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, target.X - koma.Left, target.Y - koma.Top, 0))
        Raise(koma, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 12, 12, 0))
    End Sub

    Protected Shared Function Centre(c As Control) As Point
        Return New Point(c.Left + c.Width \ 2, c.Top + c.Height \ 2)
    End Function

    ''' <summary>True when every pixel of small matches big's pixel at the given offset.</summary>
    Protected Shared Function SamePixels(big As Image, small As Image, at As Point) As Boolean
        Dim b = CType(big, Bitmap), s = CType(small, Bitmap)
        For y = 0 To s.Height - 1
            For x = 0 To s.Width - 1
                If b.GetPixel(at.X + x, at.Y + y).ToArgb() <> s.GetPixel(x, y).ToArgb() Then Return False
            Next
        Next
        Return True
    End Function

End Class
