Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TBUDF2 As System.Windows.Forms.TextBox
    Friend WithEvents GBImg As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GBIcon As System.Windows.Forms.GroupBox
    Friend WithEvents GBWav As System.Windows.Forms.GroupBox
    Friend WithEvents GBUDF As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents BB1 As System.Windows.Forms.Button
    Friend WithEvents BB5 As System.Windows.Forms.Button
    Friend WithEvents BB2 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BB3 As System.Windows.Forms.Button
    Friend WithEvents BB4 As System.Windows.Forms.Button
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PBImg As System.Windows.Forms.PictureBox
    Friend WithEvents PBIcon As System.Windows.Forms.PictureBox
    Friend WithEvents GBHelp As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TBStr1 As System.Windows.Forms.TextBox
    Friend WithEvents TBStr2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBImg1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBImg2 As System.Windows.Forms.TextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents TBIcon1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TBIcon2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBWav1 As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TBWav2 As System.Windows.Forms.TextBox
    Friend WithEvents GBStr As System.Windows.Forms.GroupBox
    Friend WithEvents TBUDF1 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GBStr = New System.Windows.Forms.GroupBox()
        Me.BB1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TBStr2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBStr1 = New System.Windows.Forms.TextBox()
        Me.GBImg = New System.Windows.Forms.GroupBox()
        Me.PBImg = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.BB5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TBImg2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBImg1 = New System.Windows.Forms.TextBox()
        Me.GBIcon = New System.Windows.Forms.GroupBox()
        Me.PBIcon = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.BB2 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TBIcon2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBIcon1 = New System.Windows.Forms.TextBox()
        Me.GBWav = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.BB3 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.TBWav2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TBWav1 = New System.Windows.Forms.TextBox()
        Me.GBUDF = New System.Windows.Forms.GroupBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.BB4 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TBUDF2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TBUDF1 = New System.Windows.Forms.TextBox()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.GBHelp = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GBStr.SuspendLayout()
        Me.GBImg.SuspendLayout()
        Me.GBIcon.SuspendLayout()
        Me.GBWav.SuspendLayout()
        Me.GBUDF.SuspendLayout()
        Me.GBHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'GBStr
        '
        Me.GBStr.Controls.AddRange(New System.Windows.Forms.Control() {Me.BB1, Me.Button1, Me.TBStr2, Me.Label2, Me.Label1, Me.TBStr1})
        Me.GBStr.Name = "GBStr"
        Me.GBStr.Size = New System.Drawing.Size(264, 112)
        Me.GBStr.TabIndex = 0
        Me.GBStr.TabStop = False
        Me.GBStr.Text = "字符串资源"
        '
        'BB1
        '
        Me.BB1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BB1.ForeColor = System.Drawing.Color.Blue
        Me.BB1.Location = New System.Drawing.Point(163, 80)
        Me.BB1.Name = "BB1"
        Me.BB1.Size = New System.Drawing.Size(72, 24)
        Me.BB1.TabIndex = 5
        Me.BB1.Text = "(&C) 取消"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.Location = New System.Drawing.Point(35, 80)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 24)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "(&Y) 确定"
        '
        'TBStr2
        '
        Me.TBStr2.Location = New System.Drawing.Point(56, 50)
        Me.TBStr2.Name = "TBStr2"
        Me.TBStr2.Size = New System.Drawing.Size(200, 21)
        Me.TBStr2.TabIndex = 3
        Me.TBStr2.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "值    :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "关键字:"
        '
        'TBStr1
        '
        Me.TBStr1.Location = New System.Drawing.Point(56, 20)
        Me.TBStr1.MaxLength = 30
        Me.TBStr1.Name = "TBStr1"
        Me.TBStr1.Size = New System.Drawing.Size(200, 21)
        Me.TBStr1.TabIndex = 0
        Me.TBStr1.Text = ""
        '
        'GBImg
        '
        Me.GBImg.Controls.AddRange(New System.Windows.Forms.Control() {Me.PBImg, Me.Label5, Me.Button5, Me.BB5, Me.Button4, Me.TBImg2, Me.Label3, Me.Label4, Me.TBImg1})
        Me.GBImg.Location = New System.Drawing.Point(320, 0)
        Me.GBImg.Name = "GBImg"
        Me.GBImg.Size = New System.Drawing.Size(264, 152)
        Me.GBImg.TabIndex = 1
        Me.GBImg.TabStop = False
        Me.GBImg.Text = "图像资源"
        '
        'PBImg
        '
        Me.PBImg.Location = New System.Drawing.Point(49, 77)
        Me.PBImg.Name = "PBImg"
        Me.PBImg.Size = New System.Drawing.Size(104, 64)
        Me.PBImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBImg.TabIndex = 8
        Me.PBImg.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 14)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "图像:"
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button5.ForeColor = System.Drawing.Color.Blue
        Me.Button5.Location = New System.Drawing.Point(216, 48)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(40, 24)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "浏览"
        '
        'BB5
        '
        Me.BB5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BB5.ForeColor = System.Drawing.Color.Blue
        Me.BB5.Location = New System.Drawing.Point(173, 114)
        Me.BB5.Name = "BB5"
        Me.BB5.Size = New System.Drawing.Size(72, 24)
        Me.BB5.TabIndex = 5
        Me.BB5.Text = "(&C) 取消"
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.ForeColor = System.Drawing.Color.Blue
        Me.Button4.Location = New System.Drawing.Point(173, 82)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 24)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "(&Y) 确定"
        '
        'TBImg2
        '
        Me.TBImg2.Location = New System.Drawing.Point(56, 47)
        Me.TBImg2.Name = "TBImg2"
        Me.TBImg2.ReadOnly = True
        Me.TBImg2.Size = New System.Drawing.Size(152, 21)
        Me.TBImg2.TabIndex = 3
        Me.TBImg2.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(8, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "值    :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "关键字:"
        '
        'TBImg1
        '
        Me.TBImg1.Location = New System.Drawing.Point(56, 20)
        Me.TBImg1.MaxLength = 30
        Me.TBImg1.Name = "TBImg1"
        Me.TBImg1.Size = New System.Drawing.Size(200, 21)
        Me.TBImg1.TabIndex = 0
        Me.TBImg1.Text = ""
        '
        'GBIcon
        '
        Me.GBIcon.Controls.AddRange(New System.Windows.Forms.Control() {Me.PBIcon, Me.Label6, Me.Button6, Me.BB2, Me.Button8, Me.TBIcon2, Me.Label7, Me.Label8, Me.TBIcon1})
        Me.GBIcon.Location = New System.Drawing.Point(312, 168)
        Me.GBIcon.Name = "GBIcon"
        Me.GBIcon.Size = New System.Drawing.Size(264, 152)
        Me.GBIcon.TabIndex = 2
        Me.GBIcon.TabStop = False
        Me.GBIcon.Text = "图标资源"
        '
        'PBIcon
        '
        Me.PBIcon.Location = New System.Drawing.Point(56, 80)
        Me.PBIcon.Name = "PBIcon"
        Me.PBIcon.Size = New System.Drawing.Size(50, 50)
        Me.PBIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBIcon.TabIndex = 8
        Me.PBIcon.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 14)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "图像:"
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.ForeColor = System.Drawing.Color.Blue
        Me.Button6.Location = New System.Drawing.Point(216, 48)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(40, 24)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "浏览"
        '
        'BB2
        '
        Me.BB2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BB2.ForeColor = System.Drawing.Color.Blue
        Me.BB2.Location = New System.Drawing.Point(173, 114)
        Me.BB2.Name = "BB2"
        Me.BB2.Size = New System.Drawing.Size(72, 24)
        Me.BB2.TabIndex = 5
        Me.BB2.Text = "(&C) 取消"
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button8.ForeColor = System.Drawing.Color.Blue
        Me.Button8.Location = New System.Drawing.Point(173, 82)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(72, 24)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "(&Y) 确定"
        '
        'TBIcon2
        '
        Me.TBIcon2.Location = New System.Drawing.Point(56, 47)
        Me.TBIcon2.Name = "TBIcon2"
        Me.TBIcon2.ReadOnly = True
        Me.TBIcon2.Size = New System.Drawing.Size(152, 21)
        Me.TBIcon2.TabIndex = 3
        Me.TBIcon2.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(8, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 14)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "值    :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(8, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 14)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "关键字:"
        '
        'TBIcon1
        '
        Me.TBIcon1.Location = New System.Drawing.Point(56, 20)
        Me.TBIcon1.MaxLength = 30
        Me.TBIcon1.Name = "TBIcon1"
        Me.TBIcon1.Size = New System.Drawing.Size(200, 21)
        Me.TBIcon1.TabIndex = 0
        Me.TBIcon1.Text = ""
        '
        'GBWav
        '
        Me.GBWav.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button13, Me.Label9, Me.Button9, Me.BB3, Me.Button11, Me.TBWav2, Me.Label10, Me.Label11, Me.TBWav1})
        Me.GBWav.Location = New System.Drawing.Point(0, 128)
        Me.GBWav.Name = "GBWav"
        Me.GBWav.Size = New System.Drawing.Size(264, 152)
        Me.GBWav.TabIndex = 3
        Me.GBWav.TabStop = False
        Me.GBWav.Text = "声音(WAV)资源"
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Wingdings 3", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Blue
        Me.Button13.Location = New System.Drawing.Point(95, 101)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(38, 23)
        Me.Button13.TabIndex = 13
        Me.Button13.Text = "u"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(10, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 14)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "播放声音文件:"
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.ForeColor = System.Drawing.Color.Blue
        Me.Button9.Location = New System.Drawing.Point(216, 48)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(40, 24)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = "浏览"
        '
        'BB3
        '
        Me.BB3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BB3.ForeColor = System.Drawing.Color.Blue
        Me.BB3.Location = New System.Drawing.Point(173, 114)
        Me.BB3.Name = "BB3"
        Me.BB3.Size = New System.Drawing.Size(72, 24)
        Me.BB3.TabIndex = 5
        Me.BB3.Text = "(&C) 取消"
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button11.ForeColor = System.Drawing.Color.Blue
        Me.Button11.Location = New System.Drawing.Point(173, 82)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(72, 24)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "(&Y) 确定"
        '
        'TBWav2
        '
        Me.TBWav2.Location = New System.Drawing.Point(56, 47)
        Me.TBWav2.Name = "TBWav2"
        Me.TBWav2.ReadOnly = True
        Me.TBWav2.Size = New System.Drawing.Size(152, 21)
        Me.TBWav2.TabIndex = 3
        Me.TBWav2.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(8, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 14)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "值    :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(8, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 14)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "关键字:"
        '
        'TBWav1
        '
        Me.TBWav1.Location = New System.Drawing.Point(56, 20)
        Me.TBWav1.MaxLength = 30
        Me.TBWav1.Name = "TBWav1"
        Me.TBWav1.Size = New System.Drawing.Size(200, 21)
        Me.TBWav1.TabIndex = 0
        Me.TBWav1.Text = ""
        '
        'GBUDF
        '
        Me.GBUDF.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button12, Me.BB4, Me.Button15, Me.TBUDF2, Me.Label13, Me.Label14, Me.TBUDF1})
        Me.GBUDF.Location = New System.Drawing.Point(0, 312)
        Me.GBUDF.Name = "GBUDF"
        Me.GBUDF.Size = New System.Drawing.Size(264, 112)
        Me.GBUDF.TabIndex = 4
        Me.GBUDF.TabStop = False
        Me.GBUDF.Text = "自定义资源"
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button12.ForeColor = System.Drawing.Color.Blue
        Me.Button12.Location = New System.Drawing.Point(216, 48)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(40, 24)
        Me.Button12.TabIndex = 6
        Me.Button12.Text = "浏览"
        '
        'BB4
        '
        Me.BB4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BB4.ForeColor = System.Drawing.Color.Blue
        Me.BB4.Location = New System.Drawing.Point(152, 80)
        Me.BB4.Name = "BB4"
        Me.BB4.Size = New System.Drawing.Size(72, 24)
        Me.BB4.TabIndex = 5
        Me.BB4.Text = "(&C) 取消"
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button15.ForeColor = System.Drawing.Color.Blue
        Me.Button15.Location = New System.Drawing.Point(48, 80)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(72, 24)
        Me.Button15.TabIndex = 4
        Me.Button15.Text = "(&Y) 确定"
        '
        'TBUDF2
        '
        Me.TBUDF2.Location = New System.Drawing.Point(56, 47)
        Me.TBUDF2.Name = "TBUDF2"
        Me.TBUDF2.ReadOnly = True
        Me.TBUDF2.Size = New System.Drawing.Size(152, 21)
        Me.TBUDF2.TabIndex = 3
        Me.TBUDF2.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(8, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 14)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "值    :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(8, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 14)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "关键字:"
        '
        'TBUDF1
        '
        Me.TBUDF1.Location = New System.Drawing.Point(56, 20)
        Me.TBUDF1.MaxLength = 30
        Me.TBUDF1.Name = "TBUDF1"
        Me.TBUDF1.Size = New System.Drawing.Size(200, 21)
        Me.TBUDF1.TabIndex = 0
        Me.TBUDF1.Text = ""
        '
        'GBHelp
        '
        Me.GBHelp.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GBHelp.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.TextBox1})
        Me.GBHelp.Location = New System.Drawing.Point(288, 320)
        Me.GBHelp.Name = "GBHelp"
        Me.GBHelp.Size = New System.Drawing.Size(264, 216)
        Me.GBHelp.TabIndex = 5
        Me.GBHelp.TabStop = False
        Me.GBHelp.Text = "帮助..."
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.ForeColor = System.Drawing.Color.Blue
        Me.Button2.Location = New System.Drawing.Point(96, 184)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 24)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "(&Y) 确定"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(16, 24)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(232, 144)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = ""
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(586, 543)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GBHelp, Me.GBUDF, Me.GBWav, Me.GBIcon, Me.GBImg, Me.GBStr})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "添加/编辑"
        Me.GBStr.ResumeLayout(False)
        Me.GBImg.ResumeLayout(False)
        Me.GBIcon.ResumeLayout(False)
        Me.GBWav.ResumeLayout(False)
        Me.GBUDF.ResumeLayout(False)
        Me.GBHelp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
