<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class my_line51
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
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Timer4 As System.Windows.Forms.Timer
	Public WithEvents Timer3 As System.Windows.Forms.Timer
	Public WithEvents Timer2 As System.Windows.Forms.Timer
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Command4 As System.Windows.Forms.Button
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
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	'注意: 以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。
	'不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(my_line51))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command6 = New System.Windows.Forms.Button
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Command5 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Command4 = New System.Windows.Forms.Button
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
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Command6
        '
        Me.Command6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command6.Text = "新三角形"
        Me.Command6.Size = New System.Drawing.Size(57, 33)
        Me.Command6.Location = New System.Drawing.Point(272, 104)
        Me.Command6.TabIndex = 31
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.CausesValidation = True
        Me.Command6.Enabled = True
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.TabStop = True
        Me.Command6.Name = "Command6"
        '
        'Timer4
        '
        Me.Timer4.Enabled = False
        Me.Timer4.Interval = 1
        '
        'Timer3
        '
        Me.Timer3.Enabled = False
        Me.Timer3.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Enabled = False
        Me.Timer2.Interval = 1
        '
        'Command5
        '
        Me.Command5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command5.Text = "C点平移"
        Me.Command5.Size = New System.Drawing.Size(57, 33)
        Me.Command5.Location = New System.Drawing.Point(336, 96)
        Me.Command5.TabIndex = 30
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.CausesValidation = True
        Me.Command5.Enabled = True
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.TabStop = True
        Me.Command5.Name = "Command5"
        '
        'Command3
        '
        Me.Command3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command3.Text = "B点平移"
        Me.Command3.Size = New System.Drawing.Size(57, 33)
        Me.Command3.Location = New System.Drawing.Point(336, 64)
        Me.Command3.TabIndex = 29
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.CausesValidation = True
        Me.Command3.Enabled = True
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.TabStop = True
        Me.Command3.Name = "Command3"
        '
        'Command2
        '
        Me.Command2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command2.Text = "A点平移"
        Me.Command2.Size = New System.Drawing.Size(57, 33)
        Me.Command2.Location = New System.Drawing.Point(336, 32)
        Me.Command2.TabIndex = 28
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.CausesValidation = True
        Me.Command2.Enabled = True
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.TabStop = True
        Me.Command2.Name = "Command2"
        '
        'Timer1
        '
        Me.Timer1.Enabled = False
        Me.Timer1.Interval = 1
        '
        'Command4
        '
        Me.Command4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command4.Text = "原三角形"
        Me.Command4.Size = New System.Drawing.Size(57, 33)
        Me.Command4.Location = New System.Drawing.Point(208, 104)
        Me.Command4.TabIndex = 20
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.CausesValidation = True
        Me.Command4.Enabled = True
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.TabStop = True
        Me.Command4.Name = "Command4"
        '
        'TY7
        '
        Me.TY7.AutoSize = False
        Me.TY7.Enabled = False
        Me.TY7.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TY7.Size = New System.Drawing.Size(41, 24)
        Me.TY7.Location = New System.Drawing.Point(280, 56)
        Me.TY7.TabIndex = 17
        Me.TY7.AcceptsReturn = True
        Me.TY7.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TY7.BackColor = System.Drawing.SystemColors.Window
        Me.TY7.CausesValidation = True
        Me.TY7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TY7.HideSelection = True
        Me.TY7.ReadOnly = False
        Me.TY7.Maxlength = 0
        Me.TY7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TY7.MultiLine = False
        Me.TY7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TY7.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TY7.TabStop = True
        Me.TY7.Visible = True
        Me.TY7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TY7.Name = "TY7"
        '
        'TY6
        '
        Me.TY6.AutoSize = False
        Me.TY6.Enabled = False
        Me.TY6.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TY6.Size = New System.Drawing.Size(41, 24)
        Me.TY6.Location = New System.Drawing.Point(240, 56)
        Me.TY6.TabIndex = 16
        Me.TY6.AcceptsReturn = True
        Me.TY6.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TY6.BackColor = System.Drawing.SystemColors.Window
        Me.TY6.CausesValidation = True
        Me.TY6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TY6.HideSelection = True
        Me.TY6.ReadOnly = False
        Me.TY6.Maxlength = 0
        Me.TY6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TY6.MultiLine = False
        Me.TY6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TY6.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TY6.TabStop = True
        Me.TY6.Visible = True
        Me.TY6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TY6.Name = "TY6"
        '
        'TY5
        '
        Me.TY5.AutoSize = False
        Me.TY5.Enabled = False
        Me.TY5.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TY5.Size = New System.Drawing.Size(41, 24)
        Me.TY5.Location = New System.Drawing.Point(200, 56)
        Me.TY5.TabIndex = 15
        Me.TY5.AcceptsReturn = True
        Me.TY5.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TY5.BackColor = System.Drawing.SystemColors.Window
        Me.TY5.CausesValidation = True
        Me.TY5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TY5.HideSelection = True
        Me.TY5.ReadOnly = False
        Me.TY5.Maxlength = 0
        Me.TY5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TY5.MultiLine = False
        Me.TY5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TY5.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TY5.TabStop = True
        Me.TY5.Visible = True
        Me.TY5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TY5.Name = "TY5"
        '
        'TY4
        '
        Me.TY4.AutoSize = False
        Me.TY4.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TY4.Size = New System.Drawing.Size(41, 24)
        Me.TY4.Location = New System.Drawing.Point(160, 56)
        Me.TY4.TabIndex = 14
        Me.TY4.Text = "0"
        Me.TY4.AcceptsReturn = True
        Me.TY4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TY4.BackColor = System.Drawing.SystemColors.Window
        Me.TY4.CausesValidation = True
        Me.TY4.Enabled = True
        Me.TY4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TY4.HideSelection = True
        Me.TY4.ReadOnly = False
        Me.TY4.Maxlength = 0
        Me.TY4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TY4.MultiLine = False
        Me.TY4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TY4.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TY4.TabStop = True
        Me.TY4.Visible = True
        Me.TY4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TY4.Name = "TY4"
        '
        'TY3
        '
        Me.TY3.AutoSize = False
        Me.TY3.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TY3.Size = New System.Drawing.Size(41, 24)
        Me.TY3.Location = New System.Drawing.Point(120, 56)
        Me.TY3.TabIndex = 13
        Me.TY3.Text = "4"
        Me.TY3.AcceptsReturn = True
        Me.TY3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TY3.BackColor = System.Drawing.SystemColors.Window
        Me.TY3.CausesValidation = True
        Me.TY3.Enabled = True
        Me.TY3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TY3.HideSelection = True
        Me.TY3.ReadOnly = False
        Me.TY3.Maxlength = 0
        Me.TY3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TY3.MultiLine = False
        Me.TY3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TY3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TY3.TabStop = True
        Me.TY3.Visible = True
        Me.TY3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TY3.Name = "TY3"
        '
        'TY2
        '
        Me.TY2.AutoSize = False
        Me.TY2.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TY2.Size = New System.Drawing.Size(41, 24)
        Me.TY2.Location = New System.Drawing.Point(80, 56)
        Me.TY2.TabIndex = 12
        Me.TY2.Text = "0"
        Me.TY2.AcceptsReturn = True
        Me.TY2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TY2.BackColor = System.Drawing.SystemColors.Window
        Me.TY2.CausesValidation = True
        Me.TY2.Enabled = True
        Me.TY2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TY2.HideSelection = True
        Me.TY2.ReadOnly = False
        Me.TY2.Maxlength = 0
        Me.TY2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TY2.MultiLine = False
        Me.TY2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TY2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TY2.TabStop = True
        Me.TY2.Visible = True
        Me.TY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TY2.Name = "TY2"
        '
        'TY1
        '
        Me.TY1.AutoSize = False
        Me.TY1.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TY1.Size = New System.Drawing.Size(41, 24)
        Me.TY1.Location = New System.Drawing.Point(40, 56)
        Me.TY1.TabIndex = 11
        Me.TY1.Text = "5"
        Me.TY1.AcceptsReturn = True
        Me.TY1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TY1.BackColor = System.Drawing.SystemColors.Window
        Me.TY1.CausesValidation = True
        Me.TY1.Enabled = True
        Me.TY1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TY1.HideSelection = True
        Me.TY1.ReadOnly = False
        Me.TY1.Maxlength = 0
        Me.TY1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TY1.MultiLine = False
        Me.TY1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TY1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TY1.TabStop = True
        Me.TY1.Visible = True
        Me.TY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TY1.Name = "TY1"
        '
        'TX7
        '
        Me.TX7.AutoSize = False
        Me.TX7.Enabled = False
        Me.TX7.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TX7.Size = New System.Drawing.Size(41, 24)
        Me.TX7.Location = New System.Drawing.Point(280, 24)
        Me.TX7.TabIndex = 10
        Me.TX7.AcceptsReturn = True
        Me.TX7.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TX7.BackColor = System.Drawing.SystemColors.Window
        Me.TX7.CausesValidation = True
        Me.TX7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TX7.HideSelection = True
        Me.TX7.ReadOnly = False
        Me.TX7.Maxlength = 0
        Me.TX7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TX7.MultiLine = False
        Me.TX7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TX7.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TX7.TabStop = True
        Me.TX7.Visible = True
        Me.TX7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TX7.Name = "TX7"
        '
        'TX6
        '
        Me.TX6.AutoSize = False
        Me.TX6.Enabled = False
        Me.TX6.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TX6.Size = New System.Drawing.Size(41, 24)
        Me.TX6.Location = New System.Drawing.Point(240, 24)
        Me.TX6.TabIndex = 9
        Me.TX6.AcceptsReturn = True
        Me.TX6.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TX6.BackColor = System.Drawing.SystemColors.Window
        Me.TX6.CausesValidation = True
        Me.TX6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TX6.HideSelection = True
        Me.TX6.ReadOnly = False
        Me.TX6.Maxlength = 0
        Me.TX6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TX6.MultiLine = False
        Me.TX6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TX6.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TX6.TabStop = True
        Me.TX6.Visible = True
        Me.TX6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TX6.Name = "TX6"
        '
        'TX5
        '
        Me.TX5.AutoSize = False
        Me.TX5.Enabled = False
        Me.TX5.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TX5.Size = New System.Drawing.Size(41, 24)
        Me.TX5.Location = New System.Drawing.Point(200, 24)
        Me.TX5.TabIndex = 8
        Me.TX5.AcceptsReturn = True
        Me.TX5.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TX5.BackColor = System.Drawing.SystemColors.Window
        Me.TX5.CausesValidation = True
        Me.TX5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TX5.HideSelection = True
        Me.TX5.ReadOnly = False
        Me.TX5.Maxlength = 0
        Me.TX5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TX5.MultiLine = False
        Me.TX5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TX5.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TX5.TabStop = True
        Me.TX5.Visible = True
        Me.TX5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TX5.Name = "TX5"
        '
        'TX4
        '
        Me.TX4.AutoSize = False
        Me.TX4.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TX4.Size = New System.Drawing.Size(41, 24)
        Me.TX4.Location = New System.Drawing.Point(160, 24)
        Me.TX4.TabIndex = 7
        Me.TX4.Text = "0"
        Me.TX4.AcceptsReturn = True
        Me.TX4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TX4.BackColor = System.Drawing.SystemColors.Window
        Me.TX4.CausesValidation = True
        Me.TX4.Enabled = True
        Me.TX4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TX4.HideSelection = True
        Me.TX4.ReadOnly = False
        Me.TX4.Maxlength = 0
        Me.TX4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TX4.MultiLine = False
        Me.TX4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TX4.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TX4.TabStop = True
        Me.TX4.Visible = True
        Me.TX4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TX4.Name = "TX4"
        '
        'TX3
        '
        Me.TX3.AutoSize = False
        Me.TX3.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TX3.Size = New System.Drawing.Size(41, 24)
        Me.TX3.Location = New System.Drawing.Point(120, 24)
        Me.TX3.TabIndex = 6
        Me.TX3.Text = "-3"
        Me.TX3.AcceptsReturn = True
        Me.TX3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TX3.BackColor = System.Drawing.SystemColors.Window
        Me.TX3.CausesValidation = True
        Me.TX3.Enabled = True
        Me.TX3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TX3.HideSelection = True
        Me.TX3.ReadOnly = False
        Me.TX3.Maxlength = 0
        Me.TX3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TX3.MultiLine = False
        Me.TX3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TX3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TX3.TabStop = True
        Me.TX3.Visible = True
        Me.TX3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TX3.Name = "TX3"
        '
        'TX2
        '
        Me.TX2.AutoSize = False
        Me.TX2.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TX2.Size = New System.Drawing.Size(41, 24)
        Me.TX2.Location = New System.Drawing.Point(80, 24)
        Me.TX2.TabIndex = 5
        Me.TX2.Text = "4"
        Me.TX2.AcceptsReturn = True
        Me.TX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TX2.BackColor = System.Drawing.SystemColors.Window
        Me.TX2.CausesValidation = True
        Me.TX2.Enabled = True
        Me.TX2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TX2.HideSelection = True
        Me.TX2.ReadOnly = False
        Me.TX2.Maxlength = 0
        Me.TX2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TX2.MultiLine = False
        Me.TX2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TX2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TX2.TabStop = True
        Me.TX2.Visible = True
        Me.TX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TX2.Name = "TX2"
        '
        'TX1
        '
        Me.TX1.AutoSize = False
        Me.TX1.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TX1.Size = New System.Drawing.Size(41, 24)
        Me.TX1.Location = New System.Drawing.Point(40, 24)
        Me.TX1.TabIndex = 4
        Me.TX1.Text = "0"
        Me.TX1.AcceptsReturn = True
        Me.TX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TX1.BackColor = System.Drawing.SystemColors.Window
        Me.TX1.CausesValidation = True
        Me.TX1.Enabled = True
        Me.TX1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TX1.HideSelection = True
        Me.TX1.ReadOnly = False
        Me.TX1.Maxlength = 0
        Me.TX1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TX1.MultiLine = False
        Me.TX1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TX1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TX1.TabStop = True
        Me.TX1.Visible = True
        Me.TX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TX1.Name = "TX1"
        '
        'Command1
        '
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command1.Text = "全部平移"
        Me.Command1.Size = New System.Drawing.Size(57, 33)
        Me.Command1.Location = New System.Drawing.Point(336, 0)
        Me.Command1.TabIndex = 3
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.CausesValidation = True
        Me.Command1.Enabled = True
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.TabStop = True
        Me.Command1.Name = "Command1"
        '
        'Label12
        '
        Me.Label12.Text = "A 点向 O 点平移"
        Me.Label12.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Size = New System.Drawing.Size(160, 21)
        Me.Label12.Location = New System.Drawing.Point(0, 104)
        Me.Label12.TabIndex = 27
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Enabled = True
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.UseMnemonic = True
        Me.Label12.Visible = True
        Me.Label12.AutoSize = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label12.Name = "Label12"
        '
        'Label11
        '
        Me.Label11.Text = "y"
        Me.Label11.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Size = New System.Drawing.Size(11, 21)
        Me.Label11.Location = New System.Drawing.Point(16, 56)
        Me.Label11.TabIndex = 26
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Enabled = True
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.UseMnemonic = True
        Me.Label11.Visible = True
        Me.Label11.AutoSize = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        Me.Label10.Text = "x"
        Me.Label10.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Size = New System.Drawing.Size(11, 21)
        Me.Label10.Location = New System.Drawing.Point(16, 24)
        Me.Label10.TabIndex = 25
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Enabled = True
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.UseMnemonic = True
        Me.Label10.Visible = True
        Me.Label10.AutoSize = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        Me.Label9.Text = "C1"
        Me.Label9.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Size = New System.Drawing.Size(22, 21)
        Me.Label9.Location = New System.Drawing.Point(296, 0)
        Me.Label9.TabIndex = 24
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Enabled = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.UseMnemonic = True
        Me.Label9.Visible = True
        Me.Label9.AutoSize = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        Me.Label8.Text = "B1"
        Me.Label8.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Size = New System.Drawing.Size(22, 21)
        Me.Label8.Location = New System.Drawing.Point(256, 0)
        Me.Label8.TabIndex = 23
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Enabled = True
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.UseMnemonic = True
        Me.Label8.Visible = True
        Me.Label8.AutoSize = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        Me.Label7.Text = "A1"
        Me.Label7.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Size = New System.Drawing.Size(22, 21)
        Me.Label7.Location = New System.Drawing.Point(216, 0)
        Me.Label7.TabIndex = 22
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Enabled = True
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.UseMnemonic = True
        Me.Label7.Visible = True
        Me.Label7.AutoSize = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label7.Name = "Label7"
        '
        'Label1
        '
        Me.Label1.Text = "O"
        Me.Label1.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Size = New System.Drawing.Size(11, 21)
        Me.Label1.Location = New System.Drawing.Point(176, 0)
        Me.Label1.TabIndex = 21
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Enabled = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        '
        'Label6
        '
        Me.Label6.Text = "y"
        Me.Label6.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Size = New System.Drawing.Size(11, 5)
        Me.Label6.Location = New System.Drawing.Point(16, 56)
        Me.Label6.TabIndex = 19
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Enabled = True
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.UseMnemonic = True
        Me.Label6.Visible = True
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.Text = "x"
        Me.Label5.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Size = New System.Drawing.Size(11, 5)
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.TabIndex = 18
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Enabled = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.Text = "C"
        Me.Label4.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Size = New System.Drawing.Size(11, 21)
        Me.Label4.Location = New System.Drawing.Point(136, 0)
        Me.Label4.TabIndex = 2
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Enabled = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.Text = "B"
        Me.Label3.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Size = New System.Drawing.Size(11, 21)
        Me.Label3.Location = New System.Drawing.Point(96, 0)
        Me.Label3.TabIndex = 1
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Enabled = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.Text = "A"
        Me.Label2.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Size = New System.Drawing.Size(11, 21)
        Me.Label2.Location = New System.Drawing.Point(48, 0)
        Me.Label2.TabIndex = 0
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Enabled = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        '
        'my_line51
        '
        Me.ToolTip1.Active = True
        Me.Text = "三边形平移的参数"
        Me.ClientSize = New System.Drawing.Size(399, 143)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "my_line51"
        Me.Controls.Add(Command6)
        Me.Controls.Add(Command5)
        Me.Controls.Add(Command3)
        Me.Controls.Add(Command2)
        Me.Controls.Add(Command4)
        Me.Controls.Add(TY7)
        Me.Controls.Add(TY6)
        Me.Controls.Add(TY5)
        Me.Controls.Add(TY4)
        Me.Controls.Add(TY3)
        Me.Controls.Add(TY2)
        Me.Controls.Add(TY1)
        Me.Controls.Add(TX7)
        Me.Controls.Add(TX6)
        Me.Controls.Add(TX5)
        Me.Controls.Add(TX4)
        Me.Controls.Add(TX3)
        Me.Controls.Add(TX2)
        Me.Controls.Add(TX1)
        Me.Controls.Add(Command1)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
