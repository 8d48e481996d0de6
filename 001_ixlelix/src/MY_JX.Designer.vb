<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MY_JX
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Public WithEvents MY_LECH As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents MY_TAYN As System.Windows.Forms.ComboBox
	Public WithEvents MY_ZHJA As System.Windows.Forms.ComboBox
	Public WithEvents MY_CLEA As System.Windows.Forms.Button
	Public WithEvents MY_EDIT As System.Windows.Forms.Button
	Public WithEvents MY_SAVE As System.Windows.Forms.Button
	Public WithEvents MY_ADD As System.Windows.Forms.Button
	Public WithEvents MY_DELE As System.Windows.Forms.Button
	Public WithEvents TreeView1 As System.Windows.Forms.TreeView
	Public WithEvents CoBKIM As System.Windows.Forms.ComboBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public my_cmdiaOpen As System.Windows.Forms.OpenFileDialog
	Public my_cmdiaFont As System.Windows.Forms.FontDialog
	Public my_cmdiaColor As System.Windows.Forms.ColorDialog
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents Frame10 As System.Windows.Forms.GroupBox
	Public WithEvents Frame11 As System.Windows.Forms.GroupBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Frame12 As System.Windows.Forms.GroupBox
	Public WithEvents MY_LYSH As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
	Public WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
	Public WithEvents MY_SELFONT1 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT2 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT3 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT4 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT5 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT6 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT7 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT8 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT9 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT10 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT11 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT13 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT14 As System.Windows.Forms.ToolStripButton
	Friend WithEvents MY_SELFONT15 As System.Windows.Forms.ToolStripButton
	Friend WithEvents MY_SELFONT16 As System.Windows.Forms.ToolStripButton
	Friend WithEvents MY_SELFONT17 As System.Windows.Forms.ToolStripButton
	Friend WithEvents MY_SELFONT18 As System.Windows.Forms.ToolStripButton
	Friend WithEvents MY_SELFONT19 As System.Windows.Forms.ToolStripButton
	Friend WithEvents MY_SELFONT20 As System.Windows.Forms.ToolStripButton
	Public WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MY_JX))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
		Me.MY_LECH = New System.Windows.Forms.TextBox()
		Me.Text3 = New System.Windows.Forms.TextBox()
		Me.Text2 = New System.Windows.Forms.TextBox()
		Me.Text1 = New System.Windows.Forms.TextBox()
		Me.MY_TAYN = New System.Windows.Forms.ComboBox()
		Me.MY_ZHJA = New System.Windows.Forms.ComboBox()
		Me.MY_CLEA = New System.Windows.Forms.Button()
		Me.MY_EDIT = New System.Windows.Forms.Button()
		Me.MY_SAVE = New System.Windows.Forms.Button()
		Me.MY_ADD = New System.Windows.Forms.Button()
		Me.MY_DELE = New System.Windows.Forms.Button()
		Me.TreeView1 = New System.Windows.Forms.TreeView()
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.CoBKIM = New System.Windows.Forms.ComboBox()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.my_cmdiaOpen = New System.Windows.Forms.OpenFileDialog()
		Me.my_cmdiaFont = New System.Windows.Forms.FontDialog()
		Me.my_cmdiaColor = New System.Windows.Forms.ColorDialog()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me.Frame4 = New System.Windows.Forms.GroupBox()
		Me.Frame5 = New System.Windows.Forms.GroupBox()
		Me.Frame6 = New System.Windows.Forms.GroupBox()
		Me.Frame7 = New System.Windows.Forms.GroupBox()
		Me.Frame8 = New System.Windows.Forms.GroupBox()
		Me.Frame9 = New System.Windows.Forms.GroupBox()
		Me.Toolbar1 = New System.Windows.Forms.ToolStrip()
		Me.MY_SELFONT1 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT2 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT3 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT4 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT5 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT6 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT7 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT8 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT9 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT10 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT11 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT13 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT14 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT15 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT16 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT17 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT18 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT19 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT20 = New System.Windows.Forms.ToolStripButton()
		Me.Frame10 = New System.Windows.Forms.GroupBox()
		Me.MY_LYSH = New RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
		Me.Frame11 = New System.Windows.Forms.GroupBox()
		Me.Frame12 = New System.Windows.Forms.GroupBox()
		Me.Check1 = New System.Windows.Forms.CheckBox()
		Me.Frame1.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.Frame9.SuspendLayout()
		Me.Toolbar1.SuspendLayout()
		Me.Frame10.SuspendLayout()
		Me.Frame12.SuspendLayout()
		Me.SuspendLayout()
		'
		'ProgressBar1
		'
		Me.ProgressBar1.Location = New System.Drawing.Point(8, 30)
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(153, 17)
		Me.ProgressBar1.TabIndex = 26
		'
		'MY_LECH
		'
		Me.MY_LECH.AcceptsReturn = True
		Me.MY_LECH.BackColor = System.Drawing.SystemColors.Window
		Me.MY_LECH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MY_LECH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MY_LECH.Location = New System.Drawing.Point(6, 16)
		Me.MY_LECH.MaxLength = 0
		Me.MY_LECH.Name = "MY_LECH"
		Me.MY_LECH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_LECH.Size = New System.Drawing.Size(249, 21)
		Me.MY_LECH.TabIndex = 15
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(3, 17)
		Me.Text3.MaxLength = 0
		Me.Text3.Multiline = True
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.Text3.Size = New System.Drawing.Size(163, 57)
		Me.Text3.TabIndex = 14
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(3, 17)
		Me.Text2.MaxLength = 0
		Me.Text2.Multiline = True
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.Text2.Size = New System.Drawing.Size(163, 57)
		Me.Text2.TabIndex = 13
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(13, 17)
		Me.Text1.MaxLength = 0
		Me.Text1.Multiline = True
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.Text1.Size = New System.Drawing.Size(358, 57)
		Me.Text1.TabIndex = 12
		'
		'MY_TAYN
		'
		Me.MY_TAYN.BackColor = System.Drawing.SystemColors.Window
		Me.MY_TAYN.Cursor = System.Windows.Forms.Cursors.Default
		Me.MY_TAYN.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.MY_TAYN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MY_TAYN.Location = New System.Drawing.Point(13, 14)
		Me.MY_TAYN.Name = "MY_TAYN"
		Me.MY_TAYN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_TAYN.Size = New System.Drawing.Size(153, 22)
		Me.MY_TAYN.TabIndex = 11
		'
		'MY_ZHJA
		'
		Me.MY_ZHJA.BackColor = System.Drawing.SystemColors.Window
		Me.MY_ZHJA.Cursor = System.Windows.Forms.Cursors.Default
		Me.MY_ZHJA.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.MY_ZHJA.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MY_ZHJA.Location = New System.Drawing.Point(527, 16)
		Me.MY_ZHJA.Name = "MY_ZHJA"
		Me.MY_ZHJA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_ZHJA.Size = New System.Drawing.Size(267, 22)
		Me.MY_ZHJA.TabIndex = 10
		'
		'MY_CLEA
		'
		Me.MY_CLEA.BackColor = System.Drawing.SystemColors.Control
		Me.MY_CLEA.Cursor = System.Windows.Forms.Cursors.Default
		Me.MY_CLEA.Enabled = False
		Me.MY_CLEA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MY_CLEA.Location = New System.Drawing.Point(699, 598)
		Me.MY_CLEA.Name = "MY_CLEA"
		Me.MY_CLEA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_CLEA.Size = New System.Drawing.Size(89, 41)
		Me.MY_CLEA.TabIndex = 7
		Me.MY_CLEA.Text = "(&C)取消"
		Me.MY_CLEA.UseVisualStyleBackColor = False
		'
		'MY_EDIT
		'
		Me.MY_EDIT.BackColor = System.Drawing.SystemColors.Control
		Me.MY_EDIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.MY_EDIT.Enabled = False
		Me.MY_EDIT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MY_EDIT.Location = New System.Drawing.Point(283, 598)
		Me.MY_EDIT.Name = "MY_EDIT"
		Me.MY_EDIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_EDIT.Size = New System.Drawing.Size(89, 41)
		Me.MY_EDIT.TabIndex = 6
		Me.MY_EDIT.Text = "(&E)编辑"
		Me.MY_EDIT.UseVisualStyleBackColor = False
		'
		'MY_SAVE
		'
		Me.MY_SAVE.BackColor = System.Drawing.SystemColors.Control
		Me.MY_SAVE.Cursor = System.Windows.Forms.Cursors.Default
		Me.MY_SAVE.Enabled = False
		Me.MY_SAVE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MY_SAVE.Location = New System.Drawing.Point(483, 598)
		Me.MY_SAVE.Name = "MY_SAVE"
		Me.MY_SAVE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_SAVE.Size = New System.Drawing.Size(89, 41)
		Me.MY_SAVE.TabIndex = 5
		Me.MY_SAVE.Text = "(&S)保存记录"
		Me.MY_SAVE.UseVisualStyleBackColor = False
		'
		'MY_ADD
		'
		Me.MY_ADD.BackColor = System.Drawing.SystemColors.Control
		Me.MY_ADD.Cursor = System.Windows.Forms.Cursors.Default
		Me.MY_ADD.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MY_ADD.Location = New System.Drawing.Point(387, 598)
		Me.MY_ADD.Name = "MY_ADD"
		Me.MY_ADD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_ADD.Size = New System.Drawing.Size(89, 41)
		Me.MY_ADD.TabIndex = 4
		Me.MY_ADD.Text = "(&A)增加记录"
		Me.MY_ADD.UseVisualStyleBackColor = False
		'
		'MY_DELE
		'
		Me.MY_DELE.BackColor = System.Drawing.SystemColors.Control
		Me.MY_DELE.Cursor = System.Windows.Forms.Cursors.Default
		Me.MY_DELE.Enabled = False
		Me.MY_DELE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MY_DELE.Location = New System.Drawing.Point(587, 598)
		Me.MY_DELE.Name = "MY_DELE"
		Me.MY_DELE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_DELE.Size = New System.Drawing.Size(89, 41)
		Me.MY_DELE.TabIndex = 2
		Me.MY_DELE.Text = "(&D)删除记录"
		Me.MY_DELE.UseVisualStyleBackColor = False
		'
		'TreeView1
		'
		Me.TreeView1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TreeView1.HideSelection = False
		Me.TreeView1.ImageIndex = 0
		Me.TreeView1.ImageList = Me.ImageList1
		Me.TreeView1.Indent = 33
		Me.TreeView1.Location = New System.Drawing.Point(8, 56)
		Me.TreeView1.Name = "TreeView1"
		Me.TreeView1.SelectedImageIndex = 1
		Me.TreeView1.Size = New System.Drawing.Size(231, 505)
		Me.TreeView1.StateImageList = Me.ImageList1
		Me.TreeView1.TabIndex = 1
		'
		'ImageList1
		'
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
		Me.ImageList1.Images.SetKeyName(0, "BOOK01A.ICO")
		Me.ImageList1.Images.SetKeyName(1, "BOOK01B.ICO")
		'
		'CoBKIM
		'
		Me.CoBKIM.BackColor = System.Drawing.SystemColors.Window
		Me.CoBKIM.Cursor = System.Windows.Forms.Cursors.Default
		Me.CoBKIM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CoBKIM.Location = New System.Drawing.Point(8, 16)
		Me.CoBKIM.Name = "CoBKIM"
		Me.CoBKIM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CoBKIM.Size = New System.Drawing.Size(228, 20)
		Me.CoBKIM.TabIndex = 0
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame1.Controls.Add(Me.Button1)
		Me.Frame1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Frame1.Location = New System.Drawing.Point(251, 579)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(721, 73)
		Me.Frame1.TabIndex = 3
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "操作框"
		'
		'Button1
		'
		Me.Button1.BackColor = System.Drawing.SystemColors.Control
		Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button1.Location = New System.Drawing.Point(587, 17)
		Me.Button1.Name = "Button1"
		Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button1.Size = New System.Drawing.Size(89, 41)
		Me.Button1.TabIndex = 8
		Me.Button1.Text = "(&P)屏幕预览"
		Me.Button1.UseVisualStyleBackColor = False
		'
		'my_cmdiaOpen
		'
		Me.my_cmdiaOpen.DefaultExt = "*.ppt"
		Me.my_cmdiaOpen.Filter = "演示文稿|*.PPT|WORD文档|*.DOC|所有文件|*.*"
		Me.my_cmdiaOpen.Title = "打开文件"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.ForeColor = System.Drawing.Color.Blue
		Me.Frame2.Location = New System.Drawing.Point(0, 0)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(239, 41)
		Me.Frame2.TabIndex = 16
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "选择年级"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.MY_LECH)
		Me.Frame3.ForeColor = System.Drawing.Color.Blue
		Me.Frame3.Location = New System.Drawing.Point(245, 0)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(265, 42)
		Me.Frame3.TabIndex = 17
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "课题名称"
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.Text1)
		Me.Frame4.ForeColor = System.Drawing.Color.Blue
		Me.Frame4.Location = New System.Drawing.Point(251, 48)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(374, 80)
		Me.Frame4.TabIndex = 18
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "教学目的"
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.ForeColor = System.Drawing.Color.Blue
		Me.Frame5.Location = New System.Drawing.Point(516, 0)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(281, 42)
		Me.Frame5.TabIndex = 19
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "章节"
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.MY_TAYN)
		Me.Frame6.ForeColor = System.Drawing.Color.Blue
		Me.Frame6.Location = New System.Drawing.Point(803, 0)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(169, 42)
		Me.Frame6.TabIndex = 20
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "单元"
		'
		'Frame7
		'
		Me.Frame7.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Controls.Add(Me.Text2)
		Me.Frame7.ForeColor = System.Drawing.Color.Blue
		Me.Frame7.Location = New System.Drawing.Point(631, 48)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame7.Size = New System.Drawing.Size(169, 81)
		Me.Frame7.TabIndex = 21
		Me.Frame7.TabStop = False
		Me.Frame7.Text = "教学重点"
		'
		'Frame8
		'
		Me.Frame8.BackColor = System.Drawing.SystemColors.Control
		Me.Frame8.Controls.Add(Me.Text3)
		Me.Frame8.ForeColor = System.Drawing.Color.Blue
		Me.Frame8.Location = New System.Drawing.Point(806, 48)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(169, 80)
		Me.Frame8.TabIndex = 22
		Me.Frame8.TabStop = False
		Me.Frame8.Text = "教学难点"
		'
		'Frame9
		'
		Me.Frame9.BackColor = System.Drawing.SystemColors.Control
		Me.Frame9.Controls.Add(Me.Toolbar1)
		Me.Frame9.ForeColor = System.Drawing.Color.Red
		Me.Frame9.Location = New System.Drawing.Point(248, 128)
		Me.Frame9.Name = "Frame9"
		Me.Frame9.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame9.Size = New System.Drawing.Size(727, 53)
		Me.Frame9.TabIndex = 23
		Me.Frame9.TabStop = False
		Me.Frame9.Text = "工具栏"
		'
		'Toolbar1
		'
		Me.Toolbar1.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.Toolbar1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.Toolbar1.CanOverflow = False
		Me.Toolbar1.Dock = System.Windows.Forms.DockStyle.None
		Me.Toolbar1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MY_SELFONT1, Me.MY_SELFONT2, Me.MY_SELFONT3, Me.MY_SELFONT4, Me.MY_SELFONT5, Me.MY_SELFONT6, Me.MY_SELFONT7, Me.MY_SELFONT8, Me.MY_SELFONT9, Me.MY_SELFONT10, Me.MY_SELFONT11, Me.MY_SELFONT13, Me.MY_SELFONT14, Me.MY_SELFONT15, Me.MY_SELFONT16, Me.MY_SELFONT17, Me.MY_SELFONT18, Me.MY_SELFONT19, Me.MY_SELFONT20})
		Me.Toolbar1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
		Me.Toolbar1.Location = New System.Drawing.Point(7, 10)
		Me.Toolbar1.Name = "Toolbar1"
		Me.Toolbar1.Size = New System.Drawing.Size(611, 39)
		Me.Toolbar1.TabIndex = 15
		'
		'MY_SELFONT1
		'
		Me.MY_SELFONT1.AutoSize = False
		Me.MY_SELFONT1.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT1.Name = "MY_SELFONT1"
		Me.MY_SELFONT1.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT1.Text = "上标"
		Me.MY_SELFONT1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT1.ToolTipText = "选定字体上移半位"
		'
		'MY_SELFONT2
		'
		Me.MY_SELFONT2.AutoSize = False
		Me.MY_SELFONT2.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT2.Name = "MY_SELFONT2"
		Me.MY_SELFONT2.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT2.Text = "下标"
		Me.MY_SELFONT2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT2.ToolTipText = "选定字体下移半位"
		'
		'MY_SELFONT3
		'
		Me.MY_SELFONT3.AutoSize = False
		Me.MY_SELFONT3.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT3.Name = "MY_SELFONT3"
		Me.MY_SELFONT3.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT3.Text = "全选"
		Me.MY_SELFONT3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT3.ToolTipText = "选择全部文本"
		'
		'MY_SELFONT4
		'
		Me.MY_SELFONT4.AutoSize = False
		Me.MY_SELFONT4.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT4.Name = "MY_SELFONT4"
		Me.MY_SELFONT4.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT4.Text = "复位"
		Me.MY_SELFONT4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT4.ToolTipText = "选定字体恢复正常状态"
		'
		'MY_SELFONT5
		'
		Me.MY_SELFONT5.AutoSize = False
		Me.MY_SELFONT5.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT5.Name = "MY_SELFONT5"
		Me.MY_SELFONT5.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT5.Text = "公式"
		Me.MY_SELFONT5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT5.ToolTipText = "在光标位置插入公式。请先安装 Microsoft 公式3.0"
		'
		'MY_SELFONT6
		'
		Me.MY_SELFONT6.AutoSize = False
		Me.MY_SELFONT6.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT6.Name = "MY_SELFONT6"
		Me.MY_SELFONT6.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT6.Text = "前景"
		Me.MY_SELFONT6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT6.ToolTipText = "选定字体的颜色"
		'
		'MY_SELFONT7
		'
		Me.MY_SELFONT7.AutoSize = False
		Me.MY_SELFONT7.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT7.Name = "MY_SELFONT7"
		Me.MY_SELFONT7.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT7.Text = "背景"
		Me.MY_SELFONT7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT7.ToolTipText = "底面颜色"
		'
		'MY_SELFONT8
		'
		Me.MY_SELFONT8.AutoSize = False
		Me.MY_SELFONT8.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT8.Name = "MY_SELFONT8"
		Me.MY_SELFONT8.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT8.Text = "打印"
		Me.MY_SELFONT8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT8.ToolTipText = "打印当前一道题"
		'
		'MY_SELFONT9
		'
		Me.MY_SELFONT9.AutoSize = False
		Me.MY_SELFONT9.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT9.Name = "MY_SELFONT9"
		Me.MY_SELFONT9.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT9.Text = "字符"
		Me.MY_SELFONT9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT9.ToolTipText = "插入常用的字符"
		'
		'MY_SELFONT10
		'
		Me.MY_SELFONT10.AutoSize = False
		Me.MY_SELFONT10.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT10.Name = "MY_SELFONT10"
		Me.MY_SELFONT10.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT10.Text = "画图"
		Me.MY_SELFONT10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT10.ToolTipText = "插入WORD.PICTURE.8画图工具。建议采用此画图工具，以便打印时比较清晰。"
		'
		'MY_SELFONT11
		'
		Me.MY_SELFONT11.AutoSize = False
		Me.MY_SELFONT11.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT11.Name = "MY_SELFONT11"
		Me.MY_SELFONT11.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT11.Text = "画版"
		Me.MY_SELFONT11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT11.ToolTipText = "插入BMP类别的画图工具"
		'
		'MY_SELFONT13
		'
		Me.MY_SELFONT13.AutoSize = False
		Me.MY_SELFONT13.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT13.Name = "MY_SELFONT13"
		Me.MY_SELFONT13.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT13.Text = "字体"
		Me.MY_SELFONT13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT13.ToolTipText = "改选定字体及大小"
		'
		'MY_SELFONT14
		'
		Me.MY_SELFONT14.AutoSize = False
		Me.MY_SELFONT14.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT14.Name = "MY_SELFONT14"
		Me.MY_SELFONT14.Size = New System.Drawing.Size(31, 36)
		Me.MY_SELFONT14.Text = "导入"
		Me.MY_SELFONT14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.MY_SELFONT14.ToolTipText = "导入文档文件"
		'
		'MY_SELFONT15
		'
		Me.MY_SELFONT15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.MY_SELFONT15.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT15.Image = CType(resources.GetObject("MY_SELFONT15.Image"), System.Drawing.Image)
		Me.MY_SELFONT15.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.MY_SELFONT15.Name = "MY_SELFONT15"
		Me.MY_SELFONT15.Size = New System.Drawing.Size(33, 36)
		Me.MY_SELFONT15.Text = "表格"
		'
		'MY_SELFONT16
		'
		Me.MY_SELFONT16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.MY_SELFONT16.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT16.Image = CType(resources.GetObject("MY_SELFONT16.Image"), System.Drawing.Image)
		Me.MY_SELFONT16.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.MY_SELFONT16.Name = "MY_SELFONT16"
		Me.MY_SELFONT16.Size = New System.Drawing.Size(33, 36)
		Me.MY_SELFONT16.Text = "粗体"
		'
		'MY_SELFONT17
		'
		Me.MY_SELFONT17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.MY_SELFONT17.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT17.Image = CType(resources.GetObject("MY_SELFONT17.Image"), System.Drawing.Image)
		Me.MY_SELFONT17.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.MY_SELFONT17.Name = "MY_SELFONT17"
		Me.MY_SELFONT17.Size = New System.Drawing.Size(33, 36)
		Me.MY_SELFONT17.Text = "斜体"
		'
		'MY_SELFONT18
		'
		Me.MY_SELFONT18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.MY_SELFONT18.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT18.Image = CType(resources.GetObject("MY_SELFONT18.Image"), System.Drawing.Image)
		Me.MY_SELFONT18.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.MY_SELFONT18.Name = "MY_SELFONT18"
		Me.MY_SELFONT18.Size = New System.Drawing.Size(33, 36)
		Me.MY_SELFONT18.Text = "下划"
		'
		'MY_SELFONT19
		'
		Me.MY_SELFONT19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.MY_SELFONT19.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT19.Image = CType(resources.GetObject("MY_SELFONT19.Image"), System.Drawing.Image)
		Me.MY_SELFONT19.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.MY_SELFONT19.Name = "MY_SELFONT19"
		Me.MY_SELFONT19.Size = New System.Drawing.Size(33, 36)
		Me.MY_SELFONT19.Text = "隐藏"
		'
		'MY_SELFONT20
		'
		Me.MY_SELFONT20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.MY_SELFONT20.ForeColor = System.Drawing.Color.Blue
		Me.MY_SELFONT20.Image = CType(resources.GetObject("MY_SELFONT20.Image"), System.Drawing.Image)
		Me.MY_SELFONT20.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.MY_SELFONT20.Name = "MY_SELFONT20"
		Me.MY_SELFONT20.Size = New System.Drawing.Size(33, 36)
		Me.MY_SELFONT20.Text = "显示"
		'
		'Frame10
		'
		Me.Frame10.BackColor = System.Drawing.SystemColors.Control
		Me.Frame10.Controls.Add(Me.MY_LYSH)
		Me.Frame10.ForeColor = System.Drawing.Color.Red
		Me.Frame10.Location = New System.Drawing.Point(248, 187)
		Me.Frame10.Name = "Frame10"
		Me.Frame10.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame10.Size = New System.Drawing.Size(727, 386)
		Me.Frame10.TabIndex = 24
		Me.Frame10.TabStop = False
		Me.Frame10.Text = "教学过程输入区"
		'
		'MY_LYSH
		'
		Me.MY_LYSH.Location = New System.Drawing.Point(1, 17)
		Me.MY_LYSH.Name = "MY_LYSH"
		Me.MY_LYSH.Size = New System.Drawing.Size(717, 357)
		Me.MY_LYSH.TabIndex = 0
		Me.MY_LYSH.Text = ""
		'
		'Frame11
		'
		Me.Frame11.BackColor = System.Drawing.SystemColors.Control
		Me.Frame11.ForeColor = System.Drawing.Color.Red
		Me.Frame11.Location = New System.Drawing.Point(0, 43)
		Me.Frame11.Name = "Frame11"
		Me.Frame11.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame11.Size = New System.Drawing.Size(242, 530)
		Me.Frame11.TabIndex = 25
		Me.Frame11.TabStop = False
		Me.Frame11.Text = "课题名称索引区"
		'
		'Frame12
		'
		Me.Frame12.BackColor = System.Drawing.SystemColors.Control
		Me.Frame12.Controls.Add(Me.ProgressBar1)
		Me.Frame12.Controls.Add(Me.Check1)
		Me.Frame12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame12.Location = New System.Drawing.Point(16, 579)
		Me.Frame12.Name = "Frame12"
		Me.Frame12.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame12.Size = New System.Drawing.Size(220, 73)
		Me.Frame12.TabIndex = 27
		Me.Frame12.TabStop = False
		Me.Frame12.Text = "检索进度"
		'
		'Check1
		'
		Me.Check1.BackColor = System.Drawing.SystemColors.Control
		Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.Location = New System.Drawing.Point(8, 54)
		Me.Check1.Name = "Check1"
		Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1.Size = New System.Drawing.Size(153, 17)
		Me.Check1.TabIndex = 28
		Me.Check1.Text = "显示全部章节的课题"
		Me.Check1.UseVisualStyleBackColor = False
		'
		'MY_JX
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(987, 666)
		Me.Controls.Add(Me.MY_ZHJA)
		Me.Controls.Add(Me.MY_CLEA)
		Me.Controls.Add(Me.MY_EDIT)
		Me.Controls.Add(Me.MY_SAVE)
		Me.Controls.Add(Me.MY_ADD)
		Me.Controls.Add(Me.MY_DELE)
		Me.Controls.Add(Me.TreeView1)
		Me.Controls.Add(Me.CoBKIM)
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
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.Blue
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "MY_JX"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "录入教学设计过程"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.Frame1.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.Frame6.ResumeLayout(False)
		Me.Frame7.ResumeLayout(False)
		Me.Frame7.PerformLayout()
		Me.Frame8.ResumeLayout(False)
		Me.Frame8.PerformLayout()
		Me.Frame9.ResumeLayout(False)
		Me.Frame9.PerformLayout()
		Me.Toolbar1.ResumeLayout(False)
		Me.Toolbar1.PerformLayout()
		Me.Frame10.ResumeLayout(False)
		Me.Frame12.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
