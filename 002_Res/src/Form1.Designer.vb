Partial Class Form1
    Inherits System.Windows.Forms.Form

    '窗体重写 dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TP1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents LVStr As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TP2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents LVImg As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TP3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents LVIcon As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TP4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents LVWAV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TP5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents LVUDF As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TP1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.LVStr = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.TP2 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.LVImg = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.TP3 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.LVIcon = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.TP4 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.LVWAV = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.TP5 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.LVUDF = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.TabControl1.SuspendLayout()
        Me.TP1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TP2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TP3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TP4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TP5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem12, Me.MenuItem18})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11})
        Me.MenuItem1.Text = "文件(&F)"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "新建文件"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Enabled = False
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "打开Resources文件"
        '
        'MenuItem6
        '
        Me.MenuItem6.Enabled = False
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "打开ResX文件"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "-"
        '
        'MenuItem8
        '
        Me.MenuItem8.Enabled = False
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "保存Resources文件"
        '
        'MenuItem9
        '
        Me.MenuItem9.Enabled = False
        Me.MenuItem9.Index = 6
        Me.MenuItem9.Text = "保存ResX文件"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 7
        Me.MenuItem10.Text = "-"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 8
        Me.MenuItem11.Text = "退出"
        '
        'MenuItem12
        '
        Me.MenuItem12.Enabled = False
        Me.MenuItem12.Index = 1
        Me.MenuItem12.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem13, Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.MenuItem17})
        Me.MenuItem12.Text = "添加(&A)"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 0
        Me.MenuItem13.Text = "添加字符串"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "添加图像"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 2
        Me.MenuItem15.Text = "添加图标"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 3
        Me.MenuItem16.Text = "添加声音"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 4
        Me.MenuItem17.Text = "添加自定义数据"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 2
        Me.MenuItem18.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem19, Me.MenuItem20, Me.MenuItem21})
        Me.MenuItem18.Text = "帮助"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 0
        Me.MenuItem19.Text = "帮助..."
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 1
        Me.MenuItem20.Text = "-"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 2
        Me.MenuItem21.Text = "关于..."
        '
        'TabControl1
        '
        Me.TabControl1.CausesValidation = False
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TP1, Me.TP2, Me.TP3, Me.TP4, Me.TP5})
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TabControl1.Enabled = False
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(480, 337)
        Me.TabControl1.TabIndex = 0
        '
        'TP1
        '
        Me.TP1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox3})
        Me.TP1.Location = New System.Drawing.Point(4, 21)
        Me.TP1.Name = "TP1"
        Me.TP1.Size = New System.Drawing.Size(472, 312)
        Me.TP1.TabIndex = 3
        Me.TP1.Text = "字符串"
        Me.TP1.ToolTipText = "显示添加到资源中的字符串"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Button1, Me.Button3, Me.LVStr})
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(456, 296)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "字符串资源"
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(183, 254)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 24)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "(&E)编辑..."
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(297, 254)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 24)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "(&D) 删除..."
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Location = New System.Drawing.Point(69, 254)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(72, 24)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "(&A) 添加..."
        '
        'LVStr
        '
        Me.LVStr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LVStr.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LVStr.ForeColor = System.Drawing.Color.Blue
        Me.LVStr.FullRowSelect = True
        Me.LVStr.GridLines = True
        Me.LVStr.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVStr.HideSelection = False
        Me.LVStr.LabelWrap = False
        Me.LVStr.Location = New System.Drawing.Point(24, 24)
        Me.LVStr.MultiSelect = False
        Me.LVStr.Name = "LVStr"
        Me.LVStr.Size = New System.Drawing.Size(408, 216)
        Me.LVStr.TabIndex = 6
        Me.LVStr.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "关键字"
        Me.ColumnHeader3.Width = 130
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "值"
        Me.ColumnHeader4.Width = 240
        '
        'TP2
        '
        Me.TP2.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1})
        Me.TP2.ForeColor = System.Drawing.Color.Blue
        Me.TP2.Location = New System.Drawing.Point(4, 21)
        Me.TP2.Name = "TP2"
        Me.TP2.Size = New System.Drawing.Size(472, 312)
        Me.TP2.TabIndex = 1
        Me.TP2.Text = "图像文件"
        Me.TP2.ToolTipText = "显示添加到资源中的图像文件"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.PictureBox1, Me.Button4, Me.Button5, Me.Button6, Me.LVImg})
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 296)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "图像资源"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(184, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 14)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "浏览图像:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(248, 168)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 120)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Location = New System.Drawing.Point(32, 218)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 24)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "(&E)编辑..."
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button5.Location = New System.Drawing.Point(32, 260)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(72, 24)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "(&D) 删除..."
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Location = New System.Drawing.Point(32, 176)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(72, 24)
        Me.Button6.TabIndex = 1
        Me.Button6.Text = "(&A) 添加..."
        '
        'LVImg
        '
        Me.LVImg.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LVImg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LVImg.ForeColor = System.Drawing.Color.Blue
        Me.LVImg.FullRowSelect = True
        Me.LVImg.GridLines = True
        Me.LVImg.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVImg.HideSelection = False
        Me.LVImg.LabelEdit = True
        Me.LVImg.LabelWrap = False
        Me.LVImg.Location = New System.Drawing.Point(16, 16)
        Me.LVImg.MultiSelect = False
        Me.LVImg.Name = "LVImg"
        Me.LVImg.Size = New System.Drawing.Size(432, 144)
        Me.LVImg.TabIndex = 6
        Me.LVImg.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "关键字"
        Me.ColumnHeader1.Width = 130
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "值"
        Me.ColumnHeader2.Width = 230
        '
        'TP3
        '
        Me.TP3.CausesValidation = False
        Me.TP3.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2})
        Me.TP3.ForeColor = System.Drawing.Color.Blue
        Me.TP3.Location = New System.Drawing.Point(4, 21)
        Me.TP3.Name = "TP3"
        Me.TP3.Size = New System.Drawing.Size(472, 312)
        Me.TP3.TabIndex = 2
        Me.TP3.Text = "图标"
        Me.TP3.ToolTipText = "显示添加到资源中的图标文件"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.PictureBox2, Me.Button7, Me.Button8, Me.Button9, Me.LVIcon})
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(456, 296)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "图标资源"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(232, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 14)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "浏览图像:"
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(296, 208)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Location = New System.Drawing.Point(32, 218)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(72, 24)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "(&E)编辑..."
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button8.Location = New System.Drawing.Point(32, 260)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(72, 24)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "(&D) 删除..."
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.Location = New System.Drawing.Point(32, 176)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(72, 24)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "(&A) 添加..."
        '
        'LVIcon
        '
        Me.LVIcon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LVIcon.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LVIcon.ForeColor = System.Drawing.Color.Blue
        Me.LVIcon.FullRowSelect = True
        Me.LVIcon.GridLines = True
        Me.LVIcon.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVIcon.HideSelection = False
        Me.LVIcon.LabelWrap = False
        Me.LVIcon.Location = New System.Drawing.Point(16, 16)
        Me.LVIcon.MultiSelect = False
        Me.LVIcon.Name = "LVIcon"
        Me.LVIcon.Size = New System.Drawing.Size(432, 144)
        Me.LVIcon.TabIndex = 6
        Me.LVIcon.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "关键字"
        Me.ColumnHeader5.Width = 130
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "值"
        Me.ColumnHeader6.Width = 230
        '
        'TP4
        '
        Me.TP4.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox4})
        Me.TP4.ForeColor = System.Drawing.Color.Blue
        Me.TP4.Location = New System.Drawing.Point(4, 21)
        Me.TP4.Name = "TP4"
        Me.TP4.Size = New System.Drawing.Size(472, 312)
        Me.TP4.TabIndex = 4
        Me.TP4.Text = "声音(WAV)"
        Me.TP4.ToolTipText = "显示添加到资源中的声音文件"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button13, Me.Label3, Me.Button10, Me.Button11, Me.Button12, Me.LVWAV})
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(456, 296)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "图像资源"
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Wingdings 3", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button13.Location = New System.Drawing.Point(276, 219)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(38, 23)
        Me.Button13.TabIndex = 11
        Me.Button13.Text = "u"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(185, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 14)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "播放声音文件:"
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button10.Location = New System.Drawing.Point(32, 218)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(72, 24)
        Me.Button10.TabIndex = 8
        Me.Button10.Text = "(&E)编辑..."
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button11.Location = New System.Drawing.Point(32, 260)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(72, 24)
        Me.Button11.TabIndex = 7
        Me.Button11.Text = "(&D) 删除..."
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button12.Location = New System.Drawing.Point(32, 176)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(72, 24)
        Me.Button12.TabIndex = 1
        Me.Button12.Text = "(&A) 添加..."
        '
        'LVWAV
        '
        Me.LVWAV.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LVWAV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LVWAV.ForeColor = System.Drawing.Color.Blue
        Me.LVWAV.FullRowSelect = True
        Me.LVWAV.GridLines = True
        Me.LVWAV.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVWAV.HideSelection = False
        Me.LVWAV.LabelWrap = False
        Me.LVWAV.Location = New System.Drawing.Point(16, 16)
        Me.LVWAV.MultiSelect = False
        Me.LVWAV.Name = "LVWAV"
        Me.LVWAV.Size = New System.Drawing.Size(432, 144)
        Me.LVWAV.TabIndex = 6
        Me.LVWAV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "关键字"
        Me.ColumnHeader7.Width = 130
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "值"
        Me.ColumnHeader8.Width = 230
        '
        'TP5
        '
        Me.TP5.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox5})
        Me.TP5.ForeColor = System.Drawing.Color.Blue
        Me.TP5.Location = New System.Drawing.Point(4, 21)
        Me.TP5.Name = "TP5"
        Me.TP5.Size = New System.Drawing.Size(472, 312)
        Me.TP5.TabIndex = 5
        Me.TP5.Text = "自定义数据"
        Me.TP5.ToolTipText = "显示添加到资源中的自定义数据文件"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button15, Me.Button16, Me.Button17, Me.LVUDF})
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(456, 296)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "图像资源"
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button15.Location = New System.Drawing.Point(190, 254)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(72, 24)
        Me.Button15.TabIndex = 8
        Me.Button15.Text = "(&E)编辑..."
        '
        'Button16
        '
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button16.Location = New System.Drawing.Point(342, 254)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(72, 24)
        Me.Button16.TabIndex = 7
        Me.Button16.Text = "(&D) 删除..."
        '
        'Button17
        '
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button17.Location = New System.Drawing.Point(38, 254)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(72, 24)
        Me.Button17.TabIndex = 1
        Me.Button17.Text = "(&A) 添加..."
        '
        'LVUDF
        '
        Me.LVUDF.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LVUDF.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10})
        Me.LVUDF.ForeColor = System.Drawing.Color.Blue
        Me.LVUDF.FullRowSelect = True
        Me.LVUDF.GridLines = True
        Me.LVUDF.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVUDF.HideSelection = False
        Me.LVUDF.LabelWrap = False
        Me.LVUDF.Location = New System.Drawing.Point(16, 16)
        Me.LVUDF.MultiSelect = False
        Me.LVUDF.Name = "LVUDF"
        Me.LVUDF.Size = New System.Drawing.Size(432, 224)
        Me.LVUDF.TabIndex = 6
        Me.LVUDF.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "关键字"
        Me.ColumnHeader9.Width = 130
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "值"
        Me.ColumnHeader10.Width = 230
        '
        'SFD
        '
        Me.SFD.DefaultExt = "resources"
        Me.SFD.FileName = "doc1"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(480, 337)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "资源文件生成器"
        Me.TabControl1.ResumeLayout(False)
        Me.TP1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TP2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TP3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TP4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TP5.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
