<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class my_line61
#Region "Windows 窗体设计器生成的代码 "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'该调用是 Windows 窗体设计器所必需的。
		InitializeComponent()
	End Sub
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
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Command11 As System.Windows.Forms.Button
	Public WithEvents Timer5 As System.Windows.Forms.Timer
	Public WithEvents Command10 As System.Windows.Forms.Button
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command9 As System.Windows.Forms.Button
	Public WithEvents Command8 As System.Windows.Forms.Button
	Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Timer4 As System.Windows.Forms.Timer
	Public WithEvents Timer3 As System.Windows.Forms.Timer
	Public WithEvents Timer2 As System.Windows.Forms.Timer
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents TX5 As System.Windows.Forms.TextBox
	Public WithEvents TX4 As System.Windows.Forms.TextBox
	Public WithEvents TX3 As System.Windows.Forms.TextBox
	Public WithEvents TX2 As System.Windows.Forms.TextBox
	Public WithEvents TX1 As System.Windows.Forms.TextBox
	Public WithEvents TY5 As System.Windows.Forms.TextBox
	Public WithEvents TY4 As System.Windows.Forms.TextBox
	Public WithEvents TY3 As System.Windows.Forms.TextBox
	Public WithEvents TY2 As System.Windows.Forms.TextBox
	Public WithEvents TY1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'注意: 以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。
	'不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Check1 = New System.Windows.Forms.CheckBox
		Me.Command11 = New System.Windows.Forms.Button
		Me.Timer5 = New System.Windows.Forms.Timer(components)
		Me.Command10 = New System.Windows.Forms.Button
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Command9 = New System.Windows.Forms.Button
		Me.Command8 = New System.Windows.Forms.Button
		Me.Command7 = New System.Windows.Forms.Button
		Me.Timer4 = New System.Windows.Forms.Timer(components)
		Me.Timer3 = New System.Windows.Forms.Timer(components)
		Me.Timer2 = New System.Windows.Forms.Timer(components)
		Me.Command5 = New System.Windows.Forms.Button
		Me.Command3 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.Command4 = New System.Windows.Forms.Button
		Me.TX5 = New System.Windows.Forms.TextBox
		Me.TX4 = New System.Windows.Forms.TextBox
		Me.TX3 = New System.Windows.Forms.TextBox
		Me.TX2 = New System.Windows.Forms.TextBox
		Me.TX1 = New System.Windows.Forms.TextBox
		Me.TY5 = New System.Windows.Forms.TextBox
		Me.TY4 = New System.Windows.Forms.TextBox
		Me.TY3 = New System.Windows.Forms.TextBox
		Me.TY2 = New System.Windows.Forms.TextBox
		Me.TY1 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Command6 = New System.Windows.Forms.Button
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame2.SuspendLayout()
		Me.SuspendLayout()
		'
		'Check1
		'
		Me.Check1.BackColor = System.Drawing.SystemColors.Control
		Me.Check1.Checked = True
		Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.Location = New System.Drawing.Point(192, 104)
		Me.Check1.Name = "Check1"
		Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1.Size = New System.Drawing.Size(81, 25)
		Me.Check1.TabIndex = 35
		Me.Check1.Text = "显示角度数"
		Me.Check1.UseVisualStyleBackColor = False
		'
		'Command11
		'
		Me.Command11.BackColor = System.Drawing.SystemColors.Control
		Me.Command11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command11.Location = New System.Drawing.Point(216, 200)
		Me.Command11.Name = "Command11"
		Me.Command11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command11.Size = New System.Drawing.Size(73, 33)
		Me.Command11.TabIndex = 33
		Me.Command11.Text = "动画开始"
		Me.Command11.UseVisualStyleBackColor = False
		'
		'Timer5
		'
		Me.Timer5.Interval = 1
		'
		'Command10
		'
		Me.Command10.BackColor = System.Drawing.SystemColors.Control
		Me.Command10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command10.Location = New System.Drawing.Point(216, 160)
		Me.Command10.Name = "Command10"
		Me.Command10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command10.Size = New System.Drawing.Size(73, 33)
		Me.Command10.TabIndex = 32
		Me.Command10.Text = "圆周角"
		Me.Command10.UseVisualStyleBackColor = False
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(152, 72)
		Me.Text3.MaxLength = 0
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(65, 26)
		Me.Text3.TabIndex = 30
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(88, 72)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(65, 26)
		Me.Text2.TabIndex = 29
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(16, 72)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(73, 26)
		Me.Text1.TabIndex = 28
		'
		'Command9
		'
		Me.Command9.BackColor = System.Drawing.SystemColors.Control
		Me.Command9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command9.Location = New System.Drawing.Point(128, 256)
		Me.Command9.Name = "Command9"
		Me.Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command9.Size = New System.Drawing.Size(57, 33)
		Me.Command9.TabIndex = 27
		Me.Command9.Text = "画内切圆"
		Me.Command9.UseVisualStyleBackColor = False
		'
		'Command8
		'
		Me.Command8.BackColor = System.Drawing.SystemColors.Control
		Me.Command8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command8.Location = New System.Drawing.Point(128, 224)
		Me.Command8.Name = "Command8"
		Me.Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command8.Size = New System.Drawing.Size(57, 33)
		Me.Command8.TabIndex = 26
		Me.Command8.Text = "C角平分线"
		Me.Command8.UseVisualStyleBackColor = False
		'
		'Command7
		'
		Me.Command7.BackColor = System.Drawing.SystemColors.Control
		Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command7.Location = New System.Drawing.Point(128, 192)
		Me.Command7.Name = "Command7"
		Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command7.Size = New System.Drawing.Size(57, 33)
		Me.Command7.TabIndex = 25
		Me.Command7.Text = "B角平分线"
		Me.Command7.UseVisualStyleBackColor = False
		'
		'Timer4
		'
		Me.Timer4.Interval = 1
		'
		'Timer3
		'
		Me.Timer3.Interval = 1
		'
		'Timer2
		'
		Me.Timer2.Interval = 1
		'
		'Command5
		'
		Me.Command5.BackColor = System.Drawing.SystemColors.Control
		Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command5.Location = New System.Drawing.Point(24, 224)
		Me.Command5.Name = "Command5"
		Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command5.Size = New System.Drawing.Size(57, 33)
		Me.Command5.TabIndex = 21
		Me.Command5.Text = "CB中垂线"
		Me.Command5.UseVisualStyleBackColor = False
		'
		'Command3
		'
		Me.Command3.BackColor = System.Drawing.SystemColors.Control
		Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3.Location = New System.Drawing.Point(24, 192)
		Me.Command3.Name = "Command3"
		Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3.Size = New System.Drawing.Size(57, 33)
		Me.Command3.TabIndex = 20
		Me.Command3.Text = "AC中垂线"
		Me.Command3.UseVisualStyleBackColor = False
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(24, 160)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(57, 33)
		Me.Command2.TabIndex = 19
		Me.Command2.Text = "AB中垂线"
		Me.Command2.UseVisualStyleBackColor = False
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
		Me.Command4.Location = New System.Drawing.Point(216, 256)
		Me.Command4.Name = "Command4"
		Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command4.Size = New System.Drawing.Size(73, 33)
		Me.Command4.TabIndex = 16
		Me.Command4.Text = "画三角形"
		Me.Command4.UseVisualStyleBackColor = False
		'
		'TX5
		'
		Me.TX5.AcceptsReturn = True
		Me.TX5.BackColor = System.Drawing.SystemColors.Window
		Me.TX5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX5.Enabled = False
		Me.TX5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX5.Location = New System.Drawing.Point(264, 24)
		Me.TX5.MaxLength = 0
		Me.TX5.Name = "TX5"
		Me.TX5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX5.Size = New System.Drawing.Size(49, 26)
		Me.TX5.TabIndex = 13
		'
		'TX4
		'
		Me.TX4.AcceptsReturn = True
		Me.TX4.BackColor = System.Drawing.SystemColors.Window
		Me.TX4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX4.Location = New System.Drawing.Point(216, 24)
		Me.TX4.MaxLength = 0
		Me.TX4.Name = "TX4"
		Me.TX4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX4.Size = New System.Drawing.Size(49, 26)
		Me.TX4.TabIndex = 12
		Me.TX4.Text = "0"
		'
		'TX3
		'
		Me.TX3.AcceptsReturn = True
		Me.TX3.BackColor = System.Drawing.SystemColors.Window
		Me.TX3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX3.Location = New System.Drawing.Point(152, 24)
		Me.TX3.MaxLength = 0
		Me.TX3.Name = "TX3"
		Me.TX3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX3.Size = New System.Drawing.Size(65, 26)
		Me.TX3.TabIndex = 11
		Me.TX3.Text = "4"
		'
		'TX2
		'
		Me.TX2.AcceptsReturn = True
		Me.TX2.BackColor = System.Drawing.SystemColors.Window
		Me.TX2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX2.Location = New System.Drawing.Point(88, 24)
		Me.TX2.MaxLength = 0
		Me.TX2.Name = "TX2"
		Me.TX2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX2.Size = New System.Drawing.Size(65, 26)
		Me.TX2.TabIndex = 10
		Me.TX2.Text = "0"
		'
		'TX1
		'
		Me.TX1.AcceptsReturn = True
		Me.TX1.BackColor = System.Drawing.SystemColors.Window
		Me.TX1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TX1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TX1.Location = New System.Drawing.Point(16, 24)
		Me.TX1.MaxLength = 0
		Me.TX1.Name = "TX1"
		Me.TX1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TX1.Size = New System.Drawing.Size(73, 26)
		Me.TX1.TabIndex = 9
		Me.TX1.Text = "5"
		'
		'TY5
		'
		Me.TY5.AcceptsReturn = True
		Me.TY5.BackColor = System.Drawing.SystemColors.Window
		Me.TY5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY5.Enabled = False
		Me.TY5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY5.Location = New System.Drawing.Point(264, 48)
		Me.TY5.MaxLength = 0
		Me.TY5.Name = "TY5"
		Me.TY5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY5.Size = New System.Drawing.Size(49, 26)
		Me.TY5.TabIndex = 8
		'
		'TY4
		'
		Me.TY4.AcceptsReturn = True
		Me.TY4.BackColor = System.Drawing.SystemColors.Window
		Me.TY4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY4.Location = New System.Drawing.Point(216, 48)
		Me.TY4.MaxLength = 0
		Me.TY4.Name = "TY4"
		Me.TY4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY4.Size = New System.Drawing.Size(49, 26)
		Me.TY4.TabIndex = 7
		Me.TY4.Text = "0"
		'
		'TY3
		'
		Me.TY3.AcceptsReturn = True
		Me.TY3.BackColor = System.Drawing.SystemColors.Window
		Me.TY3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY3.Location = New System.Drawing.Point(152, 48)
		Me.TY3.MaxLength = 0
		Me.TY3.Name = "TY3"
		Me.TY3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY3.Size = New System.Drawing.Size(65, 26)
		Me.TY3.TabIndex = 6
		Me.TY3.Text = "-3"
		'
		'TY2
		'
		Me.TY2.AcceptsReturn = True
		Me.TY2.BackColor = System.Drawing.SystemColors.Window
		Me.TY2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY2.Location = New System.Drawing.Point(88, 48)
		Me.TY2.MaxLength = 0
		Me.TY2.Name = "TY2"
		Me.TY2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY2.Size = New System.Drawing.Size(65, 26)
		Me.TY2.TabIndex = 5
		Me.TY2.Text = "4"
		'
		'TY1
		'
		Me.TY1.AcceptsReturn = True
		Me.TY1.BackColor = System.Drawing.SystemColors.Window
		Me.TY1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TY1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TY1.Location = New System.Drawing.Point(16, 48)
		Me.TY1.MaxLength = 0
		Me.TY1.Name = "TY1"
		Me.TY1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TY1.Size = New System.Drawing.Size(73, 26)
		Me.TY1.TabIndex = 4
		Me.TY1.Text = "0"
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(24, 256)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(57, 33)
		Me.Command1.TabIndex = 3
		Me.Command1.Text = "画外接圆"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(16, 144)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(81, 153)
		Me.Frame1.TabIndex = 22
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "外接圆"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Command6)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(120, 144)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(81, 153)
		Me.Frame2.TabIndex = 23
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "内切圆"
		'
		'Command6
		'
		Me.Command6.BackColor = System.Drawing.SystemColors.Control
		Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command6.Location = New System.Drawing.Point(8, 16)
		Me.Command6.Name = "Command6"
		Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command6.Size = New System.Drawing.Size(57, 33)
		Me.Command6.TabIndex = 24
		Me.Command6.Text = "A角平分线"
		Me.Command6.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(208, 144)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(89, 97)
		Me.Frame3.TabIndex = 34
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "圆周角"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.Color.Transparent
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("黑体", 21.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label10.ForeColor = System.Drawing.Color.Red
		Me.Label10.Location = New System.Drawing.Point(104, 104)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(0, 29)
		Me.Label10.TabIndex = 37
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.Blue
		Me.Label9.Location = New System.Drawing.Point(8, 112)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(91, 14)
		Me.Label9.TabIndex = 36
		Me.Label9.Text = "圆心角的度数"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.Red
		Me.Label8.Location = New System.Drawing.Point(224, 80)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(63, 14)
		Me.Label8.TabIndex = 31
		Me.Label8.Text = "角的度数"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.Red
		Me.Label6.Location = New System.Drawing.Point(0, 56)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(21, 21)
		Me.Label6.TabIndex = 15
		Me.Label6.Text = "y"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Red
		Me.Label5.Location = New System.Drawing.Point(0, 24)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(21, 21)
		Me.Label5.TabIndex = 14
		Me.Label5.Text = "x"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Red
		Me.Label2.Location = New System.Drawing.Point(48, 0)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(21, 21)
		Me.Label2.TabIndex = 0
		Me.Label2.Text = "A"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Red
		Me.Label3.Location = New System.Drawing.Point(112, 0)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(21, 21)
		Me.Label3.TabIndex = 1
		Me.Label3.Text = "B"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Red
		Me.Label4.Location = New System.Drawing.Point(168, 0)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(21, 21)
		Me.Label4.TabIndex = 2
		Me.Label4.Text = "C"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.Red
		Me.Label7.Location = New System.Drawing.Point(280, 0)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(21, 21)
		Me.Label7.TabIndex = 18
		Me.Label7.Text = "I"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Blue
		Me.Label1.Location = New System.Drawing.Point(232, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(21, 21)
		Me.Label1.TabIndex = 17
		Me.Label1.Text = "O"
		'
		'my_line61
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(319, 305)
		Me.Controls.Add(Me.Check1)
		Me.Controls.Add(Me.Command11)
		Me.Controls.Add(Me.Command10)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Command9)
		Me.Controls.Add(Me.Command8)
		Me.Controls.Add(Me.Command7)
		Me.Controls.Add(Me.Command5)
		Me.Controls.Add(Me.Command3)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command4)
		Me.Controls.Add(Me.TX5)
		Me.Controls.Add(Me.TX4)
		Me.Controls.Add(Me.TX3)
		Me.Controls.Add(Me.TX2)
		Me.Controls.Add(Me.TX1)
		Me.Controls.Add(Me.TY5)
		Me.Controls.Add(Me.TY4)
		Me.Controls.Add(Me.TY3)
		Me.Controls.Add(Me.TY2)
		Me.Controls.Add(Me.TY1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "my_line61"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "三角形外接圆参数"
		Me.Frame2.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
