<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My_LINE5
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
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents TX1 As System.Windows.Forms.TextBox
	Public WithEvents TX2 As System.Windows.Forms.TextBox
	Public WithEvents TX3 As System.Windows.Forms.TextBox
	Public WithEvents TX4 As System.Windows.Forms.TextBox
	Public WithEvents TX5 As System.Windows.Forms.TextBox
	Public WithEvents TX6 As System.Windows.Forms.TextBox
	Public WithEvents TX7 As System.Windows.Forms.TextBox
	Public WithEvents TY1 As System.Windows.Forms.TextBox
	Public WithEvents TY2 As System.Windows.Forms.TextBox
	Public WithEvents TY3 As System.Windows.Forms.TextBox
	Public WithEvents TY4 As System.Windows.Forms.TextBox
	Public WithEvents TY5 As System.Windows.Forms.TextBox
	Public WithEvents TY6 As System.Windows.Forms.TextBox
	Public WithEvents TY7 As System.Windows.Forms.TextBox
	Public WithEvents TX8 As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	'注意: 以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。
	'不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command4 = New System.Windows.Forms.Button
		Me.Command6 = New System.Windows.Forms.Button
		Me.TX1 = New System.Windows.Forms.TextBox
		Me.TX2 = New System.Windows.Forms.TextBox
		Me.TX3 = New System.Windows.Forms.TextBox
		Me.TX4 = New System.Windows.Forms.TextBox
		Me.TX5 = New System.Windows.Forms.TextBox
		Me.TX6 = New System.Windows.Forms.TextBox
		Me.TX7 = New System.Windows.Forms.TextBox
		Me.TY1 = New System.Windows.Forms.TextBox
		Me.TY2 = New System.Windows.Forms.TextBox
		Me.TY3 = New System.Windows.Forms.TextBox
		Me.TY4 = New System.Windows.Forms.TextBox
		Me.TY5 = New System.Windows.Forms.TextBox
		Me.TY6 = New System.Windows.Forms.TextBox
		Me.TY7 = New System.Windows.Forms.TextBox
		Me.TX8 = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Timer1
		'
		Me.Timer1.Enabled = False
		Me.Timer1.Interval = 1
		'
		'Command1
		'
		Me.Command1.Text = "全部旋转"
		Me.Command1.Size = New System.Drawing.Size(57, 33)
		Me.Command1.Location = New System.Drawing.Point(336, 0)
		Me.Command1.TabIndex = 20
		Me.Command1.Name = "Command1"
		'
		'Command4
		'
		Me.Command4.Text = "原三角形"
		Me.Command4.Size = New System.Drawing.Size(57, 33)
		Me.Command4.Location = New System.Drawing.Point(208, 96)
		Me.Command4.TabIndex = 21
		Me.Command4.Name = "Command4"
		'
		'Command6
		'
		Me.Command6.Text = "新三角形"
		Me.Command6.Size = New System.Drawing.Size(57, 33)
		Me.Command6.Location = New System.Drawing.Point(272, 96)
		Me.Command6.TabIndex = 22
		Me.Command6.Name = "Command6"
		'
		'TX1
		'
		Me.TX1.AutoSize = False
		Me.TX1.Enabled = True
		Me.TX1.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX1.Size = New System.Drawing.Size(41, 24)
		Me.TX1.Location = New System.Drawing.Point(40, 24)
		Me.TX1.TabIndex = 0
		Me.TX1.Name = "TX1"
		'
		'TX2
		'
		Me.TX2.AutoSize = False
		Me.TX2.Enabled = True
		Me.TX2.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX2.Size = New System.Drawing.Size(41, 24)
		Me.TX2.Location = New System.Drawing.Point(80, 24)
		Me.TX2.TabIndex = 1
		Me.TX2.Name = "TX2"
		'
		'TX3
		'
		Me.TX3.AutoSize = False
		Me.TX3.Enabled = True
		Me.TX3.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX3.Size = New System.Drawing.Size(41, 24)
		Me.TX3.Location = New System.Drawing.Point(120, 24)
		Me.TX3.TabIndex = 2
		Me.TX3.Name = "TX3"
		'
		'TX4
		'
		Me.TX4.AutoSize = False
		Me.TX4.Enabled = True
		Me.TX4.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX4.Size = New System.Drawing.Size(41, 24)
		Me.TX4.Location = New System.Drawing.Point(160, 24)
		Me.TX4.TabIndex = 3
		Me.TX4.Name = "TX4"
		'
		'TX5
		'
		Me.TX5.AutoSize = False
		Me.TX5.Enabled = False
		Me.TX5.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX5.Size = New System.Drawing.Size(41, 24)
		Me.TX5.Location = New System.Drawing.Point(200, 24)
		Me.TX5.TabIndex = 4
		Me.TX5.Name = "TX5"
		'
		'TX6
		'
		Me.TX6.AutoSize = False
		Me.TX6.Enabled = False
		Me.TX6.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX6.Size = New System.Drawing.Size(41, 24)
		Me.TX6.Location = New System.Drawing.Point(240, 24)
		Me.TX6.TabIndex = 5
		Me.TX6.Name = "TX6"
		'
		'TX7
		'
		Me.TX7.AutoSize = False
		Me.TX7.Enabled = False
		Me.TX7.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX7.Size = New System.Drawing.Size(41, 24)
		Me.TX7.Location = New System.Drawing.Point(280, 24)
		Me.TX7.TabIndex = 6
		Me.TX7.Name = "TX7"
		'
		'TY1
		'
		Me.TY1.AutoSize = False
		Me.TY1.Enabled = True
		Me.TY1.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY1.Size = New System.Drawing.Size(41, 24)
		Me.TY1.Location = New System.Drawing.Point(40, 56)
		Me.TY1.TabIndex = 7
		Me.TY1.Name = "TY1"
		'
		'TY2
		'
		Me.TY2.AutoSize = False
		Me.TY2.Enabled = True
		Me.TY2.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY2.Size = New System.Drawing.Size(41, 24)
		Me.TY2.Location = New System.Drawing.Point(80, 56)
		Me.TY2.TabIndex = 8
		Me.TY2.Name = "TY2"
		'
		'TY3
		'
		Me.TY3.AutoSize = False
		Me.TY3.Enabled = True
		Me.TY3.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY3.Size = New System.Drawing.Size(41, 24)
		Me.TY3.Location = New System.Drawing.Point(120, 56)
		Me.TY3.TabIndex = 9
		Me.TY3.Name = "TY3"
		'
		'TY4
		'
		Me.TY4.AutoSize = False
		Me.TY4.Enabled = True
		Me.TY4.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY4.Size = New System.Drawing.Size(41, 24)
		Me.TY4.Location = New System.Drawing.Point(160, 56)
		Me.TY4.TabIndex = 10
		Me.TY4.Name = "TY4"
		'
		'TY5
		'
		Me.TY5.AutoSize = False
		Me.TY5.Enabled = False
		Me.TY5.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY5.Size = New System.Drawing.Size(41, 24)
		Me.TY5.Location = New System.Drawing.Point(200, 56)
		Me.TY5.TabIndex = 11
		Me.TY5.Name = "TY5"
		'
		'TY6
		'
		Me.TY6.AutoSize = False
		Me.TY6.Enabled = False
		Me.TY6.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY6.Size = New System.Drawing.Size(41, 24)
		Me.TY6.Location = New System.Drawing.Point(240, 56)
		Me.TY6.TabIndex = 12
		Me.TY6.Name = "TY6"
		'
		'TY7
		'
		Me.TY7.AutoSize = False
		Me.TY7.Enabled = False
		Me.TY7.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TY7.Size = New System.Drawing.Size(41, 24)
		Me.TY7.Location = New System.Drawing.Point(280, 56)
		Me.TY7.TabIndex = 13
		Me.TY7.Name = "TY7"
		'
		'TX8
		'
		Me.TX8.AutoSize = False
		Me.TX8.Enabled = True
		Me.TX8.Font = New System.Drawing.Font("宋体", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TX8.Size = New System.Drawing.Size(41, 24)
		Me.TX8.Location = New System.Drawing.Point(80, 96)
		Me.TX8.TabIndex = 14
		Me.TX8.Name = "TX8"
		'
		'Label2
		'
		Me.Label2.Text = "A"
		Me.Label2.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Red
		Me.Label2.Location = New System.Drawing.Point(48, 0)
		Me.Label2.AutoSize = True
		Me.Label2.Name = "Label2"
		'
		'Label3
		'
		Me.Label3.Text = "B"
		Me.Label3.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Red
		Me.Label3.Location = New System.Drawing.Point(88, 0)
		Me.Label3.AutoSize = True
		Me.Label3.Name = "Label3"
		'
		'Label4
		'
		Me.Label4.Text = "C"
		Me.Label4.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Red
		Me.Label4.Location = New System.Drawing.Point(128, 0)
		Me.Label4.AutoSize = True
		Me.Label4.Name = "Label4"
		'
		'Label1
		'
		Me.Label1.Text = "O"
		Me.Label1.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Blue
		Me.Label1.Location = New System.Drawing.Point(168, 0)
		Me.Label1.AutoSize = True
		Me.Label1.Name = "Label1"
		'
		'Label7
		'
		Me.Label7.Text = "A1"
		Me.Label7.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.Red
		Me.Label7.Location = New System.Drawing.Point(208, 0)
		Me.Label7.AutoSize = True
		Me.Label7.Name = "Label7"
		'
		'Label8
		'
		Me.Label8.Text = "B1"
		Me.Label8.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.Red
		Me.Label8.Location = New System.Drawing.Point(248, 0)
		Me.Label8.AutoSize = True
		Me.Label8.Name = "Label8"
		'
		'Label9
		'
		Me.Label9.Text = "C1"
		Me.Label9.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.Red
		Me.Label9.Location = New System.Drawing.Point(288, 0)
		Me.Label9.AutoSize = True
		Me.Label9.Name = "Label9"
		'
		'Label10
		'
		Me.Label10.Text = "x"
		Me.Label10.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label10.ForeColor = System.Drawing.Color.Red
		Me.Label10.Location = New System.Drawing.Point(16, 24)
		Me.Label10.AutoSize = True
		Me.Label10.Name = "Label10"
		'
		'Label11
		'
		Me.Label11.Text = "y"
		Me.Label11.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.Red
		Me.Label11.Location = New System.Drawing.Point(16, 56)
		Me.Label11.AutoSize = True
		Me.Label11.Name = "Label11"
		'
		'Label12
		'
		Me.Label12.Text = "角度"
		Me.Label12.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label12.ForeColor = System.Drawing.Color.Red
		Me.Label12.Location = New System.Drawing.Point(0, 100)
		Me.Label12.AutoSize = True
		Me.Label12.Name = "Label12"
		'
		'My_LINE5
		'
		Me.Text = "三边形旋转的参数"
		Me.ClientSize = New System.Drawing.Size(399, 136)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Name = "My_LINE5"
		Me.Controls.Add(Command1)
		Me.Controls.Add(Command4)
		Me.Controls.Add(Command6)
		Me.Controls.Add(TX1)
		Me.Controls.Add(TX2)
		Me.Controls.Add(TX3)
		Me.Controls.Add(TX4)
		Me.Controls.Add(TX5)
		Me.Controls.Add(TX6)
		Me.Controls.Add(TX7)
		Me.Controls.Add(TY1)
		Me.Controls.Add(TY2)
		Me.Controls.Add(TY3)
		Me.Controls.Add(TY4)
		Me.Controls.Add(TY5)
		Me.Controls.Add(TY6)
		Me.Controls.Add(TY7)
		Me.Controls.Add(TX8)
		Me.Controls.Add(Label1)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label4)
		Me.Controls.Add(Label7)
		Me.Controls.Add(Label8)
		Me.Controls.Add(Label9)
		Me.Controls.Add(Label10)
		Me.Controls.Add(Label11)
		Me.Controls.Add(Label12)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
