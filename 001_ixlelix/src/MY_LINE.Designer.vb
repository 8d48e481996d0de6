<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MY_LINE
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Public CommonDialog1Font As System.Windows.Forms.FontDialog
    Public CommonDialog1Color As System.Windows.Forms.ColorDialog
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents ak1 As System.Windows.Forms.ToolStripButton
    Public WithEvents ak2 As System.Windows.Forms.ToolStripButton
    Public WithEvents ak3 As System.Windows.Forms.ToolStripButton
    Public WithEvents ak4 As System.Windows.Forms.ToolStripButton
    Public WithEvents ak5 As System.Windows.Forms.ToolStripButton
    Public WithEvents ak6 As System.Windows.Forms.ToolStripButton
    Public WithEvents ak8 As System.Windows.Forms.ToolStripButton
    Public WithEvents ak9 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MY_LINE))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog()
        Me.CommonDialog1Font = New System.Windows.Forms.FontDialog()
        Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip()
        Me.ak14 = New System.Windows.Forms.ToolStripButton()
        Me.ak3 = New System.Windows.Forms.ToolStripButton()
        Me.ak1 = New System.Windows.Forms.ToolStripButton()
        Me.ak2 = New System.Windows.Forms.ToolStripButton()
        Me.ak4 = New System.Windows.Forms.ToolStripButton()
        Me.ak5 = New System.Windows.Forms.ToolStripButton()
        Me.ak6 = New System.Windows.Forms.ToolStripButton()
        Me.ak8 = New System.Windows.Forms.ToolStripButton()
        Me.ak9 = New System.Windows.Forms.ToolStripButton()
        Me.ak11 = New System.Windows.Forms.ToolStripButton()
        Me.ak12 = New System.Windows.Forms.ToolStripButton()
        Me.ak13 = New System.Windows.Forms.ToolStripButton()
        Me.ak10 = New System.Windows.Forms.ToolStripButton()
        Me.ak15 = New System.Windows.Forms.ToolStripButton()
        Me.ak16 = New System.Windows.Forms.ToolStripButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.实线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.虚线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.线粗1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.线粗2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.线粗3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.线粗4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.线粗5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.字体ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.剪切ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.粘贴ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.新图象ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.打开ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.图象保存题库ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.图象保存文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.编辑ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.撤消ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.恢复ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.剪切ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.粘贴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.数学图形ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.抛物线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ax2bxc0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Axh2k0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Axx1xx20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.直ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.双曲线ykxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.三角形ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.平移ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.旋转ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.轴对称ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.相似ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.三角形外接内切圆ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.直方图ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.XTEXTBOX = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.YTEXTBOX = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.IMAGEWITDHBOX = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.IMAGEHIGEBOX = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.IMAGECOLOBOX = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox6 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox7 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.Text7 = New System.Windows.Forms.ToolStripTextBox()
        Me.listTool = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Toolbar1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.listTool.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'CommonDialog1Open
        '
        Me.CommonDialog1Open.DefaultExt = "JPG"
        Me.CommonDialog1Open.FileName = "MY_BMP"
        Me.CommonDialog1Open.Filter = "BMP文件|*.BMP|JPG文件|*.JPG|所有文件|*.*"
        Me.CommonDialog1Open.FilterIndex = 2
        Me.CommonDialog1Open.Title = "保存图形文件"
        '
        'CommonDialog1Save
        '
        Me.CommonDialog1Save.DefaultExt = "JPG"
        Me.CommonDialog1Save.Filter = "BMP文件|*.BMP|JPG文件|*.JPG|GIF文件|*.GIF|TIFF文件|*.TIFF"
        Me.CommonDialog1Save.FilterIndex = 2
        Me.CommonDialog1Save.Title = "保存图形文件"
        '
        'CommonDialog1Font
        '
        Me.CommonDialog1Font.MinSize = 9
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(801, 253)
        Me.Text1.MaxLength = 0
        Me.Text1.Multiline = True
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(89, 25)
        Me.Text1.TabIndex = 3
        Me.Text1.Visible = False
        '
        'Toolbar1
        '
        Me.Toolbar1.AllowDrop = True
        Me.Toolbar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ak14, Me.ak3, Me.ak1, Me.ak2, Me.ak4, Me.ak5, Me.ak6, Me.ak8, Me.ak9, Me.ak11, Me.ak12, Me.ak13, Me.ak10, Me.ak15, Me.ak16})
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(56, 729)
        Me.Toolbar1.TabIndex = 2
        '
        'ak14
        '
        Me.ak14.Image = CType(resources.GetObject("ak14.Image"), System.Drawing.Image)
        Me.ak14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ak14.Name = "ak14"
        Me.ak14.Size = New System.Drawing.Size(53, 20)
        Me.ak14.Text = "选定"
        '
        'ak3
        '
        Me.ak3.Image = CType(resources.GetObject("ak3.Image"), System.Drawing.Image)
        Me.ak3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ak3.Name = "ak3"
        Me.ak3.Size = New System.Drawing.Size(53, 24)
        Me.ak3.Text = "画点"
        '
        'ak1
        '
        Me.ak1.Image = CType(resources.GetObject("ak1.Image"), System.Drawing.Image)
        Me.ak1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ak1.Name = "ak1"
        Me.ak1.Size = New System.Drawing.Size(53, 24)
        Me.ak1.Text = "画圆"
        '
        'ak2
        '
        Me.ak2.Image = CType(resources.GetObject("ak2.Image"), System.Drawing.Image)
        Me.ak2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ak2.Name = "ak2"
        Me.ak2.Size = New System.Drawing.Size(53, 24)
        Me.ak2.Text = "直线"
        '
        'ak4
        '
        Me.ak4.Image = CType(resources.GetObject("ak4.Image"), System.Drawing.Image)
        Me.ak4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ak4.Name = "ak4"
        Me.ak4.Size = New System.Drawing.Size(53, 30)
        Me.ak4.Text = "擦除"
        '
        'ak5
        '
        Me.ak5.Image = CType(resources.GetObject("ak5.Image"), System.Drawing.Image)
        Me.ak5.Name = "ak5"
        Me.ak5.Size = New System.Drawing.Size(53, 20)
        Me.ak5.Text = "全擦"
        '
        'ak6
        '
        Me.ak6.Image = My.Resources.Resources._6
        Me.ak6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ak6.Name = "ak6"
        Me.ak6.Size = New System.Drawing.Size(53, 30)
        Me.ak6.Text = "文本"
        '
        'ak8
        '
        Me.ak8.Image = CType(resources.GetObject("ak8.Image"), System.Drawing.Image)
        Me.ak8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ak8.Name = "ak8"
        Me.ak8.Size = New System.Drawing.Size(53, 24)
        Me.ak8.Text = "三角"
        '
        'ak9
        '
        Me.ak9.Image = CType(resources.GetObject("ak9.Image"), System.Drawing.Image)
        Me.ak9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ak9.Name = "ak9"
        Me.ak9.Size = New System.Drawing.Size(53, 24)
        Me.ak9.Text = "线长"
        '
        'ak11
        '
        Me.ak11.Image = CType(resources.GetObject("ak11.Image"), System.Drawing.Image)
        Me.ak11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ak11.Name = "ak11"
        Me.ak11.Size = New System.Drawing.Size(53, 20)
        Me.ak11.Text = "坐标"
        '
        'ak12
        '
        Me.ak12.Image = CType(resources.GetObject("ak12.Image"), System.Drawing.Image)
        Me.ak12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ak12.Name = "ak12"
        Me.ak12.Size = New System.Drawing.Size(53, 20)
        Me.ak12.Text = "圆弧"
        Me.ak12.ToolTipText = "画弧 1.定圆心" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.定起点" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.定终点(顺时针方向)"
        '
        'ak13
        '
        Me.ak13.Image = CType(resources.GetObject("ak13.Image"), System.Drawing.Image)
        Me.ak13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ak13.Name = "ak13"
        Me.ak13.Size = New System.Drawing.Size(53, 20)
        Me.ak13.Text = "多边"
        Me.ak13.ToolTipText = "画多边形,请选择点"
        '
        'ak10
        '
        Me.ak10.Image = CType(resources.GetObject("ak10.Image"), System.Drawing.Image)
        Me.ak10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ak10.Name = "ak10"
        Me.ak10.Size = New System.Drawing.Size(53, 20)
        Me.ak10.Text = "填充"
        '
        'ak15
        '
        Me.ak15.Image = CType(resources.GetObject("ak15.Image"), System.Drawing.Image)
        Me.ak15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ak15.Name = "ak15"
        Me.ak15.Size = New System.Drawing.Size(53, 20)
        Me.ak15.Text = "方格"
        '
        'ak16
        '
        Me.ak16.Image = CType(resources.GetObject("ak16.Image"), System.Drawing.Image)
        Me.ak16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ak16.Name = "ak16"
        Me.ak16.Size = New System.Drawing.Size(53, 20)
        Me.ak16.Text = "画笔"
        Me.ak16.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(790, 52)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 24)
        Me.CheckBox1.TabIndex = 22
        Me.CheckBox1.Text = "是否填充图形"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.实线ToolStripMenuItem, Me.虚线ToolStripMenuItem, Me.ToolStripMenuItem1, Me.线粗1ToolStripMenuItem, Me.线粗2ToolStripMenuItem, Me.线粗3ToolStripMenuItem, Me.线粗4ToolStripMenuItem, Me.线粗5ToolStripMenuItem, Me.ToolStripSeparator1, Me.字体ToolStripMenuItem, Me.ToolStripSeparator2, Me.剪切ToolStripMenuItem5, Me.复制ToolStripMenuItem5, Me.粘贴ToolStripMenuItem5})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 286)
        '
        '实线ToolStripMenuItem
        '
        Me.实线ToolStripMenuItem.Checked = True
        Me.实线ToolStripMenuItem.CheckOnClick = True
        Me.实线ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.实线ToolStripMenuItem.Name = "实线ToolStripMenuItem"
        Me.实线ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.实线ToolStripMenuItem.Text = "实线"
        '
        '虚线ToolStripMenuItem
        '
        Me.虚线ToolStripMenuItem.CheckOnClick = True
        Me.虚线ToolStripMenuItem.Name = "虚线ToolStripMenuItem"
        Me.虚线ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.虚线ToolStripMenuItem.Text = "虚线"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        '线粗1ToolStripMenuItem
        '
        Me.线粗1ToolStripMenuItem.Checked = True
        Me.线粗1ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.线粗1ToolStripMenuItem.Name = "线粗1ToolStripMenuItem"
        Me.线粗1ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.线粗1ToolStripMenuItem.Text = "线粗1"
        '
        '线粗2ToolStripMenuItem
        '
        Me.线粗2ToolStripMenuItem.Name = "线粗2ToolStripMenuItem"
        Me.线粗2ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.线粗2ToolStripMenuItem.Text = "线粗2"
        '
        '线粗3ToolStripMenuItem
        '
        Me.线粗3ToolStripMenuItem.Name = "线粗3ToolStripMenuItem"
        Me.线粗3ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.线粗3ToolStripMenuItem.Text = "线粗3"
        '
        '线粗4ToolStripMenuItem
        '
        Me.线粗4ToolStripMenuItem.Name = "线粗4ToolStripMenuItem"
        Me.线粗4ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.线粗4ToolStripMenuItem.Text = "线粗4"
        '
        '线粗5ToolStripMenuItem
        '
        Me.线粗5ToolStripMenuItem.Name = "线粗5ToolStripMenuItem"
        Me.线粗5ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.线粗5ToolStripMenuItem.Text = "线粗5"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        '字体ToolStripMenuItem
        '
        Me.字体ToolStripMenuItem.Name = "字体ToolStripMenuItem"
        Me.字体ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.字体ToolStripMenuItem.Text = "字体"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        '剪切ToolStripMenuItem5
        '
        Me.剪切ToolStripMenuItem5.Name = "剪切ToolStripMenuItem5"
        Me.剪切ToolStripMenuItem5.Size = New System.Drawing.Size(152, 22)
        Me.剪切ToolStripMenuItem5.Text = "剪切"
        '
        '复制ToolStripMenuItem5
        '
        Me.复制ToolStripMenuItem5.Name = "复制ToolStripMenuItem5"
        Me.复制ToolStripMenuItem5.Size = New System.Drawing.Size(152, 22)
        Me.复制ToolStripMenuItem5.Text = "复制"
        '
        '粘贴ToolStripMenuItem5
        '
        Me.粘贴ToolStripMenuItem5.Name = "粘贴ToolStripMenuItem5"
        Me.粘贴ToolStripMenuItem5.Size = New System.Drawing.Size(152, 22)
        Me.粘贴ToolStripMenuItem5.Text = "粘贴"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件ToolStripMenuItem, Me.编辑ToolStripMenuItem, Me.数学图形ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(943, 24)
        Me.MenuStrip1.TabIndex = 22
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '文件ToolStripMenuItem
        '
        Me.文件ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新图象ToolStripMenuItem, Me.ToolStripMenuItem3, Me.打开ToolStripMenuItem, Me.ToolStripMenuItem2, Me.图象保存题库ToolStripMenuItem, Me.ToolStripMenuItem4, Me.图象保存文件ToolStripMenuItem})
        Me.文件ToolStripMenuItem.Name = "文件ToolStripMenuItem"
        Me.文件ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.文件ToolStripMenuItem.Text = "文件"
        '
        '新图象ToolStripMenuItem
        '
        Me.新图象ToolStripMenuItem.Name = "新图象ToolStripMenuItem"
        Me.新图象ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.新图象ToolStripMenuItem.Text = "新的图象文件"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Enabled = False
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem3.Text = "----------"
        '
        '打开ToolStripMenuItem
        '
        Me.打开ToolStripMenuItem.Name = "打开ToolStripMenuItem"
        Me.打开ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.打开ToolStripMenuItem.Text = "打开图象文件"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Enabled = False
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem2.Text = "----------"
        '
        '图象保存题库ToolStripMenuItem
        '
        Me.图象保存题库ToolStripMenuItem.Name = "图象保存题库ToolStripMenuItem"
        Me.图象保存题库ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.图象保存题库ToolStripMenuItem.Text = "图象保存题库"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Enabled = False
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem4.Text = "-----------"
        '
        '图象保存文件ToolStripMenuItem
        '
        Me.图象保存文件ToolStripMenuItem.Name = "图象保存文件ToolStripMenuItem"
        Me.图象保存文件ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.图象保存文件ToolStripMenuItem.Text = "图象保存文件"
        '
        '编辑ToolStripMenuItem
        '
        Me.编辑ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.撤消ToolStripMenuItem, Me.恢复ToolStripMenuItem, Me.剪切ToolStripMenuItem, Me.复制ToolStripMenuItem, Me.粘贴ToolStripMenuItem})
        Me.编辑ToolStripMenuItem.Name = "编辑ToolStripMenuItem"
        Me.编辑ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.编辑ToolStripMenuItem.Text = "编辑"
        '
        '撤消ToolStripMenuItem
        '
        Me.撤消ToolStripMenuItem.Name = "撤消ToolStripMenuItem"
        Me.撤消ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.撤消ToolStripMenuItem.Text = "撤消"
        '
        '恢复ToolStripMenuItem
        '
        Me.恢复ToolStripMenuItem.Name = "恢复ToolStripMenuItem"
        Me.恢复ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.恢复ToolStripMenuItem.Text = "恢复"
        '
        '剪切ToolStripMenuItem
        '
        Me.剪切ToolStripMenuItem.Name = "剪切ToolStripMenuItem"
        Me.剪切ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.剪切ToolStripMenuItem.Text = "剪切"
        '
        '复制ToolStripMenuItem
        '
        Me.复制ToolStripMenuItem.Name = "复制ToolStripMenuItem"
        Me.复制ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.复制ToolStripMenuItem.Text = "复制"
        '
        '粘贴ToolStripMenuItem
        '
        Me.粘贴ToolStripMenuItem.Name = "粘贴ToolStripMenuItem"
        Me.粘贴ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.粘贴ToolStripMenuItem.Text = "粘贴"
        '
        '数学图形ToolStripMenuItem
        '
        Me.数学图形ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.抛物线ToolStripMenuItem, Me.直ToolStripMenuItem, Me.双曲线ykxToolStripMenuItem, Me.三角形ToolStripMenuItem, Me.三角形外接内切圆ToolStripMenuItem, Me.直方图ToolStripMenuItem})
        Me.数学图形ToolStripMenuItem.Name = "数学图形ToolStripMenuItem"
        Me.数学图形ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.数学图形ToolStripMenuItem.Text = "数学图形"
        '
        '抛物线ToolStripMenuItem
        '
        Me.抛物线ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ax2bxc0ToolStripMenuItem, Me.Axh2k0ToolStripMenuItem, Me.Axx1xx20ToolStripMenuItem})
        Me.抛物线ToolStripMenuItem.Name = "抛物线ToolStripMenuItem"
        Me.抛物线ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.抛物线ToolStripMenuItem.Text = "抛物线"
        '
        'Ax2bxc0ToolStripMenuItem
        '
        Me.Ax2bxc0ToolStripMenuItem.Name = "Ax2bxc0ToolStripMenuItem"
        Me.Ax2bxc0ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.Ax2bxc0ToolStripMenuItem.Text = "ax2+bx+c=0"
        '
        'Axh2k0ToolStripMenuItem
        '
        Me.Axh2k0ToolStripMenuItem.Name = "Axh2k0ToolStripMenuItem"
        Me.Axh2k0ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.Axh2k0ToolStripMenuItem.Text = "a(x-h)2+k=0"
        '
        'Axx1xx20ToolStripMenuItem
        '
        Me.Axx1xx20ToolStripMenuItem.Name = "Axx1xx20ToolStripMenuItem"
        Me.Axx1xx20ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.Axx1xx20ToolStripMenuItem.Text = "a(x-x1)(x-x2)=0"
        '
        '直ToolStripMenuItem
        '
        Me.直ToolStripMenuItem.Name = "直ToolStripMenuItem"
        Me.直ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.直ToolStripMenuItem.Text = "直线y=kx+b"
        '
        '双曲线ykxToolStripMenuItem
        '
        Me.双曲线ykxToolStripMenuItem.Name = "双曲线ykxToolStripMenuItem"
        Me.双曲线ykxToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.双曲线ykxToolStripMenuItem.Text = "双曲线y=k/x"
        '
        '三角形ToolStripMenuItem
        '
        Me.三角形ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.平移ToolStripMenuItem, Me.旋转ToolStripMenuItem, Me.轴对称ToolStripMenuItem, Me.相似ToolStripMenuItem})
        Me.三角形ToolStripMenuItem.Name = "三角形ToolStripMenuItem"
        Me.三角形ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.三角形ToolStripMenuItem.Text = "三角形变换"
        '
        '平移ToolStripMenuItem
        '
        Me.平移ToolStripMenuItem.Name = "平移ToolStripMenuItem"
        Me.平移ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.平移ToolStripMenuItem.Text = "平移"
        '
        '旋转ToolStripMenuItem
        '
        Me.旋转ToolStripMenuItem.Name = "旋转ToolStripMenuItem"
        Me.旋转ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.旋转ToolStripMenuItem.Text = "旋转"
        '
        '轴对称ToolStripMenuItem
        '
        Me.轴对称ToolStripMenuItem.Name = "轴对称ToolStripMenuItem"
        Me.轴对称ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.轴对称ToolStripMenuItem.Text = "轴对称"
        '
        '相似ToolStripMenuItem
        '
        Me.相似ToolStripMenuItem.Name = "相似ToolStripMenuItem"
        Me.相似ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.相似ToolStripMenuItem.Text = "相似"
        '
        '三角形外接内切圆ToolStripMenuItem
        '
        Me.三角形外接内切圆ToolStripMenuItem.Name = "三角形外接内切圆ToolStripMenuItem"
        Me.三角形外接内切圆ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.三角形外接内切圆ToolStripMenuItem.Text = "三角形外接圆"
        '
        '直方图ToolStripMenuItem
        '
        Me.直方图ToolStripMenuItem.Name = "直方图ToolStripMenuItem"
        Me.直方图ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.直方图ToolStripMenuItem.Text = "直方图"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(37, 22)
        Me.ToolStripLabel1.Text = "X坐标"
        '
        'XTEXTBOX
        '
        Me.XTEXTBOX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XTEXTBOX.Name = "XTEXTBOX"
        Me.XTEXTBOX.Size = New System.Drawing.Size(40, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(37, 22)
        Me.ToolStripLabel2.Text = "Y坐标"
        '
        'YTEXTBOX
        '
        Me.YTEXTBOX.Name = "YTEXTBOX"
        Me.YTEXTBOX.Size = New System.Drawing.Size(40, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel3.Text = "图象长"
        '
        'IMAGEWITDHBOX
        '
        Me.IMAGEWITDHBOX.Name = "IMAGEWITDHBOX"
        Me.IMAGEWITDHBOX.Size = New System.Drawing.Size(40, 25)
        Me.IMAGEWITDHBOX.Text = "720"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel4.Text = "图象高"
        '
        'IMAGEHIGEBOX
        '
        Me.IMAGEHIGEBOX.Name = "IMAGEHIGEBOX"
        Me.IMAGEHIGEBOX.Size = New System.Drawing.Size(40, 25)
        Me.IMAGEHIGEBOX.Text = "720"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(31, 22)
        Me.ToolStripLabel5.Text = "颜色"
        '
        'IMAGECOLOBOX
        '
        Me.IMAGECOLOBOX.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IMAGECOLOBOX.Name = "IMAGECOLOBOX"
        Me.IMAGECOLOBOX.Size = New System.Drawing.Size(40, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripLabel6.Text = "X轴单位"
        '
        'ToolStripTextBox6
        '
        Me.ToolStripTextBox6.Name = "ToolStripTextBox6"
        Me.ToolStripTextBox6.Size = New System.Drawing.Size(40, 25)
        Me.ToolStripTextBox6.Text = "1"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripLabel7.Text = "Y轴单位"
        '
        'ToolStripTextBox7
        '
        Me.ToolStripTextBox7.Name = "ToolStripTextBox7"
        Me.ToolStripTextBox7.Size = New System.Drawing.Size(40, 25)
        Me.ToolStripTextBox7.Text = "1"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(55, 22)
        Me.ToolStripLabel8.Text = "画弧半径"
        '
        'Text7
        '
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(40, 25)
        Me.Text7.Text = "10"
        '
        'listTool
        '
        Me.listTool.AllowDrop = True
        Me.listTool.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.XTEXTBOX, Me.ToolStripLabel2, Me.YTEXTBOX, Me.ToolStripLabel3, Me.IMAGEWITDHBOX, Me.ToolStripLabel4, Me.IMAGEHIGEBOX, Me.ToolStripLabel5, Me.IMAGECOLOBOX, Me.ToolStripLabel6, Me.ToolStripTextBox6, Me.ToolStripLabel7, Me.ToolStripTextBox7, Me.ToolStripLabel8, Me.Text7, Me.ToolStripLabel9, Me.ToolStripComboBox1})
        Me.listTool.Location = New System.Drawing.Point(56, 24)
        Me.listTool.Name = "listTool"
        Me.listTool.Size = New System.Drawing.Size(887, 25)
        Me.listTool.TabIndex = 23
        Me.listTool.Text = "ToolStrip1"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(31, 22)
        Me.ToolStripLabel9.Text = "格数"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.AutoSize = False
        Me.ToolStripComboBox1.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"10", "8", "6", "4", "2"})
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(35, 21)
        Me.ToolStripComboBox1.Text = "8"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(64, 52)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(720, 720)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(790, 82)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(100, 24)
        Me.CheckBox2.TabIndex = 24
        Me.CheckBox2.Text = "是否上下画弧"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(790, 112)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(100, 24)
        Me.CheckBox3.TabIndex = 25
        Me.CheckBox3.Text = "是否显示点"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(790, 142)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(129, 24)
        Me.CheckBox4.TabIndex = 26
        Me.CheckBox4.Text = "坐标系显示方格"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Location = New System.Drawing.Point(790, 172)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(116, 24)
        Me.CheckBox5.TabIndex = 27
        Me.CheckBox5.Text = "坐标系显示单位"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'MY_LINE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(943, 753)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.listTool)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(11, 30)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MY_LINE"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "画图工具"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.listTool.ResumeLayout(False)
        Me.listTool.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 实线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 虚线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 线粗1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 线粗2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 线粗3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ak11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 线粗4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 线粗5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 字体ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ak12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ak13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打开ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 图象保存题库ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 图象保存文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 编辑ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 撤消ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 剪切ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 复制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 粘贴ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数学图形ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 抛物线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ax2bxc0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Axh2k0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Axx1xx20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 直ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 双曲线ykxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 三角形ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 平移ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 旋转ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 轴对称ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 相似ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 三角形外接内切圆ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 直方图ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents XTEXTBOX As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents YTEXTBOX As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents IMAGEWITDHBOX As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents IMAGEHIGEBOX As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents IMAGECOLOBOX As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox6 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox7 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Text7 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents listTool As System.Windows.Forms.ToolStrip
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ak10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ak14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ak15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新图象ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ak16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 恢复ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 剪切ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 复制ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 粘贴ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
End Class
