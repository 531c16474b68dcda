<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StdyFrm
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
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
    Public WithEvents ListCom1 As System.Windows.Forms.ListBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents FList1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Picture01 As System.Windows.Forms.PictureBox
    Public WithEvents Picture02 As System.Windows.Forms.PictureBox
    Public WithEvents Picture03 As System.Windows.Forms.PictureBox
    Public WithEvents Picture04 As System.Windows.Forms.PictureBox
    Public WithEvents Picture05 As System.Windows.Forms.PictureBox
    Public WithEvents Picture06 As System.Windows.Forms.PictureBox
    Public WithEvents Picture07 As System.Windows.Forms.PictureBox
    Public WithEvents Picture08 As System.Windows.Forms.PictureBox
    Public WithEvents Picture09 As System.Windows.Forms.PictureBox
    Public WithEvents Picture10 As System.Windows.Forms.PictureBox
    Public WithEvents Picture15 As System.Windows.Forms.PictureBox
    Public WithEvents Picture11 As System.Windows.Forms.PictureBox
    Public WithEvents Picture12 As System.Windows.Forms.PictureBox
    Public WithEvents Picture13 As System.Windows.Forms.PictureBox
    Public WithEvents Picture14 As System.Windows.Forms.PictureBox
    Public WithEvents Picture16 As System.Windows.Forms.PictureBox
    Public WithEvents Picture17 As System.Windows.Forms.PictureBox
    Public WithEvents Picture18 As System.Windows.Forms.PictureBox
    Public WithEvents Picture19 As System.Windows.Forms.PictureBox
    Public WithEvents Picture20 As System.Windows.Forms.PictureBox
    Public WithEvents Text01 As System.Windows.Forms.TextBox
    Public WithEvents ComPrnGo As System.Windows.Forms.Button
    Public WithEvents ComCls As System.Windows.Forms.Button
    Public WithEvents Text00 As System.Windows.Forms.TextBox
    Public WithEvents Text20 As System.Windows.Forms.TextBox
    Public WithEvents Text19 As System.Windows.Forms.TextBox
    Public WithEvents Text18 As System.Windows.Forms.TextBox
    Public WithEvents Text17 As System.Windows.Forms.TextBox
    Public WithEvents Text16 As System.Windows.Forms.TextBox
    Public WithEvents Text15 As System.Windows.Forms.TextBox
    Public WithEvents Text14 As System.Windows.Forms.TextBox
    Public WithEvents Text13 As System.Windows.Forms.TextBox
    Public WithEvents Text12 As System.Windows.Forms.TextBox
    Public WithEvents Text11 As System.Windows.Forms.TextBox
    Public WithEvents Text10 As System.Windows.Forms.TextBox
    Public WithEvents Text09 As System.Windows.Forms.TextBox
    Public WithEvents Text08 As System.Windows.Forms.TextBox
    Public WithEvents Text07 As System.Windows.Forms.TextBox
    Public WithEvents Text06 As System.Windows.Forms.TextBox
    Public WithEvents Text05 As System.Windows.Forms.TextBox
    Public WithEvents Text04 As System.Windows.Forms.TextBox
    Public WithEvents Text03 As System.Windows.Forms.TextBox
    Public WithEvents Text02 As System.Windows.Forms.TextBox
    Public WithEvents ComNext As System.Windows.Forms.Button
    Public WithEvents ComBack As System.Windows.Forms.Button
    Public WithEvents ComDispCan As System.Windows.Forms.Button
    Public WithEvents ComAllDsp As System.Windows.Forms.Button
    Public WithEvents ComRef2 As System.Windows.Forms.Button
    Public WithEvents LabBtn20 As System.Windows.Forms.Label
    Public WithEvents LabBtn19 As System.Windows.Forms.Label
    Public WithEvents LabBtn18 As System.Windows.Forms.Label
    Public WithEvents LabBtn17 As System.Windows.Forms.Label
    Public WithEvents LabBtn16 As System.Windows.Forms.Label
    Public WithEvents LabBtn15 As System.Windows.Forms.Label
    Public WithEvents LabBtn14 As System.Windows.Forms.Label
    Public WithEvents LabBtn13 As System.Windows.Forms.Label
    Public WithEvents LabBtn12 As System.Windows.Forms.Label
    Public WithEvents LabBtn11 As System.Windows.Forms.Label
    Public WithEvents LabBtn10 As System.Windows.Forms.Label
    Public WithEvents LabBtn09 As System.Windows.Forms.Label
    Public WithEvents LabBtn08 As System.Windows.Forms.Label
    Public WithEvents LabBtn07 As System.Windows.Forms.Label
    Public WithEvents LabBtn06 As System.Windows.Forms.Label
    Public WithEvents LabBtn05 As System.Windows.Forms.Label
    Public WithEvents LabBtn04 As System.Windows.Forms.Label
    Public WithEvents LabBtn03 As System.Windows.Forms.Label
    Public WithEvents LabBtn02 As System.Windows.Forms.Label
    Public WithEvents LabBtn01 As System.Windows.Forms.Label
    Public WithEvents LabMssg As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StdyFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ListCom1 = New System.Windows.Forms.ListBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.FList1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.Picture01 = New System.Windows.Forms.PictureBox
        Me.Picture02 = New System.Windows.Forms.PictureBox
        Me.Picture03 = New System.Windows.Forms.PictureBox
        Me.Picture04 = New System.Windows.Forms.PictureBox
        Me.Picture05 = New System.Windows.Forms.PictureBox
        Me.Picture06 = New System.Windows.Forms.PictureBox
        Me.Picture07 = New System.Windows.Forms.PictureBox
        Me.Picture08 = New System.Windows.Forms.PictureBox
        Me.Picture09 = New System.Windows.Forms.PictureBox
        Me.Picture10 = New System.Windows.Forms.PictureBox
        Me.Picture15 = New System.Windows.Forms.PictureBox
        Me.Picture11 = New System.Windows.Forms.PictureBox
        Me.Picture12 = New System.Windows.Forms.PictureBox
        Me.Picture13 = New System.Windows.Forms.PictureBox
        Me.Picture14 = New System.Windows.Forms.PictureBox
        Me.Picture16 = New System.Windows.Forms.PictureBox
        Me.Picture17 = New System.Windows.Forms.PictureBox
        Me.Picture18 = New System.Windows.Forms.PictureBox
        Me.Picture19 = New System.Windows.Forms.PictureBox
        Me.Picture20 = New System.Windows.Forms.PictureBox
        Me.Text01 = New System.Windows.Forms.TextBox
        Me.ComPrnGo = New System.Windows.Forms.Button
        Me.ComCls = New System.Windows.Forms.Button
        Me.Text00 = New System.Windows.Forms.TextBox
        Me.Text20 = New System.Windows.Forms.TextBox
        Me.Text19 = New System.Windows.Forms.TextBox
        Me.Text18 = New System.Windows.Forms.TextBox
        Me.Text17 = New System.Windows.Forms.TextBox
        Me.Text16 = New System.Windows.Forms.TextBox
        Me.Text15 = New System.Windows.Forms.TextBox
        Me.Text14 = New System.Windows.Forms.TextBox
        Me.Text13 = New System.Windows.Forms.TextBox
        Me.Text12 = New System.Windows.Forms.TextBox
        Me.Text11 = New System.Windows.Forms.TextBox
        Me.Text10 = New System.Windows.Forms.TextBox
        Me.Text09 = New System.Windows.Forms.TextBox
        Me.Text08 = New System.Windows.Forms.TextBox
        Me.Text07 = New System.Windows.Forms.TextBox
        Me.Text06 = New System.Windows.Forms.TextBox
        Me.Text05 = New System.Windows.Forms.TextBox
        Me.Text04 = New System.Windows.Forms.TextBox
        Me.Text03 = New System.Windows.Forms.TextBox
        Me.Text02 = New System.Windows.Forms.TextBox
        Me.ComNext = New System.Windows.Forms.Button
        Me.ComBack = New System.Windows.Forms.Button
        Me.ComDispCan = New System.Windows.Forms.Button
        Me.ComAllDsp = New System.Windows.Forms.Button
        Me.ComRef2 = New System.Windows.Forms.Button
        Me.LabBtn20 = New System.Windows.Forms.Label
        Me.LabBtn19 = New System.Windows.Forms.Label
        Me.LabBtn18 = New System.Windows.Forms.Label
        Me.LabBtn17 = New System.Windows.Forms.Label
        Me.LabBtn16 = New System.Windows.Forms.Label
        Me.LabBtn15 = New System.Windows.Forms.Label
        Me.LabBtn14 = New System.Windows.Forms.Label
        Me.LabBtn13 = New System.Windows.Forms.Label
        Me.LabBtn12 = New System.Windows.Forms.Label
        Me.LabBtn11 = New System.Windows.Forms.Label
        Me.LabBtn10 = New System.Windows.Forms.Label
        Me.LabBtn09 = New System.Windows.Forms.Label
        Me.LabBtn08 = New System.Windows.Forms.Label
        Me.LabBtn07 = New System.Windows.Forms.Label
        Me.LabBtn06 = New System.Windows.Forms.Label
        Me.LabBtn05 = New System.Windows.Forms.Label
        Me.LabBtn04 = New System.Windows.Forms.Label
        Me.LabBtn03 = New System.Windows.Forms.Label
        Me.LabBtn02 = New System.Windows.Forms.Label
        Me.LabBtn01 = New System.Windows.Forms.Label
        Me.LabMssg = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComRef2G = New System.Windows.Forms.Button
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ButtAnime = New System.Windows.Forms.Button
        CType(Me.Picture01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListCom1
        '
        Me.ListCom1.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ListCom1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListCom1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListCom1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListCom1.Location = New System.Drawing.Point(275, 175)
        Me.ListCom1.Name = "ListCom1"
        Me.ListCom1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListCom1.Size = New System.Drawing.Size(136, 28)
        Me.ListCom1.TabIndex = 73
        Me.ListCom1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(530, 4)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(57, 16)
        Me.Check1.TabIndex = 72
        Me.Check1.Text = "std.siz"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'FList1
        '
        Me.FList1.BackColor = System.Drawing.SystemColors.Window
        Me.FList1.Cursor = System.Windows.Forms.Cursors.Default
        Me.FList1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FList1.FormattingEnabled = True
        Me.FList1.Location = New System.Drawing.Point(800, 41)
        Me.FList1.Name = "FList1"
        Me.FList1.Pattern = "*.*"
        Me.FList1.Size = New System.Drawing.Size(145, 277)
        Me.FList1.TabIndex = 24
        Me.FList1.Visible = False
        '
        'Picture01
        '
        Me.Picture01.BackColor = System.Drawing.SystemColors.Control
        Me.Picture01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture01.Location = New System.Drawing.Point(0, 48)
        Me.Picture01.Name = "Picture01"
        Me.Picture01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture01.Size = New System.Drawing.Size(193, 145)
        Me.Picture01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture01.TabIndex = 71
        Me.Picture01.TabStop = False
        '
        'Picture02
        '
        Me.Picture02.BackColor = System.Drawing.SystemColors.Control
        Me.Picture02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture02.Location = New System.Drawing.Point(200, 48)
        Me.Picture02.Name = "Picture02"
        Me.Picture02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture02.Size = New System.Drawing.Size(193, 145)
        Me.Picture02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture02.TabIndex = 70
        Me.Picture02.TabStop = False
        '
        'Picture03
        '
        Me.Picture03.BackColor = System.Drawing.SystemColors.Control
        Me.Picture03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture03.Location = New System.Drawing.Point(400, 48)
        Me.Picture03.Name = "Picture03"
        Me.Picture03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture03.Size = New System.Drawing.Size(193, 145)
        Me.Picture03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture03.TabIndex = 69
        Me.Picture03.TabStop = False
        '
        'Picture04
        '
        Me.Picture04.BackColor = System.Drawing.SystemColors.Control
        Me.Picture04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture04.Location = New System.Drawing.Point(600, 48)
        Me.Picture04.Name = "Picture04"
        Me.Picture04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture04.Size = New System.Drawing.Size(193, 145)
        Me.Picture04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture04.TabIndex = 68
        Me.Picture04.TabStop = False
        '
        'Picture05
        '
        Me.Picture05.BackColor = System.Drawing.SystemColors.Control
        Me.Picture05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture05.Location = New System.Drawing.Point(800, 48)
        Me.Picture05.Name = "Picture05"
        Me.Picture05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture05.Size = New System.Drawing.Size(193, 145)
        Me.Picture05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture05.TabIndex = 67
        Me.Picture05.TabStop = False
        '
        'Picture06
        '
        Me.Picture06.BackColor = System.Drawing.SystemColors.Control
        Me.Picture06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture06.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture06.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture06.Location = New System.Drawing.Point(0, 224)
        Me.Picture06.Name = "Picture06"
        Me.Picture06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture06.Size = New System.Drawing.Size(193, 145)
        Me.Picture06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture06.TabIndex = 66
        Me.Picture06.TabStop = False
        '
        'Picture07
        '
        Me.Picture07.BackColor = System.Drawing.SystemColors.Control
        Me.Picture07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture07.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture07.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture07.Location = New System.Drawing.Point(200, 224)
        Me.Picture07.Name = "Picture07"
        Me.Picture07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture07.Size = New System.Drawing.Size(193, 145)
        Me.Picture07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture07.TabIndex = 65
        Me.Picture07.TabStop = False
        '
        'Picture08
        '
        Me.Picture08.BackColor = System.Drawing.SystemColors.Control
        Me.Picture08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture08.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture08.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture08.Location = New System.Drawing.Point(400, 224)
        Me.Picture08.Name = "Picture08"
        Me.Picture08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture08.Size = New System.Drawing.Size(193, 145)
        Me.Picture08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture08.TabIndex = 64
        Me.Picture08.TabStop = False
        '
        'Picture09
        '
        Me.Picture09.BackColor = System.Drawing.SystemColors.Control
        Me.Picture09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture09.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture09.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture09.Location = New System.Drawing.Point(600, 224)
        Me.Picture09.Name = "Picture09"
        Me.Picture09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture09.Size = New System.Drawing.Size(193, 145)
        Me.Picture09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture09.TabIndex = 63
        Me.Picture09.TabStop = False
        '
        'Picture10
        '
        Me.Picture10.BackColor = System.Drawing.SystemColors.Control
        Me.Picture10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture10.Location = New System.Drawing.Point(800, 224)
        Me.Picture10.Name = "Picture10"
        Me.Picture10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture10.Size = New System.Drawing.Size(193, 145)
        Me.Picture10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture10.TabIndex = 62
        Me.Picture10.TabStop = False
        '
        'Picture15
        '
        Me.Picture15.BackColor = System.Drawing.SystemColors.Control
        Me.Picture15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture15.Location = New System.Drawing.Point(800, 400)
        Me.Picture15.Name = "Picture15"
        Me.Picture15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture15.Size = New System.Drawing.Size(193, 145)
        Me.Picture15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture15.TabIndex = 61
        Me.Picture15.TabStop = False
        '
        'Picture11
        '
        Me.Picture11.BackColor = System.Drawing.SystemColors.Control
        Me.Picture11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture11.Location = New System.Drawing.Point(0, 400)
        Me.Picture11.Name = "Picture11"
        Me.Picture11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture11.Size = New System.Drawing.Size(193, 145)
        Me.Picture11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture11.TabIndex = 60
        Me.Picture11.TabStop = False
        '
        'Picture12
        '
        Me.Picture12.BackColor = System.Drawing.SystemColors.Control
        Me.Picture12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture12.Location = New System.Drawing.Point(200, 400)
        Me.Picture12.Name = "Picture12"
        Me.Picture12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture12.Size = New System.Drawing.Size(193, 145)
        Me.Picture12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture12.TabIndex = 59
        Me.Picture12.TabStop = False
        '
        'Picture13
        '
        Me.Picture13.BackColor = System.Drawing.SystemColors.Control
        Me.Picture13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture13.Location = New System.Drawing.Point(400, 400)
        Me.Picture13.Name = "Picture13"
        Me.Picture13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture13.Size = New System.Drawing.Size(193, 145)
        Me.Picture13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture13.TabIndex = 58
        Me.Picture13.TabStop = False
        '
        'Picture14
        '
        Me.Picture14.BackColor = System.Drawing.SystemColors.Control
        Me.Picture14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture14.Location = New System.Drawing.Point(600, 400)
        Me.Picture14.Name = "Picture14"
        Me.Picture14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture14.Size = New System.Drawing.Size(193, 145)
        Me.Picture14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture14.TabIndex = 57
        Me.Picture14.TabStop = False
        '
        'Picture16
        '
        Me.Picture16.BackColor = System.Drawing.SystemColors.Control
        Me.Picture16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture16.Location = New System.Drawing.Point(0, 576)
        Me.Picture16.Name = "Picture16"
        Me.Picture16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture16.Size = New System.Drawing.Size(193, 145)
        Me.Picture16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture16.TabIndex = 56
        Me.Picture16.TabStop = False
        '
        'Picture17
        '
        Me.Picture17.BackColor = System.Drawing.SystemColors.Control
        Me.Picture17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture17.Location = New System.Drawing.Point(200, 576)
        Me.Picture17.Name = "Picture17"
        Me.Picture17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture17.Size = New System.Drawing.Size(193, 145)
        Me.Picture17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture17.TabIndex = 55
        Me.Picture17.TabStop = False
        '
        'Picture18
        '
        Me.Picture18.BackColor = System.Drawing.SystemColors.Control
        Me.Picture18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture18.Location = New System.Drawing.Point(400, 576)
        Me.Picture18.Name = "Picture18"
        Me.Picture18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture18.Size = New System.Drawing.Size(193, 145)
        Me.Picture18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture18.TabIndex = 54
        Me.Picture18.TabStop = False
        '
        'Picture19
        '
        Me.Picture19.BackColor = System.Drawing.SystemColors.Control
        Me.Picture19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture19.Location = New System.Drawing.Point(600, 576)
        Me.Picture19.Name = "Picture19"
        Me.Picture19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture19.Size = New System.Drawing.Size(193, 145)
        Me.Picture19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture19.TabIndex = 53
        Me.Picture19.TabStop = False
        '
        'Picture20
        '
        Me.Picture20.BackColor = System.Drawing.SystemColors.Control
        Me.Picture20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture20.Location = New System.Drawing.Point(800, 576)
        Me.Picture20.Name = "Picture20"
        Me.Picture20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture20.Size = New System.Drawing.Size(193, 145)
        Me.Picture20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture20.TabIndex = 52
        Me.Picture20.TabStop = False
        '
        'Text01
        '
        Me.Text01.AcceptsReturn = True
        Me.Text01.BackColor = System.Drawing.SystemColors.Window
        Me.Text01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text01.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text01.Location = New System.Drawing.Point(0, 24)
        Me.Text01.MaxLength = 0
        Me.Text01.Name = "Text01"
        Me.Text01.ReadOnly = True
        Me.Text01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text01.Size = New System.Drawing.Size(169, 19)
        Me.Text01.TabIndex = 51
        Me.Text01.Text = "Text1"
        '
        'ComPrnGo
        '
        Me.ComPrnGo.BackColor = System.Drawing.SystemColors.Control
        Me.ComPrnGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComPrnGo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComPrnGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComPrnGo.Location = New System.Drawing.Point(415, 2)
        Me.ComPrnGo.Name = "ComPrnGo"
        Me.ComPrnGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComPrnGo.Size = New System.Drawing.Size(40, 20)
        Me.ComPrnGo.TabIndex = 26
        Me.ComPrnGo.Text = "Print"
        Me.ComPrnGo.UseVisualStyleBackColor = False
        '
        'ComCls
        '
        Me.ComCls.BackColor = System.Drawing.SystemColors.Control
        Me.ComCls.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComCls.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComCls.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComCls.Location = New System.Drawing.Point(380, 2)
        Me.ComCls.Name = "ComCls"
        Me.ComCls.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComCls.Size = New System.Drawing.Size(35, 20)
        Me.ComCls.TabIndex = 25
        Me.ComCls.Text = "Cls"
        Me.ComCls.UseVisualStyleBackColor = False
        '
        'Text00
        '
        Me.Text00.AcceptsReturn = True
        Me.Text00.BackColor = System.Drawing.SystemColors.Window
        Me.Text00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text00.Location = New System.Drawing.Point(30, 2)
        Me.Text00.MaxLength = 0
        Me.Text00.Name = "Text00"
        Me.Text00.ReadOnly = True
        Me.Text00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text00.Size = New System.Drawing.Size(205, 20)
        Me.Text00.TabIndex = 20
        Me.Text00.Text = "Text00"
        '
        'Text20
        '
        Me.Text20.AcceptsReturn = True
        Me.Text20.BackColor = System.Drawing.SystemColors.Window
        Me.Text20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text20.Location = New System.Drawing.Point(800, 552)
        Me.Text20.MaxLength = 0
        Me.Text20.Name = "Text20"
        Me.Text20.ReadOnly = True
        Me.Text20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text20.Size = New System.Drawing.Size(169, 19)
        Me.Text20.TabIndex = 18
        Me.Text20.Text = "Text1"
        '
        'Text19
        '
        Me.Text19.AcceptsReturn = True
        Me.Text19.BackColor = System.Drawing.SystemColors.Window
        Me.Text19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text19.Location = New System.Drawing.Point(600, 552)
        Me.Text19.MaxLength = 0
        Me.Text19.Name = "Text19"
        Me.Text19.ReadOnly = True
        Me.Text19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text19.Size = New System.Drawing.Size(169, 19)
        Me.Text19.TabIndex = 17
        Me.Text19.Text = "Text1"
        '
        'Text18
        '
        Me.Text18.AcceptsReturn = True
        Me.Text18.BackColor = System.Drawing.SystemColors.Window
        Me.Text18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text18.Location = New System.Drawing.Point(400, 552)
        Me.Text18.MaxLength = 0
        Me.Text18.Name = "Text18"
        Me.Text18.ReadOnly = True
        Me.Text18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text18.Size = New System.Drawing.Size(169, 19)
        Me.Text18.TabIndex = 16
        Me.Text18.Text = "Text1"
        '
        'Text17
        '
        Me.Text17.AcceptsReturn = True
        Me.Text17.BackColor = System.Drawing.SystemColors.Window
        Me.Text17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text17.Location = New System.Drawing.Point(200, 552)
        Me.Text17.MaxLength = 0
        Me.Text17.Name = "Text17"
        Me.Text17.ReadOnly = True
        Me.Text17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text17.Size = New System.Drawing.Size(169, 19)
        Me.Text17.TabIndex = 15
        Me.Text17.Text = "Text1"
        '
        'Text16
        '
        Me.Text16.AcceptsReturn = True
        Me.Text16.BackColor = System.Drawing.SystemColors.Window
        Me.Text16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text16.Location = New System.Drawing.Point(0, 550)
        Me.Text16.MaxLength = 0
        Me.Text16.Name = "Text16"
        Me.Text16.ReadOnly = True
        Me.Text16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text16.Size = New System.Drawing.Size(169, 19)
        Me.Text16.TabIndex = 14
        Me.Text16.Text = "Text1"
        '
        'Text15
        '
        Me.Text15.AcceptsReturn = True
        Me.Text15.BackColor = System.Drawing.SystemColors.Window
        Me.Text15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text15.Location = New System.Drawing.Point(800, 376)
        Me.Text15.MaxLength = 0
        Me.Text15.Name = "Text15"
        Me.Text15.ReadOnly = True
        Me.Text15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text15.Size = New System.Drawing.Size(169, 19)
        Me.Text15.TabIndex = 13
        Me.Text15.Text = "Text1"
        '
        'Text14
        '
        Me.Text14.AcceptsReturn = True
        Me.Text14.BackColor = System.Drawing.SystemColors.Window
        Me.Text14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text14.Location = New System.Drawing.Point(600, 376)
        Me.Text14.MaxLength = 0
        Me.Text14.Name = "Text14"
        Me.Text14.ReadOnly = True
        Me.Text14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text14.Size = New System.Drawing.Size(169, 19)
        Me.Text14.TabIndex = 12
        Me.Text14.Text = "Text1"
        '
        'Text13
        '
        Me.Text13.AcceptsReturn = True
        Me.Text13.BackColor = System.Drawing.SystemColors.Window
        Me.Text13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text13.Location = New System.Drawing.Point(400, 376)
        Me.Text13.MaxLength = 0
        Me.Text13.Name = "Text13"
        Me.Text13.ReadOnly = True
        Me.Text13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text13.Size = New System.Drawing.Size(169, 19)
        Me.Text13.TabIndex = 11
        Me.Text13.Text = "Text1"
        '
        'Text12
        '
        Me.Text12.AcceptsReturn = True
        Me.Text12.BackColor = System.Drawing.SystemColors.Window
        Me.Text12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text12.Location = New System.Drawing.Point(200, 376)
        Me.Text12.MaxLength = 0
        Me.Text12.Name = "Text12"
        Me.Text12.ReadOnly = True
        Me.Text12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text12.Size = New System.Drawing.Size(169, 19)
        Me.Text12.TabIndex = 10
        Me.Text12.Text = "Text1"
        '
        'Text11
        '
        Me.Text11.AcceptsReturn = True
        Me.Text11.BackColor = System.Drawing.SystemColors.Window
        Me.Text11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text11.Location = New System.Drawing.Point(0, 376)
        Me.Text11.MaxLength = 0
        Me.Text11.Name = "Text11"
        Me.Text11.ReadOnly = True
        Me.Text11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text11.Size = New System.Drawing.Size(169, 19)
        Me.Text11.TabIndex = 9
        Me.Text11.Text = "Text1"
        '
        'Text10
        '
        Me.Text10.AcceptsReturn = True
        Me.Text10.BackColor = System.Drawing.SystemColors.Window
        Me.Text10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text10.Location = New System.Drawing.Point(800, 200)
        Me.Text10.MaxLength = 0
        Me.Text10.Name = "Text10"
        Me.Text10.ReadOnly = True
        Me.Text10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text10.Size = New System.Drawing.Size(169, 19)
        Me.Text10.TabIndex = 8
        Me.Text10.Text = "Text1"
        '
        'Text09
        '
        Me.Text09.AcceptsReturn = True
        Me.Text09.BackColor = System.Drawing.SystemColors.Window
        Me.Text09.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text09.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text09.Location = New System.Drawing.Point(600, 200)
        Me.Text09.MaxLength = 0
        Me.Text09.Name = "Text09"
        Me.Text09.ReadOnly = True
        Me.Text09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text09.Size = New System.Drawing.Size(169, 19)
        Me.Text09.TabIndex = 7
        Me.Text09.Text = "Text1"
        '
        'Text08
        '
        Me.Text08.AcceptsReturn = True
        Me.Text08.BackColor = System.Drawing.SystemColors.Window
        Me.Text08.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text08.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text08.Location = New System.Drawing.Point(400, 200)
        Me.Text08.MaxLength = 0
        Me.Text08.Name = "Text08"
        Me.Text08.ReadOnly = True
        Me.Text08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text08.Size = New System.Drawing.Size(169, 19)
        Me.Text08.TabIndex = 6
        Me.Text08.Text = "Text1"
        '
        'Text07
        '
        Me.Text07.AcceptsReturn = True
        Me.Text07.BackColor = System.Drawing.SystemColors.Window
        Me.Text07.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text07.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text07.Location = New System.Drawing.Point(200, 200)
        Me.Text07.MaxLength = 0
        Me.Text07.Name = "Text07"
        Me.Text07.ReadOnly = True
        Me.Text07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text07.Size = New System.Drawing.Size(169, 19)
        Me.Text07.TabIndex = 5
        Me.Text07.Text = "Text1"
        '
        'Text06
        '
        Me.Text06.AcceptsReturn = True
        Me.Text06.BackColor = System.Drawing.SystemColors.Window
        Me.Text06.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text06.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text06.Location = New System.Drawing.Point(0, 200)
        Me.Text06.MaxLength = 0
        Me.Text06.Name = "Text06"
        Me.Text06.ReadOnly = True
        Me.Text06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text06.Size = New System.Drawing.Size(169, 19)
        Me.Text06.TabIndex = 4
        Me.Text06.Text = "Text1"
        '
        'Text05
        '
        Me.Text05.AcceptsReturn = True
        Me.Text05.BackColor = System.Drawing.SystemColors.Window
        Me.Text05.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text05.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text05.Location = New System.Drawing.Point(800, 24)
        Me.Text05.MaxLength = 0
        Me.Text05.Name = "Text05"
        Me.Text05.ReadOnly = True
        Me.Text05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text05.Size = New System.Drawing.Size(169, 19)
        Me.Text05.TabIndex = 3
        Me.Text05.Text = "Text1"
        '
        'Text04
        '
        Me.Text04.AcceptsReturn = True
        Me.Text04.BackColor = System.Drawing.SystemColors.Window
        Me.Text04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text04.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text04.Location = New System.Drawing.Point(600, 24)
        Me.Text04.MaxLength = 0
        Me.Text04.Name = "Text04"
        Me.Text04.ReadOnly = True
        Me.Text04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text04.Size = New System.Drawing.Size(169, 19)
        Me.Text04.TabIndex = 2
        Me.Text04.Text = "Text1"
        '
        'Text03
        '
        Me.Text03.AcceptsReturn = True
        Me.Text03.BackColor = System.Drawing.SystemColors.Window
        Me.Text03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text03.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text03.Location = New System.Drawing.Point(400, 24)
        Me.Text03.MaxLength = 0
        Me.Text03.Name = "Text03"
        Me.Text03.ReadOnly = True
        Me.Text03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text03.Size = New System.Drawing.Size(169, 19)
        Me.Text03.TabIndex = 1
        Me.Text03.Text = "Text1"
        '
        'Text02
        '
        Me.Text02.AcceptsReturn = True
        Me.Text02.BackColor = System.Drawing.SystemColors.Window
        Me.Text02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text02.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text02.Location = New System.Drawing.Point(200, 24)
        Me.Text02.MaxLength = 0
        Me.Text02.Name = "Text02"
        Me.Text02.ReadOnly = True
        Me.Text02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text02.Size = New System.Drawing.Size(169, 19)
        Me.Text02.TabIndex = 0
        Me.Text02.Text = "Text1"
        '
        'ComNext
        '
        Me.ComNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.ComNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComNext.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComNext.Location = New System.Drawing.Point(950, 2)
        Me.ComNext.Name = "ComNext"
        Me.ComNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComNext.Size = New System.Drawing.Size(40, 20)
        Me.ComNext.TabIndex = 49
        Me.ComNext.Text = "Next"
        Me.ComNext.UseVisualStyleBackColor = False
        '
        'ComBack
        '
        Me.ComBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.ComBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComBack.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComBack.Location = New System.Drawing.Point(910, 2)
        Me.ComBack.Name = "ComBack"
        Me.ComBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComBack.Size = New System.Drawing.Size(40, 20)
        Me.ComBack.TabIndex = 50
        Me.ComBack.Text = "Back"
        Me.ComBack.UseVisualStyleBackColor = False
        '
        'ComDispCan
        '
        Me.ComDispCan.BackColor = System.Drawing.SystemColors.Control
        Me.ComDispCan.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComDispCan.Enabled = False
        Me.ComDispCan.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComDispCan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComDispCan.Location = New System.Drawing.Point(330, 2)
        Me.ComDispCan.Name = "ComDispCan"
        Me.ComDispCan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComDispCan.Size = New System.Drawing.Size(45, 20)
        Me.ComDispCan.TabIndex = 23
        Me.ComDispCan.Text = "Cancel"
        Me.ComDispCan.UseVisualStyleBackColor = False
        '
        'ComAllDsp
        '
        Me.ComAllDsp.BackColor = System.Drawing.SystemColors.Control
        Me.ComAllDsp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComAllDsp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComAllDsp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComAllDsp.Location = New System.Drawing.Point(275, 2)
        Me.ComAllDsp.Name = "ComAllDsp"
        Me.ComAllDsp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComAllDsp.Size = New System.Drawing.Size(55, 20)
        Me.ComAllDsp.TabIndex = 22
        Me.ComAllDsp.Text = "All Disp"
        Me.ComAllDsp.UseVisualStyleBackColor = False
        '
        'ComRef2
        '
        Me.ComRef2.BackColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.ComRef2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComRef2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComRef2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComRef2.Location = New System.Drawing.Point(240, 2)
        Me.ComRef2.Name = "ComRef2"
        Me.ComRef2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComRef2.Size = New System.Drawing.Size(35, 20)
        Me.ComRef2.TabIndex = 21
        Me.ComRef2.Text = "Ref"
        Me.ComRef2.UseVisualStyleBackColor = False
        '
        'LabBtn20
        '
        Me.LabBtn20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn20.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn20.Location = New System.Drawing.Point(976, 552)
        Me.LabBtn20.Name = "LabBtn20"
        Me.LabBtn20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn20.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn20.TabIndex = 47
        Me.LabBtn20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn19
        '
        Me.LabBtn19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn19.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn19.Location = New System.Drawing.Point(776, 552)
        Me.LabBtn19.Name = "LabBtn19"
        Me.LabBtn19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn19.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn19.TabIndex = 46
        Me.LabBtn19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn18
        '
        Me.LabBtn18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn18.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn18.Location = New System.Drawing.Point(576, 552)
        Me.LabBtn18.Name = "LabBtn18"
        Me.LabBtn18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn18.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn18.TabIndex = 45
        Me.LabBtn18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn17
        '
        Me.LabBtn17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn17.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn17.Location = New System.Drawing.Point(376, 552)
        Me.LabBtn17.Name = "LabBtn17"
        Me.LabBtn17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn17.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn17.TabIndex = 44
        Me.LabBtn17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn16
        '
        Me.LabBtn16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn16.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn16.Location = New System.Drawing.Point(176, 552)
        Me.LabBtn16.Name = "LabBtn16"
        Me.LabBtn16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn16.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn16.TabIndex = 43
        Me.LabBtn16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn15
        '
        Me.LabBtn15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn15.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn15.Location = New System.Drawing.Point(976, 376)
        Me.LabBtn15.Name = "LabBtn15"
        Me.LabBtn15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn15.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn15.TabIndex = 42
        Me.LabBtn15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn14
        '
        Me.LabBtn14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn14.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn14.Location = New System.Drawing.Point(776, 376)
        Me.LabBtn14.Name = "LabBtn14"
        Me.LabBtn14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn14.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn14.TabIndex = 41
        Me.LabBtn14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn13
        '
        Me.LabBtn13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn13.Location = New System.Drawing.Point(576, 376)
        Me.LabBtn13.Name = "LabBtn13"
        Me.LabBtn13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn13.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn13.TabIndex = 40
        Me.LabBtn13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn12
        '
        Me.LabBtn12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn12.Location = New System.Drawing.Point(376, 376)
        Me.LabBtn12.Name = "LabBtn12"
        Me.LabBtn12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn12.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn12.TabIndex = 39
        Me.LabBtn12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn11
        '
        Me.LabBtn11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn11.Location = New System.Drawing.Point(176, 376)
        Me.LabBtn11.Name = "LabBtn11"
        Me.LabBtn11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn11.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn11.TabIndex = 38
        Me.LabBtn11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn10
        '
        Me.LabBtn10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn10.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn10.Location = New System.Drawing.Point(976, 200)
        Me.LabBtn10.Name = "LabBtn10"
        Me.LabBtn10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn10.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn10.TabIndex = 37
        Me.LabBtn10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn09
        '
        Me.LabBtn09.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn09.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn09.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn09.Location = New System.Drawing.Point(776, 200)
        Me.LabBtn09.Name = "LabBtn09"
        Me.LabBtn09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn09.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn09.TabIndex = 36
        Me.LabBtn09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn08
        '
        Me.LabBtn08.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn08.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn08.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn08.Location = New System.Drawing.Point(576, 200)
        Me.LabBtn08.Name = "LabBtn08"
        Me.LabBtn08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn08.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn08.TabIndex = 35
        Me.LabBtn08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn07
        '
        Me.LabBtn07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn07.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn07.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn07.Location = New System.Drawing.Point(376, 200)
        Me.LabBtn07.Name = "LabBtn07"
        Me.LabBtn07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn07.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn07.TabIndex = 34
        Me.LabBtn07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn06
        '
        Me.LabBtn06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn06.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn06.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn06.Location = New System.Drawing.Point(176, 200)
        Me.LabBtn06.Name = "LabBtn06"
        Me.LabBtn06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn06.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn06.TabIndex = 33
        Me.LabBtn06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn05
        '
        Me.LabBtn05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn05.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn05.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn05.Location = New System.Drawing.Point(976, 24)
        Me.LabBtn05.Name = "LabBtn05"
        Me.LabBtn05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn05.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn05.TabIndex = 32
        Me.LabBtn05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn04
        '
        Me.LabBtn04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn04.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn04.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn04.Location = New System.Drawing.Point(776, 24)
        Me.LabBtn04.Name = "LabBtn04"
        Me.LabBtn04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn04.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn04.TabIndex = 31
        Me.LabBtn04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn03
        '
        Me.LabBtn03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn03.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn03.Location = New System.Drawing.Point(576, 24)
        Me.LabBtn03.Name = "LabBtn03"
        Me.LabBtn03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn03.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn03.TabIndex = 30
        Me.LabBtn03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn02
        '
        Me.LabBtn02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn02.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn02.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn02.Location = New System.Drawing.Point(376, 24)
        Me.LabBtn02.Name = "LabBtn02"
        Me.LabBtn02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn02.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn02.TabIndex = 29
        Me.LabBtn02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabBtn01
        '
        Me.LabBtn01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabBtn01.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabBtn01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabBtn01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabBtn01.Location = New System.Drawing.Point(176, 24)
        Me.LabBtn01.Name = "LabBtn01"
        Me.LabBtn01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabBtn01.Size = New System.Drawing.Size(17, 17)
        Me.LabBtn01.TabIndex = 28
        Me.LabBtn01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabMssg
        '
        Me.LabMssg.AutoSize = True
        Me.LabMssg.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabMssg.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabMssg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabMssg.Location = New System.Drawing.Point(625, 5)
        Me.LabMssg.Name = "LabMssg"
        Me.LabMssg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabMssg.Size = New System.Drawing.Size(54, 13)
        Me.LabMssg.TabIndex = 27
        Me.LabMssg.Text = "LabMssg"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(1, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(30, 12)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Path:"
        '
        'ComRef2G
        '
        Me.ComRef2G.BackColor = System.Drawing.SystemColors.Control
        Me.ComRef2G.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComRef2G.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComRef2G.ForeColor = System.Drawing.Color.Gray
        Me.ComRef2G.Location = New System.Drawing.Point(825, 0)
        Me.ComRef2G.Name = "ComRef2G"
        Me.ComRef2G.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComRef2G.Size = New System.Drawing.Size(45, 20)
        Me.ComRef2G.TabIndex = 75
        Me.ComRef2G.Text = "ref2G"
        Me.ComRef2G.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox2.Location = New System.Drawing.Point(460, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox2.Size = New System.Drawing.Size(70, 16)
        Me.CheckBox2.TabIndex = 76
        Me.CheckBox2.Text = "hi.quality"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(640, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "%"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(588, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(30, 19)
        Me.TextBox1.TabIndex = 78
        '
        'ButtAnime
        '
        Me.ButtAnime.BackColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.ButtAnime.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtAnime.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtAnime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtAnime.Location = New System.Drawing.Point(875, 2)
        Me.ButtAnime.Name = "ButtAnime"
        Me.ButtAnime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtAnime.Size = New System.Drawing.Size(35, 20)
        Me.ButtAnime.TabIndex = 79
        Me.ButtAnime.Text = "ｱﾆﾒ"
        Me.ButtAnime.UseVisualStyleBackColor = False
        '
        'StdyFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(995, 727)
        Me.Controls.Add(Me.ButtAnime)
        Me.Controls.Add(Me.LabMssg)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListCom1)
        Me.Controls.Add(Me.FList1)
        Me.Controls.Add(Me.Picture01)
        Me.Controls.Add(Me.Picture02)
        Me.Controls.Add(Me.Picture03)
        Me.Controls.Add(Me.Picture04)
        Me.Controls.Add(Me.Picture05)
        Me.Controls.Add(Me.Picture06)
        Me.Controls.Add(Me.Picture07)
        Me.Controls.Add(Me.Picture08)
        Me.Controls.Add(Me.Picture09)
        Me.Controls.Add(Me.Picture10)
        Me.Controls.Add(Me.Picture15)
        Me.Controls.Add(Me.Picture11)
        Me.Controls.Add(Me.Picture12)
        Me.Controls.Add(Me.Picture13)
        Me.Controls.Add(Me.Picture14)
        Me.Controls.Add(Me.Picture16)
        Me.Controls.Add(Me.Picture17)
        Me.Controls.Add(Me.Picture18)
        Me.Controls.Add(Me.Picture19)
        Me.Controls.Add(Me.Picture20)
        Me.Controls.Add(Me.Text01)
        Me.Controls.Add(Me.ComPrnGo)
        Me.Controls.Add(Me.ComCls)
        Me.Controls.Add(Me.Text00)
        Me.Controls.Add(Me.Text20)
        Me.Controls.Add(Me.Text19)
        Me.Controls.Add(Me.Text18)
        Me.Controls.Add(Me.Text17)
        Me.Controls.Add(Me.Text16)
        Me.Controls.Add(Me.Text15)
        Me.Controls.Add(Me.Text14)
        Me.Controls.Add(Me.Text13)
        Me.Controls.Add(Me.Text12)
        Me.Controls.Add(Me.Text11)
        Me.Controls.Add(Me.Text10)
        Me.Controls.Add(Me.Text09)
        Me.Controls.Add(Me.Text08)
        Me.Controls.Add(Me.Text07)
        Me.Controls.Add(Me.Text06)
        Me.Controls.Add(Me.Text05)
        Me.Controls.Add(Me.Text04)
        Me.Controls.Add(Me.Text03)
        Me.Controls.Add(Me.Text02)
        Me.Controls.Add(Me.ComNext)
        Me.Controls.Add(Me.ComBack)
        Me.Controls.Add(Me.ComDispCan)
        Me.Controls.Add(Me.ComAllDsp)
        Me.Controls.Add(Me.ComRef2)
        Me.Controls.Add(Me.LabBtn20)
        Me.Controls.Add(Me.LabBtn19)
        Me.Controls.Add(Me.LabBtn18)
        Me.Controls.Add(Me.LabBtn17)
        Me.Controls.Add(Me.LabBtn16)
        Me.Controls.Add(Me.LabBtn15)
        Me.Controls.Add(Me.LabBtn14)
        Me.Controls.Add(Me.LabBtn13)
        Me.Controls.Add(Me.LabBtn12)
        Me.Controls.Add(Me.LabBtn11)
        Me.Controls.Add(Me.LabBtn10)
        Me.Controls.Add(Me.LabBtn09)
        Me.Controls.Add(Me.LabBtn08)
        Me.Controls.Add(Me.LabBtn07)
        Me.Controls.Add(Me.LabBtn06)
        Me.Controls.Add(Me.LabBtn05)
        Me.Controls.Add(Me.LabBtn04)
        Me.Controls.Add(Me.LabBtn03)
        Me.Controls.Add(Me.LabBtn02)
        Me.Controls.Add(Me.LabBtn01)
        Me.Controls.Add(Me.ComRef2G)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "StdyFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PhotAlba"
        CType(Me.Picture01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ComRef2G As System.Windows.Forms.Button
    Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents ButtAnime As System.Windows.Forms.Button
#End Region
End Class
