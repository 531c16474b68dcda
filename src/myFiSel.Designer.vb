<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myFiSel
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents TextFoldr As System.Windows.Forms.TextBox
	Public WithEvents ComDispGo As System.Windows.Forms.Button
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents Drive1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
	Public WithEvents dirLIST As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
	Public WithEvents filLIST As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents LabDebug As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.TextFoldr = New System.Windows.Forms.TextBox
Me.ComDispGo = New System.Windows.Forms.Button
Me.Combo1 = New System.Windows.Forms.ComboBox
Me.Drive1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
Me.dirLIST = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
Me.filLIST = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
Me.Check1 = New System.Windows.Forms.CheckBox
Me.Label4 = New System.Windows.Forms.Label
Me.Label3 = New System.Windows.Forms.Label
Me.LabDebug = New System.Windows.Forms.Label
Me.Label2 = New System.Windows.Forms.Label
Me.Label1 = New System.Windows.Forms.Label
Me.Label5 = New System.Windows.Forms.Label
Me.CheckBox1 = New System.Windows.Forms.CheckBox
Me.CheckBox2 = New System.Windows.Forms.CheckBox
Me.SuspendLayout()
'
'TextFoldr
'
Me.TextFoldr.AcceptsReturn = True
Me.TextFoldr.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
Me.TextFoldr.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.TextFoldr.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextFoldr.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.TextFoldr.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextFoldr.Location = New System.Drawing.Point(5, 27)
Me.TextFoldr.MaxLength = 0
Me.TextFoldr.Multiline = True
Me.TextFoldr.Name = "TextFoldr"
Me.TextFoldr.ReadOnly = True
Me.TextFoldr.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextFoldr.Size = New System.Drawing.Size(146, 28)
Me.TextFoldr.TabIndex = 10
Me.TextFoldr.Text = "TextFoldr"
'
'ComDispGo
'
Me.ComDispGo.BackColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(176, Byte), Integer))
Me.ComDispGo.Cursor = System.Windows.Forms.Cursors.Default
Me.ComDispGo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.ComDispGo.ForeColor = System.Drawing.SystemColors.ControlText
Me.ComDispGo.Location = New System.Drawing.Point(80, 3)
Me.ComDispGo.Name = "ComDispGo"
Me.ComDispGo.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ComDispGo.Size = New System.Drawing.Size(71, 21)
Me.ComDispGo.TabIndex = 9
Me.ComDispGo.Text = "サムネイル"
Me.ComDispGo.UseVisualStyleBackColor = False
'
'Combo1
'
Me.Combo1.BackColor = System.Drawing.SystemColors.Window
Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
Me.Combo1.Location = New System.Drawing.Point(50, 645)
Me.Combo1.Name = "Combo1"
Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Combo1.Size = New System.Drawing.Size(101, 23)
Me.Combo1.Sorted = True
Me.Combo1.TabIndex = 5
Me.Combo1.Text = "Combo1"
'
'Drive1
'
Me.Drive1.BackColor = System.Drawing.SystemColors.Window
Me.Drive1.Cursor = System.Windows.Forms.Cursors.Default
Me.Drive1.ForeColor = System.Drawing.SystemColors.WindowText
Me.Drive1.FormattingEnabled = True
Me.Drive1.Location = New System.Drawing.Point(50, 338)
Me.Drive1.Name = "Drive1"
Me.Drive1.Size = New System.Drawing.Size(101, 23)
Me.Drive1.TabIndex = 2
'
'dirLIST
'
Me.dirLIST.BackColor = System.Drawing.SystemColors.Window
Me.dirLIST.Cursor = System.Windows.Forms.Cursors.Default
Me.dirLIST.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.dirLIST.ForeColor = System.Drawing.SystemColors.WindowText
Me.dirLIST.FormattingEnabled = True
Me.dirLIST.IntegralHeight = False
Me.dirLIST.Location = New System.Drawing.Point(5, 90)
Me.dirLIST.Name = "dirLIST"
Me.dirLIST.Size = New System.Drawing.Size(146, 245)
Me.dirLIST.TabIndex = 1
'
'filLIST
'
Me.filLIST.BackColor = System.Drawing.SystemColors.Window
Me.filLIST.Cursor = System.Windows.Forms.Cursors.Default
Me.filLIST.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.filLIST.ForeColor = System.Drawing.SystemColors.WindowText
Me.filLIST.FormattingEnabled = True
Me.filLIST.Location = New System.Drawing.Point(5, 378)
Me.filLIST.Name = "filLIST"
Me.filLIST.Pattern = "*.*"
Me.filLIST.Size = New System.Drawing.Size(146, 264)
Me.filLIST.TabIndex = 0
'
'Check1
'
Me.Check1.BackColor = System.Drawing.SystemColors.Control
Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
Me.Check1.Enabled = False
Me.Check1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Check1.Location = New System.Drawing.Point(5, 5)
Me.Check1.Name = "Check1"
Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Check1.Size = New System.Drawing.Size(71, 15)
Me.Check1.TabIndex = 11
Me.Check1.Text = "自動表示"
Me.Check1.UseVisualStyleBackColor = False
'
'Label4
'
Me.Label4.AutoSize = True
Me.Label4.BackColor = System.Drawing.SystemColors.Control
Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label4.Location = New System.Drawing.Point(5, 650)
Me.Label4.Name = "Label4"
Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label4.Size = New System.Drawing.Size(45, 13)
Me.Label4.TabIndex = 8
Me.Label4.Text = "F_Type"
'
'Label3
'
Me.Label3.AutoSize = True
Me.Label3.BackColor = System.Drawing.SystemColors.Control
Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label3.Location = New System.Drawing.Point(15, 343)
Me.Label3.Name = "Label3"
Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label3.Size = New System.Drawing.Size(36, 13)
Me.Label3.TabIndex = 7
Me.Label3.Text = "Drive"
'
'LabDebug
'
Me.LabDebug.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.LabDebug.Cursor = System.Windows.Forms.Cursors.Default
Me.LabDebug.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.LabDebug.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabDebug.Location = New System.Drawing.Point(5, 58)
Me.LabDebug.Name = "LabDebug"
Me.LabDebug.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabDebug.Size = New System.Drawing.Size(146, 15)
Me.LabDebug.TabIndex = 6
Me.LabDebug.Text = "LabDebug"
'
'Label2
'
Me.Label2.AutoSize = True
Me.Label2.BackColor = System.Drawing.SystemColors.Control
Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.Location = New System.Drawing.Point(5, 76)
Me.Label2.Name = "Label2"
Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label2.Size = New System.Drawing.Size(93, 13)
Me.Label2.TabIndex = 4
Me.Label2.Text = "フォルダ（Tree）"
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.BackColor = System.Drawing.SystemColors.Control
Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.Location = New System.Drawing.Point(5, 363)
Me.Label1.Name = "Label1"
Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label1.Size = New System.Drawing.Size(75, 13)
Me.Label1.TabIndex = 3
Me.Label1.Text = "ファイル一覧"
'
'Label5
'
Me.Label5.BackColor = System.Drawing.Color.Gray
Me.Label5.Location = New System.Drawing.Point(2, 675)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(152, 2)
Me.Label5.TabIndex = 12
'
'CheckBox1
'
Me.CheckBox1.AutoSize = True
Me.CheckBox1.Enabled = False
Me.CheckBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.CheckBox1.Location = New System.Drawing.Point(5, 680)
Me.CheckBox1.Name = "CheckBox1"
Me.CheckBox1.Size = New System.Drawing.Size(149, 16)
Me.CheckBox1.TabIndex = 13
Me.CheckBox1.Text = "画像Window：Clickで戻る"
Me.CheckBox1.UseVisualStyleBackColor = True
'
'CheckBox2
'
Me.CheckBox2.AutoSize = True
Me.CheckBox2.Enabled = False
Me.CheckBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.CheckBox2.Location = New System.Drawing.Point(5, 700)
Me.CheckBox2.Name = "CheckBox2"
Me.CheckBox2.Size = New System.Drawing.Size(147, 16)
Me.CheckBox2.TabIndex = 14
Me.CheckBox2.Text = "画像縮小：Hiqua.Bicubic"
Me.CheckBox2.UseVisualStyleBackColor = True
'
'myFiSel
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.ClientSize = New System.Drawing.Size(157, 721)
Me.Controls.Add(Me.CheckBox2)
Me.Controls.Add(Me.Drive1)
Me.Controls.Add(Me.CheckBox1)
Me.Controls.Add(Me.Label5)
Me.Controls.Add(Me.TextFoldr)
Me.Controls.Add(Me.ComDispGo)
Me.Controls.Add(Me.Combo1)
Me.Controls.Add(Me.dirLIST)
Me.Controls.Add(Me.filLIST)
Me.Controls.Add(Me.Check1)
Me.Controls.Add(Me.Label4)
Me.Controls.Add(Me.Label3)
Me.Controls.Add(Me.LabDebug)
Me.Controls.Add(Me.Label2)
Me.Controls.Add(Me.Label1)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.Location = New System.Drawing.Point(357, 97)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "myFiSel"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
Me.Text = "フォルダ選択"
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
	Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
#End Region 
End Class
