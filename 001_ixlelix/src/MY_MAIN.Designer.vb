<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MY_MAIN
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form 重写 Dispose，以清理组件列表。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents MY_ADDNEJ As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents my_fhq1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MY_ADDTS As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents my_fhq5 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MY_ADDKIM As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MY_ADDKIMJX As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents my_fhq2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MY_ADDTQ As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents my_fhq3 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MY_ADDJX As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents my_fhq4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MY_ADDUSEM As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MY_ADDDATA As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MY_SIQJ_E As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents my_fhq7 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MY_SIQJ_L As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MY_SIQJ As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MY_JALIXT_B As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents my_fhq8 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MY_JALIXT_A As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MY_JALIXT As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MY_HTLP_1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents my_fhq9 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MY_ABOUT As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MY_DO_SAVE As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents my_fhq10 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MY_TQTFMENU As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MY_HTLP As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	Public CommonDialog1Font As System.Windows.Forms.FontDialog
	Public CommonDialog1Color As System.Windows.Forms.ColorDialog
	Public CommonDialog1Print As System.Windows.Forms.PrintDialog
	Public WithEvents TOOB1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TOOB2 As System.Windows.Forms.ToolStripButton
	Public WithEvents TOOB3 As System.Windows.Forms.ToolStripButton
	Public WithEvents TOOB4 As System.Windows.Forms.ToolStripButton
	Public WithEvents TOOB5 As System.Windows.Forms.ToolStripButton
	Public WithEvents TOOB6 As System.Windows.Forms.ToolStripButton
	Public WithEvents TOOB7 As System.Windows.Forms.ToolStripButton
	Public WithEvents TOOB8 As System.Windows.Forms.ToolStripButton
	Public WithEvents TOOB9 As System.Windows.Forms.ToolStripButton
	Public WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
	Public WithEvents ImageList1 As System.Windows.Forms.ImageList
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'注意: 以下过程是 Windows Form 设计器所必需的
	'可以使用 Windows Form 设计器修改它。  不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MY_MAIN))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.MY_ADDDATA = New System.Windows.Forms.ToolStripMenuItem()
        Me.MY_ADDNEJ = New System.Windows.Forms.ToolStripMenuItem()
        Me.my_fhq1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MY_ADDTS = New System.Windows.Forms.ToolStripMenuItem()
        Me.my_fhq5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MY_ADDKIM = New System.Windows.Forms.ToolStripMenuItem()
        Me.MY_ADDKIMJX = New System.Windows.Forms.ToolStripMenuItem()
        Me.my_fhq2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MY_ADDTQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.my_fhq3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MY_ADDJX = New System.Windows.Forms.ToolStripMenuItem()
        Me.my_fhq4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MY_ADDUSEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.录入考别ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MY_SIQJ = New System.Windows.Forms.ToolStripMenuItem()
        Me.MY_SIQJ_E = New System.Windows.Forms.ToolStripMenuItem()
        Me.my_fhq7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MY_SIQJ_L = New System.Windows.Forms.ToolStripMenuItem()
        Me.MY_JALIXT = New System.Windows.Forms.ToolStripMenuItem()
        Me.MY_JALIXT_B = New System.Windows.Forms.ToolStripMenuItem()
        Me.my_fhq8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MY_JALIXT_A = New System.Windows.Forms.ToolStripMenuItem()
        Me.MY_HTLP = New System.Windows.Forms.ToolStripMenuItem()
        Me.MY_HTLP_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.my_fhq9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MY_ABOUT = New System.Windows.Forms.ToolStripMenuItem()
        Me.MY_DO_SAVE = New System.Windows.Forms.ToolStripMenuItem()
        Me.my_fhq10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MY_TQTFMENU = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog()
        Me.CommonDialog1Font = New System.Windows.Forms.FontDialog()
        Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog()
        Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog()
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TOOB1 = New System.Windows.Forms.ToolStripButton()
        Me.TOOB2 = New System.Windows.Forms.ToolStripButton()
        Me.TOOB3 = New System.Windows.Forms.ToolStripButton()
        Me.TOOB4 = New System.Windows.Forms.ToolStripButton()
        Me.TOOB5 = New System.Windows.Forms.ToolStripButton()
        Me.TOOB6 = New System.Windows.Forms.ToolStripButton()
        Me.TOOB7 = New System.Windows.Forms.ToolStripButton()
        Me.TOOB8 = New System.Windows.Forms.ToolStripButton()
        Me.TOOB9 = New System.Windows.Forms.ToolStripButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MainMenu1.SuspendLayout()
        Me.Toolbar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("黑体", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(338, 481)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(238, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "软件设计：  王明 "
        Me.ToolTip1.SetToolTip(Me.Label2, "示例开发工作室")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(703, 623)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(175, 22)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "@copy 2008-2013"
        Me.ToolTip1.SetToolTip(Me.Label7, "示例开发工作室")
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MY_ADDDATA, Me.MY_SIQJ, Me.MY_JALIXT, Me.MY_HTLP})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(971, 24)
        Me.MainMenu1.TabIndex = 7
        '
        'MY_ADDDATA
        '
        Me.MY_ADDDATA.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MY_ADDNEJ, Me.my_fhq1, Me.MY_ADDTS, Me.my_fhq5, Me.MY_ADDKIM, Me.MY_ADDKIMJX, Me.my_fhq2, Me.MY_ADDTQ, Me.my_fhq3, Me.MY_ADDJX, Me.my_fhq4, Me.MY_ADDUSEM, Me.ToolStripMenuItem1, Me.录入考别ToolStripMenuItem})
        Me.MY_ADDDATA.Name = "MY_ADDDATA"
        Me.MY_ADDDATA.Size = New System.Drawing.Size(67, 20)
        Me.MY_ADDDATA.Text = "输入数据"
        '
        'MY_ADDNEJ
        '
        Me.MY_ADDNEJ.Name = "MY_ADDNEJ"
        Me.MY_ADDNEJ.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MY_ADDNEJ.Size = New System.Drawing.Size(162, 22)
        Me.MY_ADDNEJ.Text = "录入年级"
        '
        'my_fhq1
        '
        Me.my_fhq1.Name = "my_fhq1"
        Me.my_fhq1.Size = New System.Drawing.Size(159, 6)
        '
        'MY_ADDTS
        '
        Me.MY_ADDTS.Name = "MY_ADDTS"
        Me.MY_ADDTS.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.MY_ADDTS.Size = New System.Drawing.Size(162, 22)
        Me.MY_ADDTS.Text = "录入题型"
        '
        'my_fhq5
        '
        Me.my_fhq5.Name = "my_fhq5"
        Me.my_fhq5.Size = New System.Drawing.Size(159, 6)
        '
        'MY_ADDKIM
        '
        Me.MY_ADDKIM.Name = "MY_ADDKIM"
        Me.MY_ADDKIM.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.MY_ADDKIM.Size = New System.Drawing.Size(162, 22)
        Me.MY_ADDKIM.Text = "录入章节"
        '
        'MY_ADDKIMJX
        '
        Me.MY_ADDKIMJX.Name = "MY_ADDKIMJX"
        Me.MY_ADDKIMJX.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.MY_ADDKIMJX.Size = New System.Drawing.Size(162, 22)
        Me.MY_ADDKIMJX.Text = "录入单元"
        '
        'my_fhq2
        '
        Me.my_fhq2.Name = "my_fhq2"
        Me.my_fhq2.Size = New System.Drawing.Size(159, 6)
        '
        'MY_ADDTQ
        '
        Me.MY_ADDTQ.Name = "MY_ADDTQ"
        Me.MY_ADDTQ.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.MY_ADDTQ.Size = New System.Drawing.Size(162, 22)
        Me.MY_ADDTQ.Text = "录入题库"
        '
        'my_fhq3
        '
        Me.my_fhq3.Name = "my_fhq3"
        Me.my_fhq3.Size = New System.Drawing.Size(159, 6)
        '
        'MY_ADDJX
        '
        Me.MY_ADDJX.Name = "MY_ADDJX"
        Me.MY_ADDJX.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MY_ADDJX.Size = New System.Drawing.Size(162, 22)
        Me.MY_ADDJX.Text = "录入教案"
        '
        'my_fhq4
        '
        Me.my_fhq4.Name = "my_fhq4"
        Me.my_fhq4.Size = New System.Drawing.Size(159, 6)
        '
        'MY_ADDUSEM
        '
        Me.MY_ADDUSEM.Name = "MY_ADDUSEM"
        Me.MY_ADDUSEM.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MY_ADDUSEM.Size = New System.Drawing.Size(162, 22)
        Me.MY_ADDUSEM.Text = "录入用户"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(159, 6)
        '
        '录入考别ToolStripMenuItem
        '
        Me.录入考别ToolStripMenuItem.Name = "录入考别ToolStripMenuItem"
        Me.录入考别ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.录入考别ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.录入考别ToolStripMenuItem.Text = "录入考别"
        '
        'MY_SIQJ
        '
        Me.MY_SIQJ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MY_SIQJ_E, Me.my_fhq7, Me.MY_SIQJ_L})
        Me.MY_SIQJ.Name = "MY_SIQJ"
        Me.MY_SIQJ.Size = New System.Drawing.Size(67, 20)
        Me.MY_SIQJ.Text = "试卷管理"
        '
        'MY_SIQJ_E
        '
        Me.MY_SIQJ_E.Name = "MY_SIQJ_E"
        Me.MY_SIQJ_E.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.MY_SIQJ_E.Size = New System.Drawing.Size(183, 22)
        Me.MY_SIQJ_E.Text = "人工组卷"
        '
        'my_fhq7
        '
        Me.my_fhq7.Name = "my_fhq7"
        Me.my_fhq7.Size = New System.Drawing.Size(180, 6)
        '
        'MY_SIQJ_L
        '
        Me.MY_SIQJ_L.Name = "MY_SIQJ_L"
        Me.MY_SIQJ_L.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.MY_SIQJ_L.Size = New System.Drawing.Size(183, 22)
        Me.MY_SIQJ_L.Text = "查询打印试卷"
        '
        'MY_JALIXT
        '
        Me.MY_JALIXT.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MY_JALIXT_B, Me.my_fhq8, Me.MY_JALIXT_A})
        Me.MY_JALIXT.Name = "MY_JALIXT"
        Me.MY_JALIXT.Size = New System.Drawing.Size(67, 20)
        Me.MY_JALIXT.Text = "教学练习"
        '
        'MY_JALIXT_B
        '
        Me.MY_JALIXT_B.Name = "MY_JALIXT_B"
        Me.MY_JALIXT_B.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.MY_JALIXT_B.Size = New System.Drawing.Size(160, 22)
        Me.MY_JALIXT_B.Text = "教学演示"
        '
        'my_fhq8
        '
        Me.my_fhq8.Name = "my_fhq8"
        Me.my_fhq8.Size = New System.Drawing.Size(157, 6)
        '
        'MY_JALIXT_A
        '
        Me.MY_JALIXT_A.Name = "MY_JALIXT_A"
        Me.MY_JALIXT_A.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.MY_JALIXT_A.Size = New System.Drawing.Size(160, 22)
        Me.MY_JALIXT_A.Text = "习题演示"
        '
        'MY_HTLP
        '
        Me.MY_HTLP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MY_HTLP_1, Me.my_fhq9, Me.MY_ABOUT, Me.MY_DO_SAVE, Me.my_fhq10, Me.MY_TQTFMENU})
        Me.MY_HTLP.Name = "MY_HTLP"
        Me.MY_HTLP.Size = New System.Drawing.Size(43, 20)
        Me.MY_HTLP.Text = "帮助"
        '
        'MY_HTLP_1
        '
        Me.MY_HTLP_1.Name = "MY_HTLP_1"
        Me.MY_HTLP_1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MY_HTLP_1.Size = New System.Drawing.Size(233, 22)
        Me.MY_HTLP_1.Text = "系统帮助"
        '
        'my_fhq9
        '
        Me.my_fhq9.Name = "my_fhq9"
        Me.my_fhq9.Size = New System.Drawing.Size(230, 6)
        '
        'MY_ABOUT
        '
        Me.MY_ABOUT.Name = "MY_ABOUT"
        Me.MY_ABOUT.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.MY_ABOUT.Size = New System.Drawing.Size(233, 22)
        Me.MY_ABOUT.Text = "关于系统"
        '
        'MY_DO_SAVE
        '
        Me.MY_DO_SAVE.Name = "MY_DO_SAVE"
        Me.MY_DO_SAVE.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.MY_DO_SAVE.Size = New System.Drawing.Size(233, 22)
        Me.MY_DO_SAVE.Text = "用户注册"
        '
        'my_fhq10
        '
        Me.my_fhq10.Name = "my_fhq10"
        Me.my_fhq10.Size = New System.Drawing.Size(230, 6)
        '
        'MY_TQTFMENU
        '
        Me.MY_TQTFMENU.Name = "MY_TQTFMENU"
        Me.MY_TQTFMENU.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.MY_TQTFMENU.Size = New System.Drawing.Size(233, 22)
        Me.MY_TQTFMENU.Text = "习题调换年级章节单元"
        '
        'Toolbar1
        '
        Me.Toolbar1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Toolbar1.Dock = System.Windows.Forms.DockStyle.None
        Me.Toolbar1.ImageList = Me.ImageList1
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TOOB1, Me.TOOB2, Me.TOOB3, Me.TOOB4, Me.TOOB5, Me.TOOB6, Me.TOOB7, Me.TOOB8, Me.TOOB9})
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(370, 42)
        Me.Toolbar1.TabIndex = 2
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        '
        'TOOB1
        '
        Me.TOOB1.AutoSize = False
        Me.TOOB1.ImageIndex = 5
        Me.TOOB1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOOB1.Name = "TOOB1"
        Me.TOOB1.Size = New System.Drawing.Size(40, 39)
        Me.TOOB1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TOOB1.ToolTipText = "输入年级"
        '
        'TOOB2
        '
        Me.TOOB2.AutoSize = False
        Me.TOOB2.ImageIndex = 0
        Me.TOOB2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOOB2.Name = "TOOB2"
        Me.TOOB2.Size = New System.Drawing.Size(40, 39)
        Me.TOOB2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TOOB2.ToolTipText = "输入章节"
        '
        'TOOB3
        '
        Me.TOOB3.AutoSize = False
        Me.TOOB3.ImageIndex = 3
        Me.TOOB3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOOB3.Name = "TOOB3"
        Me.TOOB3.Size = New System.Drawing.Size(40, 39)
        Me.TOOB3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TOOB3.ToolTipText = "输入题型"
        '
        'TOOB4
        '
        Me.TOOB4.AutoSize = False
        Me.TOOB4.ImageIndex = 1
        Me.TOOB4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOOB4.Name = "TOOB4"
        Me.TOOB4.Size = New System.Drawing.Size(40, 39)
        Me.TOOB4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TOOB4.ToolTipText = "输入题库"
        '
        'TOOB5
        '
        Me.TOOB5.AutoSize = False
        Me.TOOB5.ImageIndex = 4
        Me.TOOB5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOOB5.Name = "TOOB5"
        Me.TOOB5.Size = New System.Drawing.Size(40, 39)
        Me.TOOB5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TOOB5.ToolTipText = "人工组卷"
        '
        'TOOB6
        '
        Me.TOOB6.AutoSize = False
        Me.TOOB6.ImageIndex = 7
        Me.TOOB6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOOB6.Name = "TOOB6"
        Me.TOOB6.Size = New System.Drawing.Size(40, 39)
        Me.TOOB6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TOOB6.ToolTipText = "自动组卷"
        '
        'TOOB7
        '
        Me.TOOB7.AutoSize = False
        Me.TOOB7.ImageIndex = 2
        Me.TOOB7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOOB7.Name = "TOOB7"
        Me.TOOB7.Size = New System.Drawing.Size(40, 39)
        Me.TOOB7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TOOB7.ToolTipText = "打印试卷"
        '
        'TOOB8
        '
        Me.TOOB8.AutoSize = False
        Me.TOOB8.ImageIndex = 6
        Me.TOOB8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOOB8.Name = "TOOB8"
        Me.TOOB8.Size = New System.Drawing.Size(40, 39)
        Me.TOOB8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TOOB8.ToolTipText = "帮助"
        '
        'TOOB9
        '
        Me.TOOB9.AutoSize = False
        Me.TOOB9.ImageIndex = 8
        Me.TOOB9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOOB9.Name = "TOOB9"
        Me.TOOB9.Size = New System.Drawing.Size(40, 39)
        Me.TOOB9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TOOB9.ToolTipText = "退出"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("楷体_GB2312", 60.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(77, 271)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(439, 80)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "〈数学科〉"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("华文彩云", 40.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(12, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(564, 56)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "---For SQL Server 2000  "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("隶书", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(429, 619)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(268, 29)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "版权所有,盗版必究"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("楷体_GB2312", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(398, 382)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(159, 33)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "(WEB版)  "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("华文行楷", 50.0!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
                        Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(488, 281)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(302, 70)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "教学平台"
        '
        'MY_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(971, 679)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(113, 122)
        Me.Name = "MY_MAIN"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "远程题库管理系统工程1.1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 录入考别ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
