<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.lblNumber = New System.Windows.Forms.Label()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.lblMotigoma = New System.Windows.Forms.Label()
        Me.btnMake = New System.Windows.Forms.Button()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.txtOneMemo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.picFull = New System.Windows.Forms.PictureBox()
        Me.Panel.SuspendLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFull, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.BackColor = System.Drawing.Color.Bisque
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel.Controls.Add(Me.Label99)
        Me.Panel.Controls.Add(Me.Label95)
        Me.Panel.Controls.Add(Me.Label96)
        Me.Panel.Controls.Add(Me.Label97)
        Me.Panel.Controls.Add(Me.Label98)
        Me.Panel.Controls.Add(Me.Label93)
        Me.Panel.Controls.Add(Me.Label94)
        Me.Panel.Controls.Add(Me.Label92)
        Me.Panel.Controls.Add(Me.Label91)
        Me.Panel.Controls.Add(Me.Label90)
        Me.Panel.Controls.Add(Me.Label88)
        Me.Panel.Controls.Add(Me.Label89)
        Me.Panel.Controls.Add(Me.Label86)
        Me.Panel.Controls.Add(Me.Label87)
        Me.Panel.Controls.Add(Me.Label84)
        Me.Panel.Controls.Add(Me.Label85)
        Me.Panel.Controls.Add(Me.Label83)
        Me.Panel.Controls.Add(Me.lblNumber)
        Me.Panel.Location = New System.Drawing.Point(8, 8)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(400, 392)
        Me.Panel.TabIndex = 1
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(376, 360)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(17, 12)
        Me.Label99.TabIndex = 154
        Me.Label99.Text = "九"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(376, 320)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(17, 12)
        Me.Label95.TabIndex = 153
        Me.Label95.Text = "八"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(376, 280)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(17, 12)
        Me.Label96.TabIndex = 152
        Me.Label96.Text = "七"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(376, 240)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(17, 12)
        Me.Label97.TabIndex = 151
        Me.Label97.Text = "六"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(376, 200)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(17, 12)
        Me.Label98.TabIndex = 150
        Me.Label98.Text = "五"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(376, 160)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(17, 12)
        Me.Label93.TabIndex = 149
        Me.Label93.Text = "四"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(376, 120)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(17, 12)
        Me.Label94.TabIndex = 148
        Me.Label94.Text = "三"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(376, 80)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(17, 12)
        Me.Label92.TabIndex = 147
        Me.Label92.Text = "二"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(376, 40)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(17, 12)
        Me.Label91.TabIndex = 146
        Me.Label91.Text = "一"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(344, 8)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(13, 12)
        Me.Label90.TabIndex = 145
        Me.Label90.Text = "１"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(304, 8)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(13, 12)
        Me.Label88.TabIndex = 144
        Me.Label88.Text = "２"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(264, 8)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(13, 12)
        Me.Label89.TabIndex = 143
        Me.Label89.Text = "３"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(224, 8)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(13, 12)
        Me.Label86.TabIndex = 142
        Me.Label86.Text = "４"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(184, 8)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(13, 12)
        Me.Label87.TabIndex = 141
        Me.Label87.Text = "５"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(144, 8)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(13, 12)
        Me.Label84.TabIndex = 140
        Me.Label84.Text = "６"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(104, 8)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(13, 12)
        Me.Label85.TabIndex = 139
        Me.Label85.Text = "７"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(64, 8)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(13, 12)
        Me.Label83.TabIndex = 138
        Me.Label83.Text = "８"
        '
        'lblNumber
        '
        Me.lblNumber.AutoSize = True
        Me.lblNumber.Location = New System.Drawing.Point(24, 8)
        Me.lblNumber.Name = "lblNumber"
        Me.lblNumber.Size = New System.Drawing.Size(13, 12)
        Me.lblNumber.TabIndex = 137
        Me.lblNumber.Text = "９"
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "00.gif")
        Me.ImageList.Images.SetKeyName(1, "01.gif")
        Me.ImageList.Images.SetKeyName(2, "02.gif")
        Me.ImageList.Images.SetKeyName(3, "03.gif")
        Me.ImageList.Images.SetKeyName(4, "04.gif")
        Me.ImageList.Images.SetKeyName(5, "05.gif")
        Me.ImageList.Images.SetKeyName(6, "06.gif")
        Me.ImageList.Images.SetKeyName(7, "07.gif")
        Me.ImageList.Images.SetKeyName(8, "08.gif")
        Me.ImageList.Images.SetKeyName(9, "09.gif")
        Me.ImageList.Images.SetKeyName(10, "10.gif")
        Me.ImageList.Images.SetKeyName(11, "11.gif")
        Me.ImageList.Images.SetKeyName(12, "12.gif")
        Me.ImageList.Images.SetKeyName(13, "13.gif")
        Me.ImageList.Images.SetKeyName(14, "14.gif")
        Me.ImageList.Images.SetKeyName(15, "15.gif")
        Me.ImageList.Images.SetKeyName(16, "16.gif")
        Me.ImageList.Images.SetKeyName(17, "17.gif")
        Me.ImageList.Images.SetKeyName(18, "18.gif")
        Me.ImageList.Images.SetKeyName(19, "19.gif")
        Me.ImageList.Images.SetKeyName(20, "20.gif")
        Me.ImageList.Images.SetKeyName(21, "21.gif")
        Me.ImageList.Images.SetKeyName(22, "22.gif")
        Me.ImageList.Images.SetKeyName(23, "23.gif")
        Me.ImageList.Images.SetKeyName(24, "24.gif")
        Me.ImageList.Images.SetKeyName(25, "25.gif")
        Me.ImageList.Images.SetKeyName(26, "26.gif")
        Me.ImageList.Images.SetKeyName(27, "27.gif")
        Me.ImageList.Images.SetKeyName(28, "28.gif")
        Me.ImageList.Images.SetKeyName(29, "29.gif")
        Me.ImageList.Images.SetKeyName(30, "30.gif")
        '
        'lblMotigoma
        '
        Me.lblMotigoma.AutoSize = True
        Me.lblMotigoma.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMotigoma.Location = New System.Drawing.Point(424, 208)
        Me.lblMotigoma.Name = "lblMotigoma"
        Me.lblMotigoma.Size = New System.Drawing.Size(40, 16)
        Me.lblMotigoma.TabIndex = 2
        Me.lblMotigoma.Text = "持駒"
        '
        'btnMake
        '
        Me.btnMake.BackColor = System.Drawing.Color.LightCyan
        Me.btnMake.Location = New System.Drawing.Point(504, 464)
        Me.btnMake.Name = "btnMake"
        Me.btnMake.Size = New System.Drawing.Size(75, 31)
        Me.btnMake.TabIndex = 3
        Me.btnMake.Text = "壁紙作成"
        Me.btnMake.UseVisualStyleBackColor = False
        '
        'picImage
        '
        Me.picImage.BackColor = System.Drawing.Color.Bisque
        Me.picImage.Location = New System.Drawing.Point(424, 288)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(127, 111)
        Me.picImage.TabIndex = 4
        Me.picImage.TabStop = False
        Me.picImage.Visible = False
        '
        'txtOneMemo
        '
        Me.txtOneMemo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOneMemo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtOneMemo.Location = New System.Drawing.Point(424, 432)
        Me.txtOneMemo.MaxLength = 10
        Me.txtOneMemo.Name = "txtOneMemo"
        Me.txtOneMemo.Size = New System.Drawing.Size(160, 23)
        Me.txtOneMemo.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(424, 408)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "一言メモ（10文字まで）"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(424, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "メモ（保存用）"
        '
        'txtMemo
        '
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtMemo.Location = New System.Drawing.Point(424, 32)
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMemo.Size = New System.Drawing.Size(160, 160)
        Me.txtMemo.TabIndex = 8
        '
        'btnLoad
        '
        Me.btnLoad.BackColor = System.Drawing.Color.LightCyan
        Me.btnLoad.Location = New System.Drawing.Point(423, 501)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(75, 31)
        Me.btnLoad.TabIndex = 9
        Me.btnLoad.Text = "データ読込"
        Me.btnLoad.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.LightCyan
        Me.btnSave.Location = New System.Drawing.Point(504, 501)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 31)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "データ保存"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.LightCyan
        Me.btnClear.ForeColor = System.Drawing.Color.Red
        Me.btnClear.Location = New System.Drawing.Point(423, 464)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 31)
        Me.btnClear.TabIndex = 11
        Me.btnClear.Text = "クリア"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'picFull
        '
        Me.picFull.BackColor = System.Drawing.Color.Bisque
        Me.picFull.Location = New System.Drawing.Point(440, 304)
        Me.picFull.Name = "picFull"
        Me.picFull.Size = New System.Drawing.Size(79, 71)
        Me.picFull.TabIndex = 12
        Me.picFull.TabStop = False
        Me.picFull.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Bisque
        Me.ClientSize = New System.Drawing.Size(590, 537)
        Me.Controls.Add(Me.picFull)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtOneMemo)
        Me.Controls.Add(Me.picImage)
        Me.Controls.Add(Me.btnMake)
        Me.Controls.Add(Me.lblMotigoma)
        Me.Controls.Add(Me.Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "詰将棋を壁紙に"
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFull, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents lblNumber As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents lblMotigoma As System.Windows.Forms.Label
    Friend WithEvents btnMake As System.Windows.Forms.Button
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents txtOneMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents picFull As System.Windows.Forms.PictureBox

End Class
