''' <summary>
''' Dialog that enables one of two option groups depending on which radio button is checked, lets a
''' label pick a color, and reports OK or No through DialogResult.
''' </summary>
Public Class frmSet

    Private Sub frmSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = Form1.Icon

    End Sub

    Private Sub Group_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNormal.CheckedChanged, optCustom.CheckedChanged

        ' Both radio buttons share this handler and are told apart by control Name, so renaming
        ' either one in the designer leaves its case unmatched.
        Select Case DirectCast(sender, RadioButton).Name
            Case "optNormal"
                GroupNormal.Enabled = True
                GroupCustom.Enabled = False
            Case "optCustom"
                GroupNormal.Enabled = False
                GroupCustom.Enabled = True
        End Select

    End Sub

    Private Sub btnMake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMake.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Cancel reports No rather than Cancel to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.No

        Me.Close()

    End Sub

    Private Sub lblBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackColor.Click

        If ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen color is kept only as the label's own BackColor.
            lblBackColor.BackColor = ColorDialog.Color
        End If

    End Sub
End Class
