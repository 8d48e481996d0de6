<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class my_line4
#Region "Windows 窗体设计器生成的代码 "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'该调用是 Windows 窗体设计器所必需的。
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
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents TY7 As System.Windows.Forms.TextBox
	Public WithEvents TY6 As System.Windows.Forms.TextBox
	Public WithEvents TY5 As System.Windows.Forms.TextBox
	Public WithEvents TY4 As System.Windows.Forms.TextBox
	Public WithEvents TY3 As System.Windows.Forms.TextBox
	Public WithEvents TY2 As System.Windows.Forms.TextBox
	Public WithEvents TY1 As System.Windows.Forms.TextBox
	Public WithEvents TX7 As System.Windows.Forms.TextBox
	Public WithEvents TX6 As System.Windows.Forms.TextBox
	Public WithEvents TX5 As System.Windows.Forms.TextBox
	Public WithEvents TX4 As System.Windows.Forms.TextBox
	Public WithEvents TX3 As System.Windows.Forms.TextBox
	Public WithEvents TX2 As System.Windows.Forms.TextBox
	Public WithEvents TX1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	'注意: 以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。  不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.Command4 = New System.Windows.Forms.Button
		Me.Command3 = New System.Windows.Forms.Button
		Me.TY7 = New System.Windows.Forms.TextBox
		Me.TY6 = New System.Windows.Forms.TextBox
		Me.TY5 = New System.Windows.Forms.TextBox
		Me.TY4 = New System.Windows.Forms.TextBox
		Me.TY3 = New System.Windows.Forms.TextBox
		Me.TY2 = New System.Windows.Forms.TextBox
		Me.TY1 = New System.Windows.Forms.TextBox
		Me.TX7 = New System.Windows.Forms.TextBox
		Me.TX6 = New System.Windows.Forms.TextBox
		Me.TX5 = New System.Windows.Forms.TextBox
		Me.TX4 = New System.Windows.Forms.TextBox
		Me.TX3 = New System.Windows.Forms.TextBox
		Me.TX2 = New System.Windows.Forms.TextBox
		Me.TX1 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.TextBox2 = New System.Windows.Forms.TextBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Timer1
		'
		Me.Timer1.Interval = 1
		'
		'Command4
		'
		Me.Command4.BackColor = System.Drawing.SystemColors.Control
		Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command4.Location = New System.Drawing.Point(328, 120)
		Me.Command4.Name = "Command4"
		Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command4.Size = New System.Drawing.Size(57, 33)
		Me.Command4.TabIndex = 22
		Me.Command4.Text = "描点"
		Me.Command4.UseVisualStyleBackColor = False
		'
		'Command3
		'
		Me.Command3.BackColor = System.Drawing.SystemColors.Control
		Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3.Location = New System.Drawing.Point(328, 80)
		Me.Command3.Name = "Command3"
		Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3.Size = New System.Drawing.Size(57, 33)
		Me.Command3.TabIndex = 21
		Me.Command3.Text = "计算Y值"
		Me.Command3.UseVisualStyleBackColor = False
		'
		'TY7
		'
		Me.TY7.AcceptsReturn = True
		Me.TY7.BackColor = System.Drawing.SystemColors.Window
		Me.TY7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY7.Location = New System.Drawing.Point(272, 120)
		Me.TY7.MaxLength = 0
		Me.TY7.Name = "TY7"
		Me.TY7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY7.Size = New System.Drawing.Size(41, 26)
		Me.TY7.TabIndex = 17
		'
		'TY6
		'
		Me.TY6.AcceptsReturn = True
		Me.TY6.BackColor = System.Drawing.SystemColors.Window
		Me.TY6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY6.Location = New System.Drawing.Point(232, 120)
		Me.TY6.MaxLength = 0
		Me.TY6.Name = "TY6"
		Me.TY6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY6.Size = New System.Drawing.Size(41, 26)
		Me.TY6.TabIndex = 16
		'
		'TY5
		'
		Me.TY5.AcceptsReturn = True
		Me.TY5.BackColor = System.Drawing.SystemColors.Window
		Me.TY5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY5.Location = New System.Drawing.Point(192, 120)
		Me.TY5.MaxLength = 0
		Me.TY5.Name = "TY5"
		Me.TY5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY5.Size = New System.Drawing.Size(41, 26)
		Me.TY5.TabIndex = 15
		'
		'TY4
		'
		Me.TY4.AcceptsReturn = True
		Me.TY4.BackColor = System.Drawing.SystemColors.Window
		Me.TY4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY4.Location = New System.Drawing.Point(152, 120)
		Me.TY4.MaxLength = 0
		Me.TY4.Name = "TY4"
		Me.TY4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY4.Size = New System.Drawing.Size(41, 26)
		Me.TY4.TabIndex = 14
		'
		'TY3
		'
		Me.TY3.AcceptsReturn = True
		Me.TY3.BackColor = System.Drawing.SystemColors.Window
		Me.TY3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY3.Location = New System.Drawing.Point(112, 120)
		Me.TY3.MaxLength = 0
		Me.TY3.Name = "TY3"
		Me.TY3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY3.Size = New System.Drawing.Size(41, 26)
		Me.TY3.TabIndex = 13
		'
		'TY2
		'
		Me.TY2.AcceptsReturn = True
		Me.TY2.BackColor = System.Drawing.SystemColors.Window
		Me.TY2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY2.Location = New System.Drawing.Point(72, 120)
		Me.TY2.MaxLength = 0
		Me.TY2.Name = "TY2"
		Me.TY2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY2.Size = New System.Drawing.Size(41, 26)
		Me.TY2.TabIndex = 12
		'
		'TY1
		'
		Me.TY1.AcceptsReturn = True
		Me.TY1.BackColor = System.Drawing.SystemColors.Window
		Me.TY1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY1.Location = New System.Drawing.Point(32, 120)
		Me.TY1.MaxLength = 0
		Me.TY1.Name = "TY1"
		Me.TY1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY1.Size = New System.Drawing.Size(41, 26)
		Me.TY1.TabIndex = 11
		'
		'TX7
		'
		Me.TX7.AcceptsReturn = True
		Me.TX7.BackColor = System.Drawing.SystemColors.Window
		Me.TX7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX7.Location = New System.Drawing.Point(272, 88)
		Me.TX7.MaxLength = 0
		Me.TX7.Name = "TX7"
		Me.TX7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX7.Size = New System.Drawing.Size(41, 26)
		Me.TX7.TabIndex = 10
		Me.TX7.Text = "3"
		'
		'TX6
		'
		Me.TX6.AcceptsReturn = True
		Me.TX6.BackColor = System.Drawing.SystemColors.Window
		Me.TX6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX6.Location = New System.Drawing.Point(232, 88)
		Me.TX6.MaxLength = 0
		Me.TX6.Name = "TX6"
		Me.TX6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX6.Size = New System.Drawing.Size(41, 26)
		Me.TX6.TabIndex = 9
		Me.TX6.Text = "2"
		'
		'TX5
		'
		Me.TX5.AcceptsReturn = True
		Me.TX5.BackColor = System.Drawing.SystemColors.Window
		Me.TX5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX5.Location = New System.Drawing.Point(192, 88)
		Me.TX5.MaxLength = 0
		Me.TX5.Name = "TX5"
		Me.TX5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX5.Size = New System.Drawing.Size(41, 26)
		Me.TX5.TabIndex = 8
		Me.TX5.Text = "1"
		'
		'TX4
		'
		Me.TX4.AcceptsReturn = True
		Me.TX4.BackColor = System.Drawing.SystemColors.Window
		Me.TX4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX4.Location = New System.Drawing.Point(152, 88)
		Me.TX4.MaxLength = 0
		Me.TX4.Name = "TX4"
		Me.TX4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX4.Size = New System.Drawing.Size(41, 26)
		Me.TX4.TabIndex = 7
		'
		'TX3
		'
		Me.TX3.AcceptsReturn = True
		Me.TX3.BackColor = System.Drawing.SystemColors.Window
		Me.TX3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX3.Location = New System.Drawing.Point(112, 88)
		Me.TX3.MaxLength = 0
		Me.TX3.Name = "TX3"
		Me.TX3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX3.Size = New System.Drawing.Size(41, 26)
		Me.TX3.TabIndex = 6
		Me.TX3.Text = "-1"
		'
		'TX2
		'
		Me.TX2.AcceptsReturn = True
		Me.TX2.BackColor = System.Drawing.SystemColors.Window
		Me.TX2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX2.Location = New System.Drawing.Point(72, 88)
		Me.TX2.MaxLength = 0
		Me.TX2.Name = "TX2"
		Me.TX2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX2.Size = New System.Drawing.Size(41, 26)
		Me.TX2.TabIndex = 5
		Me.TX2.Text = "-2"
		'
		'TX1
		'
		Me.TX1.AcceptsReturn = True
		Me.TX1.BackColor = System.Drawing.SystemColors.Window
		Me.TX1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX1.Location = New System.Drawing.Point(32, 88)
		Me.TX1.MaxLength = 0
		Me.TX1.Name = "TX1"
		Me.TX1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX1.Size = New System.Drawing.Size(41, 26)
		Me.TX1.TabIndex = 4
		Me.TX1.Text = "-3"
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(391, 80)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(59, 73)
		Me.Command1.TabIndex = 3
		Me.Command1.Text = "画图"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(127, 9)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(73, 26)
		Me.Text2.TabIndex = 1
		Me.Text2.Text = "1"
		Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.Red
		Me.Label7.Location = New System.Drawing.Point(128, 64)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(52, 21)
		Me.Label7.TabIndex = 20
		Me.Label7.Text = "列表"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.Red
		Me.Label6.Location = New System.Drawing.Point(8, 120)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(21, 21)
		Me.Label6.TabIndex = 19
		Me.Label6.Text = "y"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Red
		Me.Label5.Location = New System.Drawing.Point(8, 88)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(21, 21)
		Me.Label5.TabIndex = 18
		Me.Label5.Text = "x"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Red
		Me.Label3.Location = New System.Drawing.Point(208, 8)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(21, 21)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "k"
		'
		'TextBox2
		'
		Me.TextBox2.AcceptsReturn = True
		Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TextBox2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox2.Location = New System.Drawing.Point(400, 30)
		Me.TextBox2.MaxLength = 0
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox2.Size = New System.Drawing.Size(47, 26)
		Me.TextBox2.TabIndex = 34
		Me.TextBox2.Text = "8"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.Color.Transparent
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("黑体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label10.ForeColor = System.Drawing.Color.Red
		Me.Label10.Location = New System.Drawing.Point(359, 33)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(35, 16)
		Me.Label10.TabIndex = 33
		Me.Label10.Text = "<x<"
		'
		'TextBox1
		'
		Me.TextBox1.AcceptsReturn = True
		Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox1.Location = New System.Drawing.Point(311, 30)
		Me.TextBox1.MaxLength = 0
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox1.Size = New System.Drawing.Size(46, 26)
		Me.TextBox1.TabIndex = 32
		Me.TextBox1.Text = "-8"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.Red
		Me.Label9.Location = New System.Drawing.Point(315, 3)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(128, 16)
		Me.Label9.TabIndex = 31
		Me.Label9.Text = "图象x的取值范围"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("宋体", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Blue
		Me.Label2.Location = New System.Drawing.Point(75, 21)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(49, 34)
		Me.Label2.TabIndex = 35
		Me.Label2.Text = "y="
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Red
		Me.Label4.Location = New System.Drawing.Point(119, 19)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(87, 21)
		Me.Label4.TabIndex = 36
		Me.Label4.Text = "_______"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("宋体", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.Blue
		Me.Label8.Location = New System.Drawing.Point(147, 34)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(32, 34)
		Me.Label8.TabIndex = 37
		Me.Label8.Text = "x"
		'
		'my_line4
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(455, 156)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.TextBox2)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.TextBox1)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Command4)
		Me.Controls.Add(Me.Command3)
		Me.Controls.Add(Me.TY7)
		Me.Controls.Add(Me.TY6)
		Me.Controls.Add(Me.TY5)
		Me.Controls.Add(Me.TY4)
		Me.Controls.Add(Me.TY3)
		Me.Controls.Add(Me.TY2)
		Me.Controls.Add(Me.TY1)
		Me.Controls.Add(Me.TX7)
		Me.Controls.Add(Me.TX6)
		Me.Controls.Add(Me.TX5)
		Me.Controls.Add(Me.TX4)
		Me.Controls.Add(Me.TX3)
		Me.Controls.Add(Me.TX2)
		Me.Controls.Add(Me.TX1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label8)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "my_line4"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "参数"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents TextBox2 As System.Windows.Forms.TextBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents TextBox1 As System.Windows.Forms.TextBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
#End Region
End Class
