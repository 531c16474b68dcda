<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Stdy2Sub
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents ListCom As System.Windows.Forms.ListBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Pict2 As System.Windows.Forms.PictureBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Stdy2Sub))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ListCom = New System.Windows.Forms.ListBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Pict2 = New System.Windows.Forms.PictureBox
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		CType(Me.Pict2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ListCom
		'
		Me.ListCom.BackColor = System.Drawing.Color.FromArgb(CType(248, Byte), CType(248, Byte), CType(208, Byte))
		Me.ListCom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListCom.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListCom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ListCom.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListCom.ItemHeight = 15
		Me.ListCom.Location = New System.Drawing.Point(395, 70)
		Me.ListCom.Name = "ListCom"
		Me.ListCom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ListCom.Size = New System.Drawing.Size(80, 167)
		Me.ListCom.TabIndex = 1
		Me.ListCom.Visible = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(5, 5)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(175, 41)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Image左ボタン：戻る"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label1.Visible = False
		'
		'Pict2
		'
		Me.Pict2.BackColor = System.Drawing.Color.FromArgb(CType(190, Byte), CType(190, Byte), CType(190, Byte))
		Me.Pict2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Pict2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Pict2.Location = New System.Drawing.Point(80, 80)
		Me.Pict2.Name = "Pict2"
		Me.Pict2.Size = New System.Drawing.Size(280, 200)
		Me.Pict2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.Pict2.TabIndex = 2
		Me.Pict2.TabStop = False
		'
		'Timer1
		'
		Me.Timer1.Interval = 400
		'
		'Stdy2Sub
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(160, Byte), CType(160, Byte), CType(160, Byte))
		Me.ClientSize = New System.Drawing.Size(1005, 714)
		Me.Controls.Add(Me.ListCom)
		Me.Controls.Add(Me.Pict2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(8, 26)
		Me.Name = "Stdy2Sub"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Stdy2Sub"
		CType(Me.Pict2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
#End Region
End Class
