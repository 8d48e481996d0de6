<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MY_CHARE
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
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents _Command1_80 As System.Windows.Forms.Button
	Public WithEvents _Command1_79 As System.Windows.Forms.Button
	Public WithEvents _Command1_78 As System.Windows.Forms.Button
	Public WithEvents _Command1_77 As System.Windows.Forms.Button
	Public WithEvents _Command1_76 As System.Windows.Forms.Button
	Public WithEvents _Command1_75 As System.Windows.Forms.Button
	Public WithEvents _Command1_74 As System.Windows.Forms.Button
	Public WithEvents _Command1_73 As System.Windows.Forms.Button
	Public WithEvents _Command1_72 As System.Windows.Forms.Button
	Public WithEvents _Command1_71 As System.Windows.Forms.Button
	Public WithEvents _Command1_70 As System.Windows.Forms.Button
	Public WithEvents _Command1_69 As System.Windows.Forms.Button
	Public WithEvents _Command1_68 As System.Windows.Forms.Button
	Public WithEvents _Command1_67 As System.Windows.Forms.Button
	Public WithEvents _Command1_66 As System.Windows.Forms.Button
	Public WithEvents _Command1_65 As System.Windows.Forms.Button
	Public WithEvents _Command1_64 As System.Windows.Forms.Button
	Public WithEvents _Command1_63 As System.Windows.Forms.Button
	Public WithEvents _Command1_62 As System.Windows.Forms.Button
	Public WithEvents _Command1_61 As System.Windows.Forms.Button
	Public WithEvents _Command1_60 As System.Windows.Forms.Button
	Public WithEvents _Command1_59 As System.Windows.Forms.Button
	Public WithEvents _Command1_58 As System.Windows.Forms.Button
	Public WithEvents _Command1_57 As System.Windows.Forms.Button
	Public WithEvents _Command1_56 As System.Windows.Forms.Button
	Public WithEvents _Command1_55 As System.Windows.Forms.Button
	Public WithEvents _Command1_54 As System.Windows.Forms.Button
	Public WithEvents _Command1_53 As System.Windows.Forms.Button
	Public WithEvents _Command1_52 As System.Windows.Forms.Button
	Public WithEvents _Command1_51 As System.Windows.Forms.Button
	Public WithEvents _Command1_50 As System.Windows.Forms.Button
	Public WithEvents _Command1_49 As System.Windows.Forms.Button
	Public WithEvents _Command1_48 As System.Windows.Forms.Button
	Public WithEvents _Command1_47 As System.Windows.Forms.Button
	Public WithEvents _Command1_46 As System.Windows.Forms.Button
	Public WithEvents _Command1_45 As System.Windows.Forms.Button
	Public WithEvents _Command1_44 As System.Windows.Forms.Button
	Public WithEvents _Command1_43 As System.Windows.Forms.Button
	Public WithEvents _Command1_42 As System.Windows.Forms.Button
	Public WithEvents _Command1_41 As System.Windows.Forms.Button
	Public WithEvents _Command1_40 As System.Windows.Forms.Button
	Public WithEvents _Command1_39 As System.Windows.Forms.Button
	Public WithEvents _Command1_38 As System.Windows.Forms.Button
	Public WithEvents _Command1_37 As System.Windows.Forms.Button
	Public WithEvents _Command1_36 As System.Windows.Forms.Button
	Public WithEvents _Command1_35 As System.Windows.Forms.Button
	Public WithEvents _Command1_34 As System.Windows.Forms.Button
	Public WithEvents _Command1_33 As System.Windows.Forms.Button
	Public WithEvents _Command1_32 As System.Windows.Forms.Button
	Public WithEvents _Command1_31 As System.Windows.Forms.Button
	Public WithEvents _Command1_30 As System.Windows.Forms.Button
	Public WithEvents _Command1_29 As System.Windows.Forms.Button
	Public WithEvents _Command1_28 As System.Windows.Forms.Button
	Public WithEvents _Command1_27 As System.Windows.Forms.Button
	Public WithEvents _Command1_26 As System.Windows.Forms.Button
	Public WithEvents _Command1_25 As System.Windows.Forms.Button
	Public WithEvents _Command1_24 As System.Windows.Forms.Button
	Public WithEvents _Command1_23 As System.Windows.Forms.Button
	Public WithEvents _Command1_22 As System.Windows.Forms.Button
	Public WithEvents _Command1_21 As System.Windows.Forms.Button
	Public WithEvents _Command1_20 As System.Windows.Forms.Button
	Public WithEvents _Command1_19 As System.Windows.Forms.Button
	Public WithEvents _Command1_18 As System.Windows.Forms.Button
	Public WithEvents _Command1_17 As System.Windows.Forms.Button
	Public WithEvents _Command1_16 As System.Windows.Forms.Button
	Public WithEvents _Command1_15 As System.Windows.Forms.Button
	Public WithEvents _Command1_14 As System.Windows.Forms.Button
	Public WithEvents _Command1_13 As System.Windows.Forms.Button
	Public WithEvents _Command1_12 As System.Windows.Forms.Button
	Public WithEvents _Command1_11 As System.Windows.Forms.Button
	Public WithEvents _Command1_10 As System.Windows.Forms.Button
	Public WithEvents _Command1_9 As System.Windows.Forms.Button
	Public WithEvents _Command1_8 As System.Windows.Forms.Button
	Public WithEvents _Command1_7 As System.Windows.Forms.Button
	Public WithEvents _Command1_6 As System.Windows.Forms.Button
	Public WithEvents _Command1_5 As System.Windows.Forms.Button
	Public WithEvents _Command1_4 As System.Windows.Forms.Button
	Public WithEvents _Command1_3 As System.Windows.Forms.Button
	Public WithEvents _Command1_2 As System.Windows.Forms.Button
	Public WithEvents _Command1_1 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents _Command1_0 As System.Windows.Forms.Button
	Public WithEvents TabStrip1 As System.Windows.Forms.TabControl
	'注意:  以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。
	'不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command4 = New System.Windows.Forms.Button()
        Me._Command1_80 = New System.Windows.Forms.Button()
        Me._Command1_79 = New System.Windows.Forms.Button()
        Me._Command1_78 = New System.Windows.Forms.Button()
        Me._Command1_77 = New System.Windows.Forms.Button()
        Me._Command1_76 = New System.Windows.Forms.Button()
        Me._Command1_75 = New System.Windows.Forms.Button()
        Me._Command1_74 = New System.Windows.Forms.Button()
        Me._Command1_73 = New System.Windows.Forms.Button()
        Me._Command1_72 = New System.Windows.Forms.Button()
        Me._Command1_71 = New System.Windows.Forms.Button()
        Me._Command1_70 = New System.Windows.Forms.Button()
        Me._Command1_69 = New System.Windows.Forms.Button()
        Me._Command1_68 = New System.Windows.Forms.Button()
        Me._Command1_67 = New System.Windows.Forms.Button()
        Me._Command1_66 = New System.Windows.Forms.Button()
        Me._Command1_65 = New System.Windows.Forms.Button()
        Me._Command1_64 = New System.Windows.Forms.Button()
        Me._Command1_63 = New System.Windows.Forms.Button()
        Me._Command1_62 = New System.Windows.Forms.Button()
        Me._Command1_61 = New System.Windows.Forms.Button()
        Me._Command1_60 = New System.Windows.Forms.Button()
        Me._Command1_59 = New System.Windows.Forms.Button()
        Me._Command1_58 = New System.Windows.Forms.Button()
        Me._Command1_57 = New System.Windows.Forms.Button()
        Me._Command1_56 = New System.Windows.Forms.Button()
        Me._Command1_55 = New System.Windows.Forms.Button()
        Me._Command1_54 = New System.Windows.Forms.Button()
        Me._Command1_53 = New System.Windows.Forms.Button()
        Me._Command1_52 = New System.Windows.Forms.Button()
        Me._Command1_51 = New System.Windows.Forms.Button()
        Me._Command1_50 = New System.Windows.Forms.Button()
        Me._Command1_49 = New System.Windows.Forms.Button()
        Me._Command1_48 = New System.Windows.Forms.Button()
        Me._Command1_47 = New System.Windows.Forms.Button()
        Me._Command1_46 = New System.Windows.Forms.Button()
        Me._Command1_45 = New System.Windows.Forms.Button()
        Me._Command1_44 = New System.Windows.Forms.Button()
        Me._Command1_43 = New System.Windows.Forms.Button()
        Me._Command1_42 = New System.Windows.Forms.Button()
        Me._Command1_41 = New System.Windows.Forms.Button()
        Me._Command1_40 = New System.Windows.Forms.Button()
        Me._Command1_39 = New System.Windows.Forms.Button()
        Me._Command1_38 = New System.Windows.Forms.Button()
        Me._Command1_37 = New System.Windows.Forms.Button()
        Me._Command1_36 = New System.Windows.Forms.Button()
        Me._Command1_35 = New System.Windows.Forms.Button()
        Me._Command1_34 = New System.Windows.Forms.Button()
        Me._Command1_33 = New System.Windows.Forms.Button()
        Me._Command1_32 = New System.Windows.Forms.Button()
        Me._Command1_31 = New System.Windows.Forms.Button()
        Me._Command1_30 = New System.Windows.Forms.Button()
        Me._Command1_29 = New System.Windows.Forms.Button()
        Me._Command1_28 = New System.Windows.Forms.Button()
        Me._Command1_27 = New System.Windows.Forms.Button()
        Me._Command1_26 = New System.Windows.Forms.Button()
        Me._Command1_25 = New System.Windows.Forms.Button()
        Me._Command1_24 = New System.Windows.Forms.Button()
        Me._Command1_23 = New System.Windows.Forms.Button()
        Me._Command1_22 = New System.Windows.Forms.Button()
        Me._Command1_21 = New System.Windows.Forms.Button()
        Me._Command1_20 = New System.Windows.Forms.Button()
        Me._Command1_19 = New System.Windows.Forms.Button()
        Me._Command1_18 = New System.Windows.Forms.Button()
        Me._Command1_17 = New System.Windows.Forms.Button()
        Me._Command1_16 = New System.Windows.Forms.Button()
        Me._Command1_15 = New System.Windows.Forms.Button()
        Me._Command1_14 = New System.Windows.Forms.Button()
        Me._Command1_13 = New System.Windows.Forms.Button()
        Me._Command1_12 = New System.Windows.Forms.Button()
        Me._Command1_11 = New System.Windows.Forms.Button()
        Me._Command1_10 = New System.Windows.Forms.Button()
        Me._Command1_9 = New System.Windows.Forms.Button()
        Me._Command1_8 = New System.Windows.Forms.Button()
        Me._Command1_7 = New System.Windows.Forms.Button()
        Me._Command1_6 = New System.Windows.Forms.Button()
        Me._Command1_5 = New System.Windows.Forms.Button()
        Me._Command1_4 = New System.Windows.Forms.Button()
        Me._Command1_3 = New System.Windows.Forms.Button()
        Me._Command1_2 = New System.Windows.Forms.Button()
        Me._Command1_1 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me._Command1_0 = New System.Windows.Forms.Button()
        Me.TabStrip1 = New System.Windows.Forms.TabControl()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.Font = New System.Drawing.Font("宋体", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(336, 152)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(105, 97)
        Me.Command4.TabIndex = 84
        Me.Command4.UseVisualStyleBackColor = False
        '
        '_Command1_80
        '
        Me._Command1_80.BackColor = System.Drawing.Color.White
        Me._Command1_80.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_80.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_80.Location = New System.Drawing.Point(288, 224)
        Me._Command1_80.Name = "_Command1_80"
        Me._Command1_80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_80.Size = New System.Drawing.Size(33, 25)
        Me._Command1_80.TabIndex = 83
        Me._Command1_80.Text = "≈"
        Me._Command1_80.UseVisualStyleBackColor = False
        '
        '_Command1_79
        '
        Me._Command1_79.BackColor = System.Drawing.Color.White
        Me._Command1_79.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_79.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_79.Location = New System.Drawing.Point(256, 224)
        Me._Command1_79.Name = "_Command1_79"
        Me._Command1_79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_79.Size = New System.Drawing.Size(33, 25)
        Me._Command1_79.TabIndex = 82
        Me._Command1_79.Text = "≈"
        Me._Command1_79.UseVisualStyleBackColor = False
        '
        '_Command1_78
        '
        Me._Command1_78.BackColor = System.Drawing.Color.White
        Me._Command1_78.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_78.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_78.Location = New System.Drawing.Point(224, 224)
        Me._Command1_78.Name = "_Command1_78"
        Me._Command1_78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_78.Size = New System.Drawing.Size(33, 25)
        Me._Command1_78.TabIndex = 81
        Me._Command1_78.Text = "≈"
        Me._Command1_78.UseVisualStyleBackColor = False
        '
        '_Command1_77
        '
        Me._Command1_77.BackColor = System.Drawing.Color.White
        Me._Command1_77.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_77.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_77.Location = New System.Drawing.Point(192, 224)
        Me._Command1_77.Name = "_Command1_77"
        Me._Command1_77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_77.Size = New System.Drawing.Size(33, 25)
        Me._Command1_77.TabIndex = 80
        Me._Command1_77.Text = "≈"
        Me._Command1_77.UseVisualStyleBackColor = False
        '
        '_Command1_76
        '
        Me._Command1_76.BackColor = System.Drawing.Color.White
        Me._Command1_76.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_76.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_76.Location = New System.Drawing.Point(160, 224)
        Me._Command1_76.Name = "_Command1_76"
        Me._Command1_76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_76.Size = New System.Drawing.Size(33, 25)
        Me._Command1_76.TabIndex = 79
        Me._Command1_76.Text = "≈"
        Me._Command1_76.UseVisualStyleBackColor = False
        '
        '_Command1_75
        '
        Me._Command1_75.BackColor = System.Drawing.Color.White
        Me._Command1_75.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_75.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_75.Location = New System.Drawing.Point(128, 224)
        Me._Command1_75.Name = "_Command1_75"
        Me._Command1_75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_75.Size = New System.Drawing.Size(33, 25)
        Me._Command1_75.TabIndex = 78
        Me._Command1_75.Text = "≈"
        Me._Command1_75.UseVisualStyleBackColor = False
        '
        '_Command1_74
        '
        Me._Command1_74.BackColor = System.Drawing.Color.White
        Me._Command1_74.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_74.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_74.Location = New System.Drawing.Point(96, 224)
        Me._Command1_74.Name = "_Command1_74"
        Me._Command1_74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_74.Size = New System.Drawing.Size(33, 25)
        Me._Command1_74.TabIndex = 77
        Me._Command1_74.Text = "≈"
        Me._Command1_74.UseVisualStyleBackColor = False
        '
        '_Command1_73
        '
        Me._Command1_73.BackColor = System.Drawing.Color.White
        Me._Command1_73.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_73.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_73.Location = New System.Drawing.Point(64, 224)
        Me._Command1_73.Name = "_Command1_73"
        Me._Command1_73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_73.Size = New System.Drawing.Size(33, 25)
        Me._Command1_73.TabIndex = 76
        Me._Command1_73.Text = "≈"
        Me._Command1_73.UseVisualStyleBackColor = False
        '
        '_Command1_72
        '
        Me._Command1_72.BackColor = System.Drawing.Color.White
        Me._Command1_72.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_72.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_72.Location = New System.Drawing.Point(32, 224)
        Me._Command1_72.Name = "_Command1_72"
        Me._Command1_72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_72.Size = New System.Drawing.Size(33, 25)
        Me._Command1_72.TabIndex = 75
        Me._Command1_72.Text = "≈"
        Me._Command1_72.UseVisualStyleBackColor = False
        '
        '_Command1_71
        '
        Me._Command1_71.BackColor = System.Drawing.Color.White
        Me._Command1_71.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_71.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_71.Location = New System.Drawing.Point(288, 200)
        Me._Command1_71.Name = "_Command1_71"
        Me._Command1_71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_71.Size = New System.Drawing.Size(33, 25)
        Me._Command1_71.TabIndex = 74
        Me._Command1_71.Text = "≈"
        Me._Command1_71.UseVisualStyleBackColor = False
        '
        '_Command1_70
        '
        Me._Command1_70.BackColor = System.Drawing.Color.White
        Me._Command1_70.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_70.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_70.Location = New System.Drawing.Point(256, 200)
        Me._Command1_70.Name = "_Command1_70"
        Me._Command1_70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_70.Size = New System.Drawing.Size(33, 25)
        Me._Command1_70.TabIndex = 73
        Me._Command1_70.Text = "≈"
        Me._Command1_70.UseVisualStyleBackColor = False
        '
        '_Command1_69
        '
        Me._Command1_69.BackColor = System.Drawing.Color.White
        Me._Command1_69.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_69.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_69.Location = New System.Drawing.Point(224, 200)
        Me._Command1_69.Name = "_Command1_69"
        Me._Command1_69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_69.Size = New System.Drawing.Size(33, 25)
        Me._Command1_69.TabIndex = 72
        Me._Command1_69.Text = "≈"
        Me._Command1_69.UseVisualStyleBackColor = False
        '
        '_Command1_68
        '
        Me._Command1_68.BackColor = System.Drawing.Color.White
        Me._Command1_68.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_68.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_68.Location = New System.Drawing.Point(192, 200)
        Me._Command1_68.Name = "_Command1_68"
        Me._Command1_68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_68.Size = New System.Drawing.Size(33, 25)
        Me._Command1_68.TabIndex = 71
        Me._Command1_68.Text = "≈"
        Me._Command1_68.UseVisualStyleBackColor = False
        '
        '_Command1_67
        '
        Me._Command1_67.BackColor = System.Drawing.Color.White
        Me._Command1_67.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_67.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_67.Location = New System.Drawing.Point(160, 200)
        Me._Command1_67.Name = "_Command1_67"
        Me._Command1_67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_67.Size = New System.Drawing.Size(33, 25)
        Me._Command1_67.TabIndex = 70
        Me._Command1_67.Text = "≈"
        Me._Command1_67.UseVisualStyleBackColor = False
        '
        '_Command1_66
        '
        Me._Command1_66.BackColor = System.Drawing.Color.White
        Me._Command1_66.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_66.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_66.Location = New System.Drawing.Point(128, 200)
        Me._Command1_66.Name = "_Command1_66"
        Me._Command1_66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_66.Size = New System.Drawing.Size(33, 25)
        Me._Command1_66.TabIndex = 69
        Me._Command1_66.Text = "≈"
        Me._Command1_66.UseVisualStyleBackColor = False
        '
        '_Command1_65
        '
        Me._Command1_65.BackColor = System.Drawing.Color.White
        Me._Command1_65.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_65.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_65.Location = New System.Drawing.Point(96, 200)
        Me._Command1_65.Name = "_Command1_65"
        Me._Command1_65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_65.Size = New System.Drawing.Size(33, 25)
        Me._Command1_65.TabIndex = 68
        Me._Command1_65.Text = "≈"
        Me._Command1_65.UseVisualStyleBackColor = False
        '
        '_Command1_64
        '
        Me._Command1_64.BackColor = System.Drawing.Color.White
        Me._Command1_64.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_64.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_64.Location = New System.Drawing.Point(64, 200)
        Me._Command1_64.Name = "_Command1_64"
        Me._Command1_64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_64.Size = New System.Drawing.Size(33, 25)
        Me._Command1_64.TabIndex = 67
        Me._Command1_64.Text = "≈"
        Me._Command1_64.UseVisualStyleBackColor = False
        '
        '_Command1_63
        '
        Me._Command1_63.BackColor = System.Drawing.Color.White
        Me._Command1_63.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_63.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_63.Location = New System.Drawing.Point(32, 200)
        Me._Command1_63.Name = "_Command1_63"
        Me._Command1_63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_63.Size = New System.Drawing.Size(33, 25)
        Me._Command1_63.TabIndex = 66
        Me._Command1_63.Text = "≈"
        Me._Command1_63.UseVisualStyleBackColor = False
        '
        '_Command1_62
        '
        Me._Command1_62.BackColor = System.Drawing.Color.White
        Me._Command1_62.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_62.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_62.Location = New System.Drawing.Point(288, 176)
        Me._Command1_62.Name = "_Command1_62"
        Me._Command1_62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_62.Size = New System.Drawing.Size(33, 25)
        Me._Command1_62.TabIndex = 65
        Me._Command1_62.Text = "≈"
        Me._Command1_62.UseVisualStyleBackColor = False
        '
        '_Command1_61
        '
        Me._Command1_61.BackColor = System.Drawing.Color.White
        Me._Command1_61.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_61.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_61.Location = New System.Drawing.Point(256, 176)
        Me._Command1_61.Name = "_Command1_61"
        Me._Command1_61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_61.Size = New System.Drawing.Size(33, 25)
        Me._Command1_61.TabIndex = 64
        Me._Command1_61.Text = "≈"
        Me._Command1_61.UseVisualStyleBackColor = False
        '
        '_Command1_60
        '
        Me._Command1_60.BackColor = System.Drawing.Color.White
        Me._Command1_60.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_60.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_60.Location = New System.Drawing.Point(224, 176)
        Me._Command1_60.Name = "_Command1_60"
        Me._Command1_60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_60.Size = New System.Drawing.Size(33, 25)
        Me._Command1_60.TabIndex = 63
        Me._Command1_60.Text = "≈"
        Me._Command1_60.UseVisualStyleBackColor = False
        '
        '_Command1_59
        '
        Me._Command1_59.BackColor = System.Drawing.Color.White
        Me._Command1_59.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_59.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_59.Location = New System.Drawing.Point(192, 176)
        Me._Command1_59.Name = "_Command1_59"
        Me._Command1_59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_59.Size = New System.Drawing.Size(33, 25)
        Me._Command1_59.TabIndex = 62
        Me._Command1_59.Text = "≈"
        Me._Command1_59.UseVisualStyleBackColor = False
        '
        '_Command1_58
        '
        Me._Command1_58.BackColor = System.Drawing.Color.White
        Me._Command1_58.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_58.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_58.Location = New System.Drawing.Point(160, 176)
        Me._Command1_58.Name = "_Command1_58"
        Me._Command1_58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_58.Size = New System.Drawing.Size(33, 25)
        Me._Command1_58.TabIndex = 61
        Me._Command1_58.Text = "≈"
        Me._Command1_58.UseVisualStyleBackColor = False
        '
        '_Command1_57
        '
        Me._Command1_57.BackColor = System.Drawing.Color.White
        Me._Command1_57.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_57.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_57.Location = New System.Drawing.Point(128, 176)
        Me._Command1_57.Name = "_Command1_57"
        Me._Command1_57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_57.Size = New System.Drawing.Size(33, 25)
        Me._Command1_57.TabIndex = 60
        Me._Command1_57.Text = "≈"
        Me._Command1_57.UseVisualStyleBackColor = False
        '
        '_Command1_56
        '
        Me._Command1_56.BackColor = System.Drawing.Color.White
        Me._Command1_56.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_56.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_56.Location = New System.Drawing.Point(96, 176)
        Me._Command1_56.Name = "_Command1_56"
        Me._Command1_56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_56.Size = New System.Drawing.Size(33, 25)
        Me._Command1_56.TabIndex = 59
        Me._Command1_56.Text = "≈"
        Me._Command1_56.UseVisualStyleBackColor = False
        '
        '_Command1_55
        '
        Me._Command1_55.BackColor = System.Drawing.Color.White
        Me._Command1_55.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_55.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_55.Location = New System.Drawing.Point(64, 176)
        Me._Command1_55.Name = "_Command1_55"
        Me._Command1_55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_55.Size = New System.Drawing.Size(33, 25)
        Me._Command1_55.TabIndex = 58
        Me._Command1_55.Text = "≈"
        Me._Command1_55.UseVisualStyleBackColor = False
        '
        '_Command1_54
        '
        Me._Command1_54.BackColor = System.Drawing.Color.White
        Me._Command1_54.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_54.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_54.Location = New System.Drawing.Point(32, 176)
        Me._Command1_54.Name = "_Command1_54"
        Me._Command1_54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_54.Size = New System.Drawing.Size(33, 25)
        Me._Command1_54.TabIndex = 57
        Me._Command1_54.Text = "≈"
        Me._Command1_54.UseVisualStyleBackColor = False
        '
        '_Command1_53
        '
        Me._Command1_53.BackColor = System.Drawing.Color.White
        Me._Command1_53.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_53.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_53.Location = New System.Drawing.Point(288, 152)
        Me._Command1_53.Name = "_Command1_53"
        Me._Command1_53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_53.Size = New System.Drawing.Size(33, 25)
        Me._Command1_53.TabIndex = 56
        Me._Command1_53.Text = "≈"
        Me._Command1_53.UseVisualStyleBackColor = False
        '
        '_Command1_52
        '
        Me._Command1_52.BackColor = System.Drawing.Color.White
        Me._Command1_52.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_52.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_52.Location = New System.Drawing.Point(256, 152)
        Me._Command1_52.Name = "_Command1_52"
        Me._Command1_52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_52.Size = New System.Drawing.Size(33, 25)
        Me._Command1_52.TabIndex = 55
        Me._Command1_52.Text = "≈"
        Me._Command1_52.UseVisualStyleBackColor = False
        '
        '_Command1_51
        '
        Me._Command1_51.BackColor = System.Drawing.Color.White
        Me._Command1_51.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_51.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_51.Location = New System.Drawing.Point(224, 152)
        Me._Command1_51.Name = "_Command1_51"
        Me._Command1_51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_51.Size = New System.Drawing.Size(33, 25)
        Me._Command1_51.TabIndex = 54
        Me._Command1_51.Text = "≈"
        Me._Command1_51.UseVisualStyleBackColor = False
        '
        '_Command1_50
        '
        Me._Command1_50.BackColor = System.Drawing.Color.White
        Me._Command1_50.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_50.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_50.Location = New System.Drawing.Point(192, 152)
        Me._Command1_50.Name = "_Command1_50"
        Me._Command1_50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_50.Size = New System.Drawing.Size(33, 25)
        Me._Command1_50.TabIndex = 53
        Me._Command1_50.Text = "≈"
        Me._Command1_50.UseVisualStyleBackColor = False
        '
        '_Command1_49
        '
        Me._Command1_49.BackColor = System.Drawing.Color.White
        Me._Command1_49.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_49.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_49.Location = New System.Drawing.Point(160, 152)
        Me._Command1_49.Name = "_Command1_49"
        Me._Command1_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_49.Size = New System.Drawing.Size(33, 25)
        Me._Command1_49.TabIndex = 52
        Me._Command1_49.Text = "≈"
        Me._Command1_49.UseVisualStyleBackColor = False
        '
        '_Command1_48
        '
        Me._Command1_48.BackColor = System.Drawing.Color.White
        Me._Command1_48.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_48.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_48.Location = New System.Drawing.Point(128, 152)
        Me._Command1_48.Name = "_Command1_48"
        Me._Command1_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_48.Size = New System.Drawing.Size(33, 25)
        Me._Command1_48.TabIndex = 51
        Me._Command1_48.Text = "≈"
        Me._Command1_48.UseVisualStyleBackColor = False
        '
        '_Command1_47
        '
        Me._Command1_47.BackColor = System.Drawing.Color.White
        Me._Command1_47.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_47.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_47.Location = New System.Drawing.Point(96, 152)
        Me._Command1_47.Name = "_Command1_47"
        Me._Command1_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_47.Size = New System.Drawing.Size(33, 25)
        Me._Command1_47.TabIndex = 50
        Me._Command1_47.Text = "≈"
        Me._Command1_47.UseVisualStyleBackColor = False
        '
        '_Command1_46
        '
        Me._Command1_46.BackColor = System.Drawing.Color.White
        Me._Command1_46.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_46.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_46.Location = New System.Drawing.Point(64, 152)
        Me._Command1_46.Name = "_Command1_46"
        Me._Command1_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_46.Size = New System.Drawing.Size(33, 25)
        Me._Command1_46.TabIndex = 49
        Me._Command1_46.Text = "≈"
        Me._Command1_46.UseVisualStyleBackColor = False
        '
        '_Command1_45
        '
        Me._Command1_45.BackColor = System.Drawing.Color.White
        Me._Command1_45.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_45.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_45.Location = New System.Drawing.Point(32, 152)
        Me._Command1_45.Name = "_Command1_45"
        Me._Command1_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_45.Size = New System.Drawing.Size(33, 25)
        Me._Command1_45.TabIndex = 48
        Me._Command1_45.Text = "≈"
        Me._Command1_45.UseVisualStyleBackColor = False
        '
        '_Command1_44
        '
        Me._Command1_44.BackColor = System.Drawing.Color.White
        Me._Command1_44.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_44.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_44.Location = New System.Drawing.Point(288, 128)
        Me._Command1_44.Name = "_Command1_44"
        Me._Command1_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_44.Size = New System.Drawing.Size(33, 25)
        Me._Command1_44.TabIndex = 47
        Me._Command1_44.Text = "≈"
        Me._Command1_44.UseVisualStyleBackColor = False
        '
        '_Command1_43
        '
        Me._Command1_43.BackColor = System.Drawing.Color.White
        Me._Command1_43.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_43.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_43.Location = New System.Drawing.Point(256, 128)
        Me._Command1_43.Name = "_Command1_43"
        Me._Command1_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_43.Size = New System.Drawing.Size(33, 25)
        Me._Command1_43.TabIndex = 46
        Me._Command1_43.Text = "≈"
        Me._Command1_43.UseVisualStyleBackColor = False
        '
        '_Command1_42
        '
        Me._Command1_42.BackColor = System.Drawing.Color.White
        Me._Command1_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_42.Location = New System.Drawing.Point(224, 128)
        Me._Command1_42.Name = "_Command1_42"
        Me._Command1_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_42.Size = New System.Drawing.Size(33, 25)
        Me._Command1_42.TabIndex = 45
        Me._Command1_42.Text = "≈"
        Me._Command1_42.UseVisualStyleBackColor = False
        '
        '_Command1_41
        '
        Me._Command1_41.BackColor = System.Drawing.Color.White
        Me._Command1_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_41.Location = New System.Drawing.Point(192, 128)
        Me._Command1_41.Name = "_Command1_41"
        Me._Command1_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_41.Size = New System.Drawing.Size(33, 25)
        Me._Command1_41.TabIndex = 44
        Me._Command1_41.Text = "≈"
        Me._Command1_41.UseVisualStyleBackColor = False
        '
        '_Command1_40
        '
        Me._Command1_40.BackColor = System.Drawing.Color.White
        Me._Command1_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_40.Location = New System.Drawing.Point(160, 128)
        Me._Command1_40.Name = "_Command1_40"
        Me._Command1_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_40.Size = New System.Drawing.Size(33, 25)
        Me._Command1_40.TabIndex = 43
        Me._Command1_40.Text = "≈"
        Me._Command1_40.UseVisualStyleBackColor = False
        '
        '_Command1_39
        '
        Me._Command1_39.BackColor = System.Drawing.Color.White
        Me._Command1_39.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_39.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_39.Location = New System.Drawing.Point(128, 128)
        Me._Command1_39.Name = "_Command1_39"
        Me._Command1_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_39.Size = New System.Drawing.Size(33, 25)
        Me._Command1_39.TabIndex = 42
        Me._Command1_39.Text = "≈"
        Me._Command1_39.UseVisualStyleBackColor = False
        '
        '_Command1_38
        '
        Me._Command1_38.BackColor = System.Drawing.Color.White
        Me._Command1_38.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_38.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_38.Location = New System.Drawing.Point(96, 128)
        Me._Command1_38.Name = "_Command1_38"
        Me._Command1_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_38.Size = New System.Drawing.Size(33, 25)
        Me._Command1_38.TabIndex = 41
        Me._Command1_38.Text = "≈"
        Me._Command1_38.UseVisualStyleBackColor = False
        '
        '_Command1_37
        '
        Me._Command1_37.BackColor = System.Drawing.Color.White
        Me._Command1_37.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_37.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_37.Location = New System.Drawing.Point(64, 128)
        Me._Command1_37.Name = "_Command1_37"
        Me._Command1_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_37.Size = New System.Drawing.Size(33, 25)
        Me._Command1_37.TabIndex = 40
        Me._Command1_37.Text = "≈"
        Me._Command1_37.UseVisualStyleBackColor = False
        '
        '_Command1_36
        '
        Me._Command1_36.BackColor = System.Drawing.Color.White
        Me._Command1_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_36.Location = New System.Drawing.Point(32, 128)
        Me._Command1_36.Name = "_Command1_36"
        Me._Command1_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_36.Size = New System.Drawing.Size(33, 25)
        Me._Command1_36.TabIndex = 39
        Me._Command1_36.Text = "≈"
        Me._Command1_36.UseVisualStyleBackColor = False
        '
        '_Command1_35
        '
        Me._Command1_35.BackColor = System.Drawing.Color.White
        Me._Command1_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_35.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_35.Location = New System.Drawing.Point(288, 104)
        Me._Command1_35.Name = "_Command1_35"
        Me._Command1_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_35.Size = New System.Drawing.Size(33, 25)
        Me._Command1_35.TabIndex = 38
        Me._Command1_35.Text = "≈"
        Me._Command1_35.UseVisualStyleBackColor = False
        '
        '_Command1_34
        '
        Me._Command1_34.BackColor = System.Drawing.Color.White
        Me._Command1_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_34.Location = New System.Drawing.Point(256, 104)
        Me._Command1_34.Name = "_Command1_34"
        Me._Command1_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_34.Size = New System.Drawing.Size(33, 25)
        Me._Command1_34.TabIndex = 37
        Me._Command1_34.Text = "≈"
        Me._Command1_34.UseVisualStyleBackColor = False
        '
        '_Command1_33
        '
        Me._Command1_33.BackColor = System.Drawing.Color.White
        Me._Command1_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_33.Location = New System.Drawing.Point(224, 104)
        Me._Command1_33.Name = "_Command1_33"
        Me._Command1_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_33.Size = New System.Drawing.Size(33, 25)
        Me._Command1_33.TabIndex = 36
        Me._Command1_33.Text = "≈"
        Me._Command1_33.UseVisualStyleBackColor = False
        '
        '_Command1_32
        '
        Me._Command1_32.BackColor = System.Drawing.Color.White
        Me._Command1_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_32.Location = New System.Drawing.Point(192, 104)
        Me._Command1_32.Name = "_Command1_32"
        Me._Command1_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_32.Size = New System.Drawing.Size(33, 25)
        Me._Command1_32.TabIndex = 35
        Me._Command1_32.Text = "≈"
        Me._Command1_32.UseVisualStyleBackColor = False
        '
        '_Command1_31
        '
        Me._Command1_31.BackColor = System.Drawing.Color.White
        Me._Command1_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_31.Location = New System.Drawing.Point(160, 104)
        Me._Command1_31.Name = "_Command1_31"
        Me._Command1_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_31.Size = New System.Drawing.Size(33, 25)
        Me._Command1_31.TabIndex = 34
        Me._Command1_31.Text = "≈"
        Me._Command1_31.UseVisualStyleBackColor = False
        '
        '_Command1_30
        '
        Me._Command1_30.BackColor = System.Drawing.Color.White
        Me._Command1_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_30.Location = New System.Drawing.Point(128, 104)
        Me._Command1_30.Name = "_Command1_30"
        Me._Command1_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_30.Size = New System.Drawing.Size(33, 25)
        Me._Command1_30.TabIndex = 33
        Me._Command1_30.Text = "≈"
        Me._Command1_30.UseVisualStyleBackColor = False
        '
        '_Command1_29
        '
        Me._Command1_29.BackColor = System.Drawing.Color.White
        Me._Command1_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_29.Location = New System.Drawing.Point(96, 104)
        Me._Command1_29.Name = "_Command1_29"
        Me._Command1_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_29.Size = New System.Drawing.Size(33, 25)
        Me._Command1_29.TabIndex = 32
        Me._Command1_29.Text = "≈"
        Me._Command1_29.UseVisualStyleBackColor = False
        '
        '_Command1_28
        '
        Me._Command1_28.BackColor = System.Drawing.Color.White
        Me._Command1_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_28.Location = New System.Drawing.Point(64, 104)
        Me._Command1_28.Name = "_Command1_28"
        Me._Command1_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_28.Size = New System.Drawing.Size(33, 25)
        Me._Command1_28.TabIndex = 31
        Me._Command1_28.Text = "≈"
        Me._Command1_28.UseVisualStyleBackColor = False
        '
        '_Command1_27
        '
        Me._Command1_27.BackColor = System.Drawing.Color.White
        Me._Command1_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_27.Location = New System.Drawing.Point(32, 104)
        Me._Command1_27.Name = "_Command1_27"
        Me._Command1_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_27.Size = New System.Drawing.Size(33, 25)
        Me._Command1_27.TabIndex = 30
        Me._Command1_27.Text = "≈"
        Me._Command1_27.UseVisualStyleBackColor = False
        '
        '_Command1_26
        '
        Me._Command1_26.BackColor = System.Drawing.Color.White
        Me._Command1_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_26.Location = New System.Drawing.Point(288, 80)
        Me._Command1_26.Name = "_Command1_26"
        Me._Command1_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_26.Size = New System.Drawing.Size(33, 25)
        Me._Command1_26.TabIndex = 29
        Me._Command1_26.Text = "≈"
        Me._Command1_26.UseVisualStyleBackColor = False
        '
        '_Command1_25
        '
        Me._Command1_25.BackColor = System.Drawing.Color.White
        Me._Command1_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_25.Location = New System.Drawing.Point(256, 80)
        Me._Command1_25.Name = "_Command1_25"
        Me._Command1_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_25.Size = New System.Drawing.Size(33, 25)
        Me._Command1_25.TabIndex = 28
        Me._Command1_25.Text = "≈"
        Me._Command1_25.UseVisualStyleBackColor = False
        '
        '_Command1_24
        '
        Me._Command1_24.BackColor = System.Drawing.Color.White
        Me._Command1_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_24.Location = New System.Drawing.Point(224, 80)
        Me._Command1_24.Name = "_Command1_24"
        Me._Command1_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_24.Size = New System.Drawing.Size(33, 25)
        Me._Command1_24.TabIndex = 27
        Me._Command1_24.Text = "≈"
        Me._Command1_24.UseVisualStyleBackColor = False
        '
        '_Command1_23
        '
        Me._Command1_23.BackColor = System.Drawing.Color.White
        Me._Command1_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_23.Location = New System.Drawing.Point(192, 80)
        Me._Command1_23.Name = "_Command1_23"
        Me._Command1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_23.Size = New System.Drawing.Size(33, 25)
        Me._Command1_23.TabIndex = 26
        Me._Command1_23.Text = "≈"
        Me._Command1_23.UseVisualStyleBackColor = False
        '
        '_Command1_22
        '
        Me._Command1_22.BackColor = System.Drawing.Color.White
        Me._Command1_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_22.Location = New System.Drawing.Point(160, 80)
        Me._Command1_22.Name = "_Command1_22"
        Me._Command1_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_22.Size = New System.Drawing.Size(33, 25)
        Me._Command1_22.TabIndex = 25
        Me._Command1_22.Text = "≈"
        Me._Command1_22.UseVisualStyleBackColor = False
        '
        '_Command1_21
        '
        Me._Command1_21.BackColor = System.Drawing.Color.White
        Me._Command1_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_21.Location = New System.Drawing.Point(128, 80)
        Me._Command1_21.Name = "_Command1_21"
        Me._Command1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_21.Size = New System.Drawing.Size(33, 25)
        Me._Command1_21.TabIndex = 24
        Me._Command1_21.Text = "≈"
        Me._Command1_21.UseVisualStyleBackColor = False
        '
        '_Command1_20
        '
        Me._Command1_20.BackColor = System.Drawing.Color.White
        Me._Command1_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_20.Location = New System.Drawing.Point(96, 80)
        Me._Command1_20.Name = "_Command1_20"
        Me._Command1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_20.Size = New System.Drawing.Size(33, 25)
        Me._Command1_20.TabIndex = 23
        Me._Command1_20.Text = "≈"
        Me._Command1_20.UseVisualStyleBackColor = False
        '
        '_Command1_19
        '
        Me._Command1_19.BackColor = System.Drawing.Color.White
        Me._Command1_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_19.Location = New System.Drawing.Point(64, 80)
        Me._Command1_19.Name = "_Command1_19"
        Me._Command1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_19.Size = New System.Drawing.Size(33, 25)
        Me._Command1_19.TabIndex = 22
        Me._Command1_19.Text = "≈"
        Me._Command1_19.UseVisualStyleBackColor = False
        '
        '_Command1_18
        '
        Me._Command1_18.BackColor = System.Drawing.Color.White
        Me._Command1_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_18.Location = New System.Drawing.Point(32, 80)
        Me._Command1_18.Name = "_Command1_18"
        Me._Command1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_18.Size = New System.Drawing.Size(33, 25)
        Me._Command1_18.TabIndex = 21
        Me._Command1_18.Text = "≈"
        Me._Command1_18.UseVisualStyleBackColor = False
        '
        '_Command1_17
        '
        Me._Command1_17.BackColor = System.Drawing.Color.White
        Me._Command1_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_17.Location = New System.Drawing.Point(288, 56)
        Me._Command1_17.Name = "_Command1_17"
        Me._Command1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_17.Size = New System.Drawing.Size(33, 25)
        Me._Command1_17.TabIndex = 20
        Me._Command1_17.Text = "≈"
        Me._Command1_17.UseVisualStyleBackColor = False
        '
        '_Command1_16
        '
        Me._Command1_16.BackColor = System.Drawing.Color.White
        Me._Command1_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_16.Location = New System.Drawing.Point(256, 56)
        Me._Command1_16.Name = "_Command1_16"
        Me._Command1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_16.Size = New System.Drawing.Size(33, 25)
        Me._Command1_16.TabIndex = 19
        Me._Command1_16.Text = "≈"
        Me._Command1_16.UseVisualStyleBackColor = False
        '
        '_Command1_15
        '
        Me._Command1_15.BackColor = System.Drawing.Color.White
        Me._Command1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_15.Location = New System.Drawing.Point(224, 56)
        Me._Command1_15.Name = "_Command1_15"
        Me._Command1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_15.Size = New System.Drawing.Size(33, 25)
        Me._Command1_15.TabIndex = 18
        Me._Command1_15.Text = "≈"
        Me._Command1_15.UseVisualStyleBackColor = False
        '
        '_Command1_14
        '
        Me._Command1_14.BackColor = System.Drawing.Color.White
        Me._Command1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_14.Location = New System.Drawing.Point(192, 56)
        Me._Command1_14.Name = "_Command1_14"
        Me._Command1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_14.Size = New System.Drawing.Size(33, 25)
        Me._Command1_14.TabIndex = 17
        Me._Command1_14.Text = "≈"
        Me._Command1_14.UseVisualStyleBackColor = False
        '
        '_Command1_13
        '
        Me._Command1_13.BackColor = System.Drawing.Color.White
        Me._Command1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_13.Location = New System.Drawing.Point(160, 56)
        Me._Command1_13.Name = "_Command1_13"
        Me._Command1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_13.Size = New System.Drawing.Size(33, 25)
        Me._Command1_13.TabIndex = 16
        Me._Command1_13.Text = "≈"
        Me._Command1_13.UseVisualStyleBackColor = False
        '
        '_Command1_12
        '
        Me._Command1_12.BackColor = System.Drawing.Color.White
        Me._Command1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_12.Location = New System.Drawing.Point(128, 56)
        Me._Command1_12.Name = "_Command1_12"
        Me._Command1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_12.Size = New System.Drawing.Size(33, 25)
        Me._Command1_12.TabIndex = 15
        Me._Command1_12.Text = "≈"
        Me._Command1_12.UseVisualStyleBackColor = False
        '
        '_Command1_11
        '
        Me._Command1_11.BackColor = System.Drawing.Color.White
        Me._Command1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_11.Location = New System.Drawing.Point(96, 56)
        Me._Command1_11.Name = "_Command1_11"
        Me._Command1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_11.Size = New System.Drawing.Size(33, 25)
        Me._Command1_11.TabIndex = 14
        Me._Command1_11.Text = "≈"
        Me._Command1_11.UseVisualStyleBackColor = False
        '
        '_Command1_10
        '
        Me._Command1_10.BackColor = System.Drawing.Color.White
        Me._Command1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_10.Location = New System.Drawing.Point(64, 56)
        Me._Command1_10.Name = "_Command1_10"
        Me._Command1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_10.Size = New System.Drawing.Size(33, 25)
        Me._Command1_10.TabIndex = 13
        Me._Command1_10.Text = "≈"
        Me._Command1_10.UseVisualStyleBackColor = False
        '
        '_Command1_9
        '
        Me._Command1_9.BackColor = System.Drawing.Color.White
        Me._Command1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_9.Location = New System.Drawing.Point(32, 56)
        Me._Command1_9.Name = "_Command1_9"
        Me._Command1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_9.Size = New System.Drawing.Size(33, 25)
        Me._Command1_9.TabIndex = 12
        Me._Command1_9.Text = "≈"
        Me._Command1_9.UseVisualStyleBackColor = False
        '
        '_Command1_8
        '
        Me._Command1_8.BackColor = System.Drawing.Color.White
        Me._Command1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_8.Location = New System.Drawing.Point(288, 32)
        Me._Command1_8.Name = "_Command1_8"
        Me._Command1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_8.Size = New System.Drawing.Size(33, 25)
        Me._Command1_8.TabIndex = 11
        Me._Command1_8.Text = "≈"
        Me._Command1_8.UseVisualStyleBackColor = False
        '
        '_Command1_7
        '
        Me._Command1_7.BackColor = System.Drawing.Color.White
        Me._Command1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_7.Location = New System.Drawing.Point(256, 32)
        Me._Command1_7.Name = "_Command1_7"
        Me._Command1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_7.Size = New System.Drawing.Size(33, 25)
        Me._Command1_7.TabIndex = 10
        Me._Command1_7.Text = "≈"
        Me._Command1_7.UseVisualStyleBackColor = False
        '
        '_Command1_6
        '
        Me._Command1_6.BackColor = System.Drawing.Color.White
        Me._Command1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_6.Location = New System.Drawing.Point(224, 32)
        Me._Command1_6.Name = "_Command1_6"
        Me._Command1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_6.Size = New System.Drawing.Size(33, 25)
        Me._Command1_6.TabIndex = 9
        Me._Command1_6.Text = "≈"
        Me._Command1_6.UseVisualStyleBackColor = False
        '
        '_Command1_5
        '
        Me._Command1_5.BackColor = System.Drawing.Color.White
        Me._Command1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_5.Location = New System.Drawing.Point(192, 32)
        Me._Command1_5.Name = "_Command1_5"
        Me._Command1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_5.Size = New System.Drawing.Size(33, 25)
        Me._Command1_5.TabIndex = 8
        Me._Command1_5.Text = "≈"
        Me._Command1_5.UseVisualStyleBackColor = False
        '
        '_Command1_4
        '
        Me._Command1_4.BackColor = System.Drawing.Color.White
        Me._Command1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_4.Location = New System.Drawing.Point(160, 32)
        Me._Command1_4.Name = "_Command1_4"
        Me._Command1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_4.Size = New System.Drawing.Size(33, 25)
        Me._Command1_4.TabIndex = 7
        Me._Command1_4.Text = "≈"
        Me._Command1_4.UseVisualStyleBackColor = False
        '
        '_Command1_3
        '
        Me._Command1_3.BackColor = System.Drawing.Color.White
        Me._Command1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_3.Location = New System.Drawing.Point(128, 32)
        Me._Command1_3.Name = "_Command1_3"
        Me._Command1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_3.Size = New System.Drawing.Size(33, 25)
        Me._Command1_3.TabIndex = 6
        Me._Command1_3.Text = "≈"
        Me._Command1_3.UseVisualStyleBackColor = False
        '
        '_Command1_2
        '
        Me._Command1_2.BackColor = System.Drawing.Color.White
        Me._Command1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_2.Location = New System.Drawing.Point(96, 32)
        Me._Command1_2.Name = "_Command1_2"
        Me._Command1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_2.Size = New System.Drawing.Size(33, 25)
        Me._Command1_2.TabIndex = 5
        Me._Command1_2.Text = "≈"
        Me._Command1_2.UseVisualStyleBackColor = False
        '
        '_Command1_1
        '
        Me._Command1_1.BackColor = System.Drawing.Color.White
        Me._Command1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_1.Location = New System.Drawing.Point(64, 32)
        Me._Command1_1.Name = "_Command1_1"
        Me._Command1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_1.Size = New System.Drawing.Size(33, 25)
        Me._Command1_1.TabIndex = 4
        Me._Command1_1.Text = "≈"
        Me._Command1_1.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(352, 104)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(65, 25)
        Me.Command3.TabIndex = 2
        Me.Command3.Text = "取消"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(352, 56)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(65, 25)
        Me.Command2.TabIndex = 1
        Me.Command2.Text = "插入"
        Me.Command2.UseVisualStyleBackColor = False
        '
        '_Command1_0
        '
        Me._Command1_0.BackColor = System.Drawing.Color.White
        Me._Command1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command1_0.Location = New System.Drawing.Point(32, 32)
        Me._Command1_0.Name = "_Command1_0"
        Me._Command1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command1_0.Size = New System.Drawing.Size(33, 25)
        Me._Command1_0.TabIndex = 0
        Me._Command1_0.Text = "1"
        Me._Command1_0.UseVisualStyleBackColor = False
        '
        'TabStrip1
        '
        Me.TabStrip1.Location = New System.Drawing.Point(32, 35)
        Me.TabStrip1.Name = "TabStrip1"
        Me.TabStrip1.SelectedIndex = 0
        Me.TabStrip1.Size = New System.Drawing.Size(289, 215)
        Me.TabStrip1.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(10, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(355, 26)
        Me.TabControl1.TabIndex = 85
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(347, 1)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "单位符号"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(192, 0)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "标点符号"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(192, 0)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "特殊符号"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(192, 0)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "数学符号"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(192, 0)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "拼音"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Location = New System.Drawing.Point(4, 21)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(192, 0)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "数字序号"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'MY_CHARE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(445, 262)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Command4)
        Me.Controls.Add(Me._Command1_80)
        Me.Controls.Add(Me._Command1_79)
        Me.Controls.Add(Me._Command1_78)
        Me.Controls.Add(Me._Command1_77)
        Me.Controls.Add(Me._Command1_76)
        Me.Controls.Add(Me._Command1_75)
        Me.Controls.Add(Me._Command1_74)
        Me.Controls.Add(Me._Command1_73)
        Me.Controls.Add(Me._Command1_72)
        Me.Controls.Add(Me._Command1_71)
        Me.Controls.Add(Me._Command1_70)
        Me.Controls.Add(Me._Command1_69)
        Me.Controls.Add(Me._Command1_68)
        Me.Controls.Add(Me._Command1_67)
        Me.Controls.Add(Me._Command1_66)
        Me.Controls.Add(Me._Command1_65)
        Me.Controls.Add(Me._Command1_64)
        Me.Controls.Add(Me._Command1_63)
        Me.Controls.Add(Me._Command1_62)
        Me.Controls.Add(Me._Command1_61)
        Me.Controls.Add(Me._Command1_60)
        Me.Controls.Add(Me._Command1_59)
        Me.Controls.Add(Me._Command1_58)
        Me.Controls.Add(Me._Command1_57)
        Me.Controls.Add(Me._Command1_56)
        Me.Controls.Add(Me._Command1_55)
        Me.Controls.Add(Me._Command1_54)
        Me.Controls.Add(Me._Command1_53)
        Me.Controls.Add(Me._Command1_52)
        Me.Controls.Add(Me._Command1_51)
        Me.Controls.Add(Me._Command1_50)
        Me.Controls.Add(Me._Command1_49)
        Me.Controls.Add(Me._Command1_48)
        Me.Controls.Add(Me._Command1_47)
        Me.Controls.Add(Me._Command1_46)
        Me.Controls.Add(Me._Command1_45)
        Me.Controls.Add(Me._Command1_44)
        Me.Controls.Add(Me._Command1_43)
        Me.Controls.Add(Me._Command1_42)
        Me.Controls.Add(Me._Command1_41)
        Me.Controls.Add(Me._Command1_40)
        Me.Controls.Add(Me._Command1_39)
        Me.Controls.Add(Me._Command1_38)
        Me.Controls.Add(Me._Command1_37)
        Me.Controls.Add(Me._Command1_36)
        Me.Controls.Add(Me._Command1_35)
        Me.Controls.Add(Me._Command1_34)
        Me.Controls.Add(Me._Command1_33)
        Me.Controls.Add(Me._Command1_32)
        Me.Controls.Add(Me._Command1_31)
        Me.Controls.Add(Me._Command1_30)
        Me.Controls.Add(Me._Command1_29)
        Me.Controls.Add(Me._Command1_28)
        Me.Controls.Add(Me._Command1_27)
        Me.Controls.Add(Me._Command1_26)
        Me.Controls.Add(Me._Command1_25)
        Me.Controls.Add(Me._Command1_24)
        Me.Controls.Add(Me._Command1_23)
        Me.Controls.Add(Me._Command1_22)
        Me.Controls.Add(Me._Command1_21)
        Me.Controls.Add(Me._Command1_20)
        Me.Controls.Add(Me._Command1_19)
        Me.Controls.Add(Me._Command1_18)
        Me.Controls.Add(Me._Command1_17)
        Me.Controls.Add(Me._Command1_16)
        Me.Controls.Add(Me._Command1_15)
        Me.Controls.Add(Me._Command1_14)
        Me.Controls.Add(Me._Command1_13)
        Me.Controls.Add(Me._Command1_12)
        Me.Controls.Add(Me._Command1_11)
        Me.Controls.Add(Me._Command1_10)
        Me.Controls.Add(Me._Command1_9)
        Me.Controls.Add(Me._Command1_8)
        Me.Controls.Add(Me._Command1_7)
        Me.Controls.Add(Me._Command1_6)
        Me.Controls.Add(Me._Command1_5)
        Me.Controls.Add(Me._Command1_4)
        Me.Controls.Add(Me._Command1_3)
        Me.Controls.Add(Me._Command1_2)
        Me.Controls.Add(Me._Command1_1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me._Command1_0)
        Me.Controls.Add(Me.TabStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "MY_CHARE"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "特殊字符"
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
#End Region
End Class
