<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MY_TQ_JXLX
#Region "Windows 窗体设计器生成的代码 "
	'窗体重写 Dispose，以清理组件列表。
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
	Public WithEvents MY_ZHJA As System.Windows.Forms.ComboBox
	Public my_cmdiaOpen As System.Windows.Forms.OpenFileDialog
	Public my_cmdiaSave As System.Windows.Forms.SaveFileDialog
	Public my_cmdiaFont As System.Windows.Forms.FontDialog
	Public my_cmdiaColor As System.Windows.Forms.ColorDialog
	Public my_cmdiaPrint As System.Windows.Forms.PrintDialog
	Public WithEvents MY_SELFONT1 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT2 As System.Windows.Forms.ToolStripButton
	Public WithEvents MY_SELFONT3 As System.Windows.Forms.ToolStripButton
	Public WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
	Public WithEvents MY_NATO As System.Windows.Forms.ComboBox
	Public WithEvents MY_XATO As System.Windows.Forms.TextBox
	Public WithEvents MY_XYTO As System.Windows.Forms.TextBox
	Public WithEvents MY_TAYN As System.Windows.Forms.TextBox
	Public WithEvents TreeView1 As System.Windows.Forms.TreeView
	Public WithEvents CoBKIM As System.Windows.Forms.ComboBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents Frame10 As System.Windows.Forms.GroupBox
	Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Public WithEvents Frame11 As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents MY_LYSH As ixlelix.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
	Friend WithEvents MY_TAOW As ixlelix.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
	Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MY_TQ_JXLX))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.MY_ZHJA = New System.Windows.Forms.ComboBox()
		Me.my_cmdiaOpen = New System.Windows.Forms.OpenFileDialog()
		Me.my_cmdiaSave = New System.Windows.Forms.SaveFileDialog()
		Me.my_cmdiaFont = New System.Windows.Forms.FontDialog()
		Me.my_cmdiaColor = New System.Windows.Forms.ColorDialog()
		Me.my_cmdiaPrint = New System.Windows.Forms.PrintDialog()
		Me.Toolbar1 = New System.Windows.Forms.ToolStrip()
		Me.MY_SELFONT1 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT2 = New System.Windows.Forms.ToolStripButton()
		Me.MY_SELFONT3 = New System.Windows.Forms.ToolStripButton()
		Me.MY_NATO = New System.Windows.Forms.ComboBox()
		Me.MY_XATO = New System.Windows.Forms.TextBox()
		Me.MY_XYTO = New System.Windows.Forms.TextBox()
		Me.MY_TAYN = New System.Windows.Forms.TextBox()
		Me.TreeView1 = New System.Windows.Forms.TreeView()
		Me.CoBKIM = New System.Windows.Forms.ComboBox()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me.Frame4 = New System.Windows.Forms.GroupBox()
		Me.Frame5 = New System.Windows.Forms.GroupBox()
		Me.Frame6 = New System.Windows.Forms.GroupBox()
		Me.Frame7 = New System.Windows.Forms.GroupBox()
		Me.Frame8 = New System.Windows.Forms.GroupBox()
		Me.Frame9 = New System.Windows.Forms.GroupBox()
		Me.MY_LYSH = New ixlelix.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
		Me.Frame10 = New System.Windows.Forms.GroupBox()
		Me.MY_TAOW = New ixlelix.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Frame11 = New System.Windows.Forms.GroupBox()
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.Toolbar1.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.Frame9.SuspendLayout()
		Me.Frame10.SuspendLayout()
		Me.Frame11.SuspendLayout()
		Me.SuspendLayout()
		'
		'MY_ZHJA
		'
		Me.MY_ZHJA.BackColor = System.Drawing.SystemColors.Window
		Me.MY_ZHJA.Cursor = System.Windows.Forms.Cursors.Default
		Me.MY_ZHJA.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.MY_ZHJA.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MY_ZHJA.Location = New System.Drawing.Point(180, 16)
		Me.MY_ZHJA.Name = "MY_ZHJA"
		Me.MY_ZHJA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_ZHJA.Size = New System.Drawing.Size(298, 24)
		Me.MY_ZHJA.TabIndex = 12
		'
		'Toolbar1
		'
		Me.Toolbar1.BackColor = System.Drawing.Color.LightGray
		Me.Toolbar1.Dock = System.Windows.Forms.DockStyle.None
		Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MY_SELFONT1, Me.MY_SELFONT2, Me.MY_SELFONT3})
		Me.Toolbar1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
		Me.Toolbar1.Location = New System.Drawing.Point(18, 14)
		Me.Toolbar1.Name = "Toolbar1"
		Me.Toolbar1.Size = New System.Drawing.Size(214, 39)
		Me.Toolbar1.TabIndex = 9
		'
		'MY_SELFONT1
		'
		Me.MY_SELFONT1.AutoSize = False
		Me.MY_SELFONT1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT1.Name = "MY_SELFONT1"
		Me.MY_SELFONT1.Size = New System.Drawing.Size(68, 36)
		Me.MY_SELFONT1.Text = "打印"
		Me.MY_SELFONT1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'MY_SELFONT2
		'
		Me.MY_SELFONT2.AutoSize = False
		Me.MY_SELFONT2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT2.Name = "MY_SELFONT2"
		Me.MY_SELFONT2.Size = New System.Drawing.Size(68, 36)
		Me.MY_SELFONT2.Text = "放大显示"
		Me.MY_SELFONT2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'MY_SELFONT3
		'
		Me.MY_SELFONT3.AutoSize = False
		Me.MY_SELFONT3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.MY_SELFONT3.Name = "MY_SELFONT3"
		Me.MY_SELFONT3.Size = New System.Drawing.Size(68, 36)
		Me.MY_SELFONT3.Text = "显示答案区"
		Me.MY_SELFONT3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'MY_NATO
		'
		Me.MY_NATO.BackColor = System.Drawing.SystemColors.Window
		Me.MY_NATO.Cursor = System.Windows.Forms.Cursors.Default
		Me.MY_NATO.Enabled = False
		Me.MY_NATO.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.MY_NATO.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MY_NATO.Items.AddRange(New Object() {"容易题", "中等题", "较难题"})
		Me.MY_NATO.Location = New System.Drawing.Point(718, 16)
		Me.MY_NATO.Name = "MY_NATO"
		Me.MY_NATO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_NATO.Size = New System.Drawing.Size(55, 24)
		Me.MY_NATO.TabIndex = 6
		'
		'MY_XATO
		'
		Me.MY_XATO.AcceptsReturn = True
		Me.MY_XATO.BackColor = System.Drawing.SystemColors.Window
		Me.MY_XATO.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MY_XATO.Enabled = False
		Me.MY_XATO.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.MY_XATO.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MY_XATO.Location = New System.Drawing.Point(859, 16)
		Me.MY_XATO.MaxLength = 0
		Me.MY_XATO.Name = "MY_XATO"
		Me.MY_XATO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_XATO.Size = New System.Drawing.Size(41, 26)
		Me.MY_XATO.TabIndex = 5
		'
		'MY_XYTO
		'
		Me.MY_XYTO.AcceptsReturn = True
		Me.MY_XYTO.BackColor = System.Drawing.SystemColors.Window
		Me.MY_XYTO.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MY_XYTO.Enabled = False
		Me.MY_XYTO.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.MY_XYTO.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MY_XYTO.Location = New System.Drawing.Point(8, 16)
		Me.MY_XYTO.MaxLength = 0
		Me.MY_XYTO.Name = "MY_XYTO"
		Me.MY_XYTO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_XYTO.Size = New System.Drawing.Size(42, 26)
		Me.MY_XYTO.TabIndex = 4
		'
		'MY_TAYN
		'
		Me.MY_TAYN.AcceptsReturn = True
		Me.MY_TAYN.BackColor = System.Drawing.SystemColors.Window
		Me.MY_TAYN.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MY_TAYN.Enabled = False
		Me.MY_TAYN.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.MY_TAYN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MY_TAYN.Location = New System.Drawing.Point(487, 16)
		Me.MY_TAYN.MaxLength = 0
		Me.MY_TAYN.Name = "MY_TAYN"
		Me.MY_TAYN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MY_TAYN.Size = New System.Drawing.Size(218, 26)
		Me.MY_TAYN.TabIndex = 2
		Me.MY_TAYN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'TreeView1
		'
		Me.TreeView1.CheckBoxes = True
		Me.TreeView1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TreeView1.HideSelection = False
		Me.TreeView1.ImageIndex = 0
		Me.TreeView1.ImageList = Me.ImageList1
		Me.TreeView1.Indent = 33
		Me.TreeView1.Location = New System.Drawing.Point(16, 72)
		Me.TreeView1.Name = "TreeView1"
		Me.TreeView1.SelectedImageIndex = 1
		Me.TreeView1.Size = New System.Drawing.Size(272, 425)
		Me.TreeView1.TabIndex = 1
		'
		'CoBKIM
		'
		Me.CoBKIM.BackColor = System.Drawing.SystemColors.Window
		Me.CoBKIM.Cursor = System.Windows.Forms.Cursors.Default
		Me.CoBKIM.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.CoBKIM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CoBKIM.Location = New System.Drawing.Point(16, 16)
		Me.CoBKIM.Name = "CoBKIM"
		Me.CoBKIM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CoBKIM.Size = New System.Drawing.Size(149, 24)
		Me.CoBKIM.TabIndex = 0
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Frame1.ForeColor = System.Drawing.Color.Blue
		Me.Frame1.Location = New System.Drawing.Point(9, 0)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(162, 49)
		Me.Frame1.TabIndex = 13
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "选择年级"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Frame3.ForeColor = System.Drawing.Color.Blue
		Me.Frame3.Location = New System.Drawing.Point(177, 0)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(304, 49)
		Me.Frame3.TabIndex = 15
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "章节"
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Frame4.ForeColor = System.Drawing.Color.Blue
		Me.Frame4.Location = New System.Drawing.Point(484, 0)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(227, 49)
		Me.Frame4.TabIndex = 16
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "单元"
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Frame5.ForeColor = System.Drawing.Color.Blue
		Me.Frame5.Location = New System.Drawing.Point(713, 0)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(69, 49)
		Me.Frame5.TabIndex = 17
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "难度"
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.MY_XYTO)
		Me.Frame6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Frame6.ForeColor = System.Drawing.Color.Blue
		Me.Frame6.Location = New System.Drawing.Point(787, 0)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(61, 49)
		Me.Frame6.TabIndex = 18
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "信度"
		'
		'Frame7
		'
		Me.Frame7.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Frame7.ForeColor = System.Drawing.Color.Blue
		Me.Frame7.Location = New System.Drawing.Point(853, 0)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame7.Size = New System.Drawing.Size(54, 49)
		Me.Frame7.TabIndex = 19
		Me.Frame7.TabStop = False
		Me.Frame7.Text = "效度"
		'
		'Frame8
		'
		Me.Frame8.BackColor = System.Drawing.SystemColors.Control
		Me.Frame8.Controls.Add(Me.Toolbar1)
		Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.Location = New System.Drawing.Point(307, 48)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(600, 65)
		Me.Frame8.TabIndex = 20
		Me.Frame8.TabStop = False
		'
		'Frame9
		'
		Me.Frame9.BackColor = System.Drawing.SystemColors.Control
		Me.Frame9.Controls.Add(Me.MY_LYSH)
		Me.Frame9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Frame9.ForeColor = System.Drawing.Color.FromArgb(0, 128, 128)
		Me.Frame9.Location = New System.Drawing.Point(307, 114)
		Me.Frame9.Name = "Frame9"
		Me.Frame9.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame9.Size = New System.Drawing.Size(600, 217)
		Me.Frame9.TabIndex = 21
		Me.Frame9.TabStop = False
		Me.Frame9.Text = "题目正文区"
		'
		'MY_LYSH
		'
		Me.MY_LYSH.Location = New System.Drawing.Point(14, 19)
		Me.MY_LYSH.Name = "MY_LYSH"
		Me.MY_LYSH.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
		Me.MY_LYSH.Size = New System.Drawing.Size(562, 195)
		Me.MY_LYSH.TabIndex = 0
		Me.MY_LYSH.Text = ""
		'
		'Frame10
		'
		Me.Frame10.BackColor = System.Drawing.SystemColors.Control
		Me.Frame10.Controls.Add(Me.MY_TAOW)
		Me.Frame10.Controls.Add(Me.Label1)
		Me.Frame10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Frame10.ForeColor = System.Drawing.Color.FromArgb(0, 128, 128)
		Me.Frame10.Location = New System.Drawing.Point(307, 344)
		Me.Frame10.Name = "Frame10"
		Me.Frame10.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame10.Size = New System.Drawing.Size(600, 193)
		Me.Frame10.TabIndex = 22
		Me.Frame10.TabStop = False
		Me.Frame10.Text = "题目答案区"
		'
		'MY_TAOW
		'
		Me.MY_TAOW.Location = New System.Drawing.Point(8, 19)
		Me.MY_TAOW.Name = "MY_TAOW"
		Me.MY_TAOW.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
		Me.MY_TAOW.Size = New System.Drawing.Size(568, 134)
		Me.MY_TAOW.TabIndex = 0
		Me.MY_TAOW.Text = ""
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Blue
		Me.Label1.Location = New System.Drawing.Point(11, 169)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(88, 16)
		Me.Label1.TabIndex = 25
		Me.Label1.Text = "已选择题数"
		'
		'Frame11
		'
		Me.Frame11.BackColor = System.Drawing.SystemColors.Control
		Me.Frame11.Controls.Add(Me.ProgressBar1)
		Me.Frame11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Frame11.ForeColor = System.Drawing.Color.Red
		Me.Frame11.Location = New System.Drawing.Point(8, 56)
		Me.Frame11.Name = "Frame11"
		Me.Frame11.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame11.Size = New System.Drawing.Size(293, 481)
		Me.Frame11.TabIndex = 23
		Me.Frame11.TabStop = False
		Me.Frame11.Text = "题目检索区"
		'
		'ProgressBar1
		'
		Me.ProgressBar1.Location = New System.Drawing.Point(8, 448)
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(272, 25)
		Me.ProgressBar1.TabIndex = 24
		'
		'ImageList1
		'
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
		Me.ImageList1.Images.SetKeyName(0, "BOOK01A.ICO")
		Me.ImageList1.Images.SetKeyName(1, "BOOK01B.ICO")
		'
		'MY_TQ_JXLX
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(921, 552)
		Me.Controls.Add(Me.MY_ZHJA)
		Me.Controls.Add(Me.MY_NATO)
		Me.Controls.Add(Me.MY_XATO)
		Me.Controls.Add(Me.MY_TAYN)
		Me.Controls.Add(Me.TreeView1)
		Me.Controls.Add(Me.CoBKIM)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Frame5)
		Me.Controls.Add(Me.Frame6)
		Me.Controls.Add(Me.Frame7)
		Me.Controls.Add(Me.Frame8)
		Me.Controls.Add(Me.Frame9)
		Me.Controls.Add(Me.Frame10)
		Me.Controls.Add(Me.Frame11)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.Blue
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "MY_TQ_JXLX"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.Toolbar1.ResumeLayout(False)
		Me.Toolbar1.PerformLayout()
		Me.Frame6.ResumeLayout(False)
		Me.Frame6.PerformLayout()
		Me.Frame8.ResumeLayout(False)
		Me.Frame8.PerformLayout()
		Me.Frame9.ResumeLayout(False)
		Me.Frame10.ResumeLayout(False)
		Me.Frame10.PerformLayout()
		Me.Frame11.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
