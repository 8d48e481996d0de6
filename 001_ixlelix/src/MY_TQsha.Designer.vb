<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MY_TQsha
#Region "Windows 窗体设计器生成的代码 "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents MY_ZHJA As System.Windows.Forms.ComboBox
    Public WithEvents MY_NATO As System.Windows.Forms.ComboBox
    Public WithEvents MY_XATO As System.Windows.Forms.TextBox
    Public WithEvents MY_XYTO As System.Windows.Forms.TextBox
    Public WithEvents MY_LECH As System.Windows.Forms.ComboBox
    Public WithEvents MY_TAYN As System.Windows.Forms.TextBox
    Public WithEvents CoBKIM As System.Windows.Forms.ComboBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Frame10 As System.Windows.Forms.GroupBox
    Public WithEvents Frame11 As System.Windows.Forms.GroupBox
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents Frame13 As System.Windows.Forms.GroupBox
    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MY_TQsha))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command4 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.MY_ZHJA = New System.Windows.Forms.ComboBox()
        Me.MY_NATO = New System.Windows.Forms.ComboBox()
        Me.MY_XATO = New System.Windows.Forms.TextBox()
        Me.MY_XYTO = New System.Windows.Forms.TextBox()
        Me.MY_LECH = New System.Windows.Forms.ComboBox()
        Me.MY_TAYN = New System.Windows.Forms.TextBox()
        Me.CoBKIM = New System.Windows.Forms.ComboBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.MY_LYSH = New ixlelix.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
        Me.Frame9 = New System.Windows.Forms.GroupBox()
        Me.MY_TAOW = New ixlelix.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
        Me.Frame10 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Frame11 = New System.Windows.Forms.GroupBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Frame12 = New System.Windows.Forms.GroupBox()
        Me.Frame13 = New System.Windows.Forms.GroupBox()
        Me.TreeView2 = New System.Windows.Forms.TreeView()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MYNENUSTIP = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.删除题目 = New System.Windows.Forms.ToolStripMenuItem()
        Me.新增题目 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame13.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MYNENUSTIP.SuspendLayout()
        Me.SuspendLayout()
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.Enabled = False
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(230, 13)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(105, 41)
        Me.Command4.TabIndex = 11
        Me.Command4.Text = "(&T) 生成答案(WORD)文本 "
        Me.Command4.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(556, 13)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(89, 41)
        Me.Command3.TabIndex = 10
        Me.Command3.Text = "(&E) 关闭"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Enabled = False
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(445, 13)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(105, 41)
        Me.Command2.TabIndex = 9
        Me.Command2.Text = "(&D) 删除试卷"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(16, 504)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(193, 25)
        Me.ProgressBar1.TabIndex = 8
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(125, 13)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(105, 41)
        Me.Command1.TabIndex = 7
        Me.Command1.Text = "(&W) 生成试卷(WORD)文本 "
        Me.Command1.UseVisualStyleBackColor = False
        '
        'MY_ZHJA
        '
        Me.MY_ZHJA.BackColor = System.Drawing.SystemColors.Window
        Me.MY_ZHJA.Cursor = System.Windows.Forms.Cursors.Default
        Me.MY_ZHJA.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MY_ZHJA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MY_ZHJA.Location = New System.Drawing.Point(12, 12)
        Me.MY_ZHJA.Name = "MY_ZHJA"
        Me.MY_ZHJA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_ZHJA.Size = New System.Drawing.Size(176, 22)
        Me.MY_ZHJA.TabIndex = 6
        '
        'MY_NATO
        '
        Me.MY_NATO.BackColor = System.Drawing.SystemColors.Window
        Me.MY_NATO.Cursor = System.Windows.Forms.Cursors.Default
        Me.MY_NATO.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MY_NATO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MY_NATO.Location = New System.Drawing.Point(3, 10)
        Me.MY_NATO.Name = "MY_NATO"
        Me.MY_NATO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_NATO.Size = New System.Drawing.Size(65, 22)
        Me.MY_NATO.TabIndex = 5
        '
        'MY_XATO
        '
        Me.MY_XATO.AcceptsReturn = True
        Me.MY_XATO.BackColor = System.Drawing.SystemColors.Window
        Me.MY_XATO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MY_XATO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MY_XATO.Location = New System.Drawing.Point(3, 14)
        Me.MY_XATO.MaxLength = 0
        Me.MY_XATO.Name = "MY_XATO"
        Me.MY_XATO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_XATO.Size = New System.Drawing.Size(40, 21)
        Me.MY_XATO.TabIndex = 4
        '
        'MY_XYTO
        '
        Me.MY_XYTO.AcceptsReturn = True
        Me.MY_XYTO.BackColor = System.Drawing.SystemColors.Window
        Me.MY_XYTO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MY_XYTO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MY_XYTO.Location = New System.Drawing.Point(3, 16)
        Me.MY_XYTO.MaxLength = 0
        Me.MY_XYTO.Name = "MY_XYTO"
        Me.MY_XYTO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_XYTO.Size = New System.Drawing.Size(35, 21)
        Me.MY_XYTO.TabIndex = 3
        '
        'MY_LECH
        '
        Me.MY_LECH.BackColor = System.Drawing.SystemColors.Window
        Me.MY_LECH.Cursor = System.Windows.Forms.Cursors.Default
        Me.MY_LECH.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MY_LECH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MY_LECH.Location = New System.Drawing.Point(3, 14)
        Me.MY_LECH.Name = "MY_LECH"
        Me.MY_LECH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_LECH.Size = New System.Drawing.Size(117, 22)
        Me.MY_LECH.TabIndex = 2
        '
        'MY_TAYN
        '
        Me.MY_TAYN.AcceptsReturn = True
        Me.MY_TAYN.BackColor = System.Drawing.SystemColors.Window
        Me.MY_TAYN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MY_TAYN.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MY_TAYN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MY_TAYN.Location = New System.Drawing.Point(3, 10)
        Me.MY_TAYN.MaxLength = 0
        Me.MY_TAYN.Name = "MY_TAYN"
        Me.MY_TAYN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_TAYN.Size = New System.Drawing.Size(151, 23)
        Me.MY_TAYN.TabIndex = 1
        Me.MY_TAYN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CoBKIM
        '
        Me.CoBKIM.BackColor = System.Drawing.SystemColors.Window
        Me.CoBKIM.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoBKIM.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CoBKIM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CoBKIM.Location = New System.Drawing.Point(7, 16)
        Me.CoBKIM.Name = "CoBKIM"
        Me.CoBKIM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoBKIM.Size = New System.Drawing.Size(114, 22)
        Me.CoBKIM.TabIndex = 0
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.CoBKIM)
        Me.Frame1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame1.Location = New System.Drawing.Point(9, 24)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(127, 49)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "选择年级"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.MY_LECH)
        Me.Frame2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame2.Location = New System.Drawing.Point(142, 24)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(131, 49)
        Me.Frame2.TabIndex = 13
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "题目类型"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.MY_ZHJA)
        Me.Frame3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame3.Location = New System.Drawing.Point(279, 27)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(191, 46)
        Me.Frame3.TabIndex = 14
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "章节"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.MY_TAYN)
        Me.Frame4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame4.Location = New System.Drawing.Point(476, 27)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(157, 46)
        Me.Frame4.TabIndex = 15
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "单元"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.MY_NATO)
        Me.Frame5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame5.Location = New System.Drawing.Point(636, 27)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(81, 46)
        Me.Frame5.TabIndex = 16
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "难度"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.MY_XYTO)
        Me.Frame6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame6.Location = New System.Drawing.Point(719, 24)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(48, 49)
        Me.Frame6.TabIndex = 17
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "信度"
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.MY_XATO)
        Me.Frame7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame7.Location = New System.Drawing.Point(769, 27)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(46, 46)
        Me.Frame7.TabIndex = 18
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "效度"
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.MY_LYSH)
        Me.Frame8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame8.Location = New System.Drawing.Point(263, 93)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(411, 241)
        Me.Frame8.TabIndex = 19
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "题目正文区"
        '
        'MY_LYSH
        '
        Me.MY_LYSH.Location = New System.Drawing.Point(11, 16)
        Me.MY_LYSH.Name = "MY_LYSH"
        Me.MY_LYSH.Size = New System.Drawing.Size(387, 213)
        Me.MY_LYSH.TabIndex = 0
        Me.MY_LYSH.Text = ""
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.MY_TAOW)
        Me.Frame9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame9.Location = New System.Drawing.Point(263, 340)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(407, 141)
        Me.Frame9.TabIndex = 20
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "答案区"
        '
        'MY_TAOW
        '
        Me.MY_TAOW.Location = New System.Drawing.Point(11, 17)
        Me.MY_TAOW.Name = "MY_TAOW"
        Me.MY_TAOW.Size = New System.Drawing.Size(387, 119)
        Me.MY_TAOW.TabIndex = 0
        Me.MY_TAOW.Text = ""
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.Button1)
        Me.Frame10.Controls.Add(Me.Command4)
        Me.Frame10.Controls.Add(Me.Command1)
        Me.Frame10.Controls.Add(Me.Check1)
        Me.Frame10.Controls.Add(Me.Command2)
        Me.Frame10.Controls.Add(Me.Command3)
        Me.Frame10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame10.Location = New System.Drawing.Point(224, 483)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(656, 65)
        Me.Frame10.TabIndex = 21
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "操作区"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Enabled = False
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(341, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(105, 41)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "(&P) 显示打印试卷 "
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Check1.Location = New System.Drawing.Point(16, 24)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(138, 25)
        Me.Check1.TabIndex = 27
        Me.Check1.Text = "显示同类型题库"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me.TreeView1)
        Me.Frame11.ForeColor = System.Drawing.Color.Red
        Me.Frame11.Location = New System.Drawing.Point(8, 80)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(249, 401)
        Me.Frame11.TabIndex = 22
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "试卷索引区"
        '
        'TreeView1
        '
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(8, 17)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 1
        Me.TreeView1.Size = New System.Drawing.Size(223, 383)
        Me.TreeView1.TabIndex = 0
        '
        'Frame12
        '
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame12.Location = New System.Drawing.Point(8, 488)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame12.Size = New System.Drawing.Size(209, 57)
        Me.Frame12.TabIndex = 23
        Me.Frame12.TabStop = False
        Me.Frame12.Text = "进度条"
        '
        'Frame13
        '
        Me.Frame13.BackColor = System.Drawing.SystemColors.Control
        Me.Frame13.Controls.Add(Me.TreeView2)
        Me.Frame13.ForeColor = System.Drawing.Color.Red
        Me.Frame13.Location = New System.Drawing.Point(676, 89)
        Me.Frame13.Name = "Frame13"
        Me.Frame13.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame13.Size = New System.Drawing.Size(274, 401)
        Me.Frame13.TabIndex = 24
        Me.Frame13.TabStop = False
        Me.Frame13.Text = "试题检索区"
        '
        'TreeView2
        '
        Me.TreeView2.CheckBoxes = True
        Me.TreeView2.ImageIndex = 0
        Me.TreeView2.ImageList = Me.ImageList1
        Me.TreeView2.Location = New System.Drawing.Point(3, 16)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.SelectedImageIndex = 1
        Me.TreeView2.Size = New System.Drawing.Size(257, 378)
        Me.TreeView2.TabIndex = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox1.Location = New System.Drawing.Point(7, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(114, 22)
        Me.ComboBox1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(821, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(127, 49)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "选择试题范围"
        '
        'MYNENUSTIP
        '
        Me.MYNENUSTIP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.删除题目, Me.新增题目})
        Me.MYNENUSTIP.Name = "MYNENUSTIP"
        Me.MYNENUSTIP.Size = New System.Drawing.Size(153, 70)
        Me.MYNENUSTIP.Text = "增加新题"
        '
        '删除题目
        '
        Me.删除题目.Name = "删除题目"
        Me.删除题目.Size = New System.Drawing.Size(152, 22)
        Me.删除题目.Text = "删除题目"
        '
        '新增题目
        '
        Me.新增题目.Name = "新增题目"
        Me.新增题目.Size = New System.Drawing.Size(152, 22)
        Me.新增题目.Text = "新增题目"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "BOOK01A.ICO")
        Me.ImageList1.Images.SetKeyName(1, "BOOK01B.ICO")
        '
        'MY_TQsha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(962, 552)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.Frame10)
        Me.Controls.Add(Me.Frame11)
        Me.Controls.Add(Me.Frame12)
        Me.Controls.Add(Me.Frame13)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "MY_TQsha"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "查询（生成）试卷"
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        Me.Frame10.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.Frame13.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.MYNENUSTIP.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MY_LYSH As ixlelix.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView
    Friend WithEvents MY_TAOW As ixlelix.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MYNENUSTIP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除题目 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新增题目 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
#End Region
End Class
