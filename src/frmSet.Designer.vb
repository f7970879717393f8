<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSet
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Group = New System.Windows.Forms.GroupBox
        Me.GroupCustom = New System.Windows.Forms.GroupBox
        Me.lblBackColor = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.optRB = New System.Windows.Forms.RadioButton
        Me.optRU = New System.Windows.Forms.RadioButton
        Me.optLB = New System.Windows.Forms.RadioButton
        Me.optLU = New System.Windows.Forms.RadioButton
        Me.GroupNormal = New System.Windows.Forms.GroupBox
        Me.optTile = New System.Windows.Forms.RadioButton
        Me.optCenter = New System.Windows.Forms.RadioButton
        Me.optCustom = New System.Windows.Forms.RadioButton
        Me.optNormal = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.optKomaBig = New System.Windows.Forms.RadioButton
        Me.optKomaNormal = New System.Windows.Forms.RadioButton
        Me.btnMake = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ColorDialog = New System.Windows.Forms.ColorDialog
        Me.Group.SuspendLayout()
        Me.GroupCustom.SuspendLayout()
        Me.GroupNormal.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Group
        '
        Me.Group.Controls.Add(Me.GroupCustom)
        Me.Group.Controls.Add(Me.GroupNormal)
        Me.Group.Controls.Add(Me.optCustom)
        Me.Group.Controls.Add(Me.optNormal)
        Me.Group.Location = New System.Drawing.Point(8, 8)
        Me.Group.Name = "Group"
        Me.Group.Size = New System.Drawing.Size(320, 152)
        Me.Group.TabIndex = 0
        Me.Group.TabStop = False
        Me.Group.Text = "配置設定"
        '
        'GroupCustom
        '
        Me.GroupCustom.Controls.Add(Me.lblBackColor)
        Me.GroupCustom.Controls.Add(Me.Label1)
        Me.GroupCustom.Controls.Add(Me.optRB)
        Me.GroupCustom.Controls.Add(Me.optRU)
        Me.GroupCustom.Controls.Add(Me.optLB)
        Me.GroupCustom.Controls.Add(Me.optLU)
        Me.GroupCustom.Enabled = False
        Me.GroupCustom.Location = New System.Drawing.Point(176, 40)
        Me.GroupCustom.Name = "GroupCustom"
        Me.GroupCustom.Size = New System.Drawing.Size(136, 104)
        Me.GroupCustom.TabIndex = 3
        Me.GroupCustom.TabStop = False
        '
        'lblBackColor
        '
        Me.lblBackColor.BackColor = System.Drawing.Color.Black
        Me.lblBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBackColor.Location = New System.Drawing.Point(72, 72)
        Me.lblBackColor.Name = "lblBackColor"
        Me.lblBackColor.Size = New System.Drawing.Size(48, 16)
        Me.lblBackColor.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "背景色"
        '
        'optRB
        '
        Me.optRB.AutoSize = True
        Me.optRB.Checked = True
        Me.optRB.Location = New System.Drawing.Point(72, 40)
        Me.optRB.Name = "optRB"
        Me.optRB.Size = New System.Drawing.Size(47, 16)
        Me.optRB.TabIndex = 4
        Me.optRB.TabStop = True
        Me.optRB.Text = "右下"
        Me.optRB.UseVisualStyleBackColor = True
        '
        'optRU
        '
        Me.optRU.AutoSize = True
        Me.optRU.Location = New System.Drawing.Point(72, 16)
        Me.optRU.Name = "optRU"
        Me.optRU.Size = New System.Drawing.Size(47, 16)
        Me.optRU.TabIndex = 3
        Me.optRU.Text = "右上"
        Me.optRU.UseVisualStyleBackColor = True
        '
        'optLB
        '
        Me.optLB.AutoSize = True
        Me.optLB.Location = New System.Drawing.Point(8, 40)
        Me.optLB.Name = "optLB"
        Me.optLB.Size = New System.Drawing.Size(47, 16)
        Me.optLB.TabIndex = 2
        Me.optLB.Text = "左下"
        Me.optLB.UseVisualStyleBackColor = True
        '
        'optLU
        '
        Me.optLU.AutoSize = True
        Me.optLU.Location = New System.Drawing.Point(8, 16)
        Me.optLU.Name = "optLU"
        Me.optLU.Size = New System.Drawing.Size(47, 16)
        Me.optLU.TabIndex = 1
        Me.optLU.Text = "左上"
        Me.optLU.UseVisualStyleBackColor = True
        '
        'GroupNormal
        '
        Me.GroupNormal.Controls.Add(Me.optTile)
        Me.GroupNormal.Controls.Add(Me.optCenter)
        Me.GroupNormal.Location = New System.Drawing.Point(16, 40)
        Me.GroupNormal.Name = "GroupNormal"
        Me.GroupNormal.Size = New System.Drawing.Size(136, 104)
        Me.GroupNormal.TabIndex = 2
        Me.GroupNormal.TabStop = False
        '
        'optTile
        '
        Me.optTile.AutoSize = True
        Me.optTile.Location = New System.Drawing.Point(8, 40)
        Me.optTile.Name = "optTile"
        Me.optTile.Size = New System.Drawing.Size(78, 16)
        Me.optTile.TabIndex = 2
        Me.optTile.Text = "並べて表示"
        Me.optTile.UseVisualStyleBackColor = True
        '
        'optCenter
        '
        Me.optCenter.AutoSize = True
        Me.optCenter.Checked = True
        Me.optCenter.Location = New System.Drawing.Point(8, 16)
        Me.optCenter.Name = "optCenter"
        Me.optCenter.Size = New System.Drawing.Size(80, 16)
        Me.optCenter.TabIndex = 1
        Me.optCenter.TabStop = True
        Me.optCenter.Text = "中央に表示"
        Me.optCenter.UseVisualStyleBackColor = True
        '
        'optCustom
        '
        Me.optCustom.AutoSize = True
        Me.optCustom.Location = New System.Drawing.Point(176, 24)
        Me.optCustom.Name = "optCustom"
        Me.optCustom.Size = New System.Drawing.Size(59, 16)
        Me.optCustom.TabIndex = 1
        Me.optCustom.TabStop = True
        Me.optCustom.Text = "カスタム"
        Me.optCustom.UseVisualStyleBackColor = True
        '
        'optNormal
        '
        Me.optNormal.AutoSize = True
        Me.optNormal.Checked = True
        Me.optNormal.Location = New System.Drawing.Point(16, 24)
        Me.optNormal.Name = "optNormal"
        Me.optNormal.Size = New System.Drawing.Size(47, 16)
        Me.optNormal.TabIndex = 0
        Me.optNormal.TabStop = True
        Me.optNormal.Text = "通常"
        Me.optNormal.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.optKomaBig)
        Me.GroupBox3.Controls.Add(Me.optKomaNormal)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 168)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 48)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "駒設定"
        '
        'optKomaBig
        '
        Me.optKomaBig.AutoSize = True
        Me.optKomaBig.Location = New System.Drawing.Point(176, 24)
        Me.optKomaBig.Name = "optKomaBig"
        Me.optKomaBig.Size = New System.Drawing.Size(35, 16)
        Me.optKomaBig.TabIndex = 1
        Me.optKomaBig.TabStop = True
        Me.optKomaBig.Text = "大"
        Me.optKomaBig.UseVisualStyleBackColor = True
        '
        'optKomaNormal
        '
        Me.optKomaNormal.AutoSize = True
        Me.optKomaNormal.Checked = True
        Me.optKomaNormal.Location = New System.Drawing.Point(16, 24)
        Me.optKomaNormal.Name = "optKomaNormal"
        Me.optKomaNormal.Size = New System.Drawing.Size(47, 16)
        Me.optKomaNormal.TabIndex = 0
        Me.optKomaNormal.TabStop = True
        Me.optKomaNormal.Text = "通常"
        Me.optKomaNormal.UseVisualStyleBackColor = True
        '
        'btnMake
        '
        Me.btnMake.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMake.Location = New System.Drawing.Point(72, 248)
        Me.btnMake.Name = "btnMake"
        Me.btnMake.Size = New System.Drawing.Size(75, 23)
        Me.btnMake.TabIndex = 2
        Me.btnMake.Text = "作成"
        Me.btnMake.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCancel.Location = New System.Drawing.Point(192, 248)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "取消"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'frmSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(339, 283)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnMake)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Group)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定"
        Me.Group.ResumeLayout(False)
        Me.Group.PerformLayout()
        Me.GroupCustom.ResumeLayout(False)
        Me.GroupCustom.PerformLayout()
        Me.GroupNormal.ResumeLayout(False)
        Me.GroupNormal.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Group As System.Windows.Forms.GroupBox
    Friend WithEvents GroupCustom As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optRB As System.Windows.Forms.RadioButton
    Friend WithEvents optRU As System.Windows.Forms.RadioButton
    Friend WithEvents optLB As System.Windows.Forms.RadioButton
    Friend WithEvents optLU As System.Windows.Forms.RadioButton
    Friend WithEvents GroupNormal As System.Windows.Forms.GroupBox
    Friend WithEvents optTile As System.Windows.Forms.RadioButton
    Friend WithEvents optCenter As System.Windows.Forms.RadioButton
    Friend WithEvents optCustom As System.Windows.Forms.RadioButton
    Friend WithEvents optNormal As System.Windows.Forms.RadioButton
    Friend WithEvents lblBackColor As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents optKomaBig As System.Windows.Forms.RadioButton
    Friend WithEvents optKomaNormal As System.Windows.Forms.RadioButton
    Friend WithEvents btnMake As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
End Class
