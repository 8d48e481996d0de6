<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LINE7
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.xBox1 = New System.Windows.Forms.TextBox
        Me.xBox2 = New System.Windows.Forms.TextBox
        Me.xBox3 = New System.Windows.Forms.TextBox
        Me.xBox4 = New System.Windows.Forms.TextBox
        Me.xBox5 = New System.Windows.Forms.TextBox
        Me.xBox6 = New System.Windows.Forms.TextBox
        Me.xBox7 = New System.Windows.Forms.TextBox
        Me.xBox8 = New System.Windows.Forms.TextBox
        Me.xBox9 = New System.Windows.Forms.TextBox
        Me.xBox10 = New System.Windows.Forms.TextBox
        Me.YBox10 = New System.Windows.Forms.TextBox
        Me.YBox9 = New System.Windows.Forms.TextBox
        Me.YBox8 = New System.Windows.Forms.TextBox
        Me.YBox7 = New System.Windows.Forms.TextBox
        Me.YBox6 = New System.Windows.Forms.TextBox
        Me.YBox5 = New System.Windows.Forms.TextBox
        Me.YBox4 = New System.Windows.Forms.TextBox
        Me.YBox3 = New System.Windows.Forms.TextBox
        Me.YBox2 = New System.Windows.Forms.TextBox
        Me.YBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TILTBox2 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.xBox11 = New System.Windows.Forms.TextBox
        Me.xBox13 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.xBox12 = New System.Windows.Forms.TextBox
        Me.xBox14 = New System.Windows.Forms.TextBox
        Me.xBox15 = New System.Windows.Forms.TextBox
        Me.xBox16 = New System.Windows.Forms.TextBox
        Me.xBox17 = New System.Windows.Forms.TextBox
        Me.xBox18 = New System.Windows.Forms.TextBox
        Me.xBox19 = New System.Windows.Forms.TextBox
        Me.xBox110 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TILTBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(207, 194)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "一个圆方图"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(399, 194)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "二个圆方图"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(120, 194)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "一个方图"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(484, 194)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "一个饼图"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'xBox1
        '
        Me.xBox1.Location = New System.Drawing.Point(52, 20)
        Me.xBox1.Name = "xBox1"
        Me.xBox1.Size = New System.Drawing.Size(50, 21)
        Me.xBox1.TabIndex = 5
        '
        'xBox2
        '
        Me.xBox2.Location = New System.Drawing.Point(108, 20)
        Me.xBox2.Name = "xBox2"
        Me.xBox2.Size = New System.Drawing.Size(50, 21)
        Me.xBox2.TabIndex = 6
        '
        'xBox3
        '
        Me.xBox3.Location = New System.Drawing.Point(164, 20)
        Me.xBox3.Name = "xBox3"
        Me.xBox3.Size = New System.Drawing.Size(50, 21)
        Me.xBox3.TabIndex = 7
        '
        'xBox4
        '
        Me.xBox4.Location = New System.Drawing.Point(220, 20)
        Me.xBox4.Name = "xBox4"
        Me.xBox4.Size = New System.Drawing.Size(50, 21)
        Me.xBox4.TabIndex = 8
        '
        'xBox5
        '
        Me.xBox5.Location = New System.Drawing.Point(276, 20)
        Me.xBox5.Name = "xBox5"
        Me.xBox5.Size = New System.Drawing.Size(50, 21)
        Me.xBox5.TabIndex = 9
        '
        'xBox6
        '
        Me.xBox6.Location = New System.Drawing.Point(332, 20)
        Me.xBox6.Name = "xBox6"
        Me.xBox6.Size = New System.Drawing.Size(50, 21)
        Me.xBox6.TabIndex = 10
        '
        'xBox7
        '
        Me.xBox7.Location = New System.Drawing.Point(388, 20)
        Me.xBox7.Name = "xBox7"
        Me.xBox7.Size = New System.Drawing.Size(50, 21)
        Me.xBox7.TabIndex = 11
        '
        'xBox8
        '
        Me.xBox8.Location = New System.Drawing.Point(441, 20)
        Me.xBox8.Name = "xBox8"
        Me.xBox8.Size = New System.Drawing.Size(50, 21)
        Me.xBox8.TabIndex = 12
        '
        'xBox9
        '
        Me.xBox9.Location = New System.Drawing.Point(497, 20)
        Me.xBox9.Name = "xBox9"
        Me.xBox9.Size = New System.Drawing.Size(50, 21)
        Me.xBox9.TabIndex = 13
        '
        'xBox10
        '
        Me.xBox10.Location = New System.Drawing.Point(553, 20)
        Me.xBox10.Name = "xBox10"
        Me.xBox10.Size = New System.Drawing.Size(50, 21)
        Me.xBox10.TabIndex = 14
        '
        'YBox10
        '
        Me.YBox10.Location = New System.Drawing.Point(553, 78)
        Me.YBox10.Name = "YBox10"
        Me.YBox10.Size = New System.Drawing.Size(50, 21)
        Me.YBox10.TabIndex = 24
        '
        'YBox9
        '
        Me.YBox9.Location = New System.Drawing.Point(497, 78)
        Me.YBox9.Name = "YBox9"
        Me.YBox9.Size = New System.Drawing.Size(50, 21)
        Me.YBox9.TabIndex = 23
        '
        'YBox8
        '
        Me.YBox8.Location = New System.Drawing.Point(441, 78)
        Me.YBox8.Name = "YBox8"
        Me.YBox8.Size = New System.Drawing.Size(50, 21)
        Me.YBox8.TabIndex = 22
        '
        'YBox7
        '
        Me.YBox7.Location = New System.Drawing.Point(388, 78)
        Me.YBox7.Name = "YBox7"
        Me.YBox7.Size = New System.Drawing.Size(50, 21)
        Me.YBox7.TabIndex = 21
        '
        'YBox6
        '
        Me.YBox6.Location = New System.Drawing.Point(332, 78)
        Me.YBox6.Name = "YBox6"
        Me.YBox6.Size = New System.Drawing.Size(50, 21)
        Me.YBox6.TabIndex = 20
        '
        'YBox5
        '
        Me.YBox5.Location = New System.Drawing.Point(276, 78)
        Me.YBox5.Name = "YBox5"
        Me.YBox5.Size = New System.Drawing.Size(50, 21)
        Me.YBox5.TabIndex = 19
        '
        'YBox4
        '
        Me.YBox4.Location = New System.Drawing.Point(220, 78)
        Me.YBox4.Name = "YBox4"
        Me.YBox4.Size = New System.Drawing.Size(50, 21)
        Me.YBox4.TabIndex = 18
        '
        'YBox3
        '
        Me.YBox3.Location = New System.Drawing.Point(164, 78)
        Me.YBox3.Name = "YBox3"
        Me.YBox3.Size = New System.Drawing.Size(50, 21)
        Me.YBox3.TabIndex = 17
        '
        'YBox2
        '
        Me.YBox2.Location = New System.Drawing.Point(108, 78)
        Me.YBox2.Name = "YBox2"
        Me.YBox2.Size = New System.Drawing.Size(50, 21)
        Me.YBox2.TabIndex = 16
        '
        'YBox1
        '
        Me.YBox1.Location = New System.Drawing.Point(52, 78)
        Me.YBox1.Name = "YBox1"
        Me.YBox1.Size = New System.Drawing.Size(50, 21)
        Me.YBox1.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TILTBox2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.xBox11)
        Me.GroupBox1.Controls.Add(Me.xBox13)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.xBox12)
        Me.GroupBox1.Controls.Add(Me.xBox14)
        Me.GroupBox1.Controls.Add(Me.xBox15)
        Me.GroupBox1.Controls.Add(Me.xBox16)
        Me.GroupBox1.Controls.Add(Me.xBox17)
        Me.GroupBox1.Controls.Add(Me.xBox18)
        Me.GroupBox1.Controls.Add(Me.xBox19)
        Me.GroupBox1.Controls.Add(Me.xBox110)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TILTBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.xBox3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.xBox1)
        Me.GroupBox1.Controls.Add(Me.YBox10)
        Me.GroupBox1.Controls.Add(Me.xBox2)
        Me.GroupBox1.Controls.Add(Me.YBox9)
        Me.GroupBox1.Controls.Add(Me.xBox4)
        Me.GroupBox1.Controls.Add(Me.YBox8)
        Me.GroupBox1.Controls.Add(Me.xBox5)
        Me.GroupBox1.Controls.Add(Me.YBox7)
        Me.GroupBox1.Controls.Add(Me.xBox6)
        Me.GroupBox1.Controls.Add(Me.YBox6)
        Me.GroupBox1.Controls.Add(Me.xBox7)
        Me.GroupBox1.Controls.Add(Me.YBox5)
        Me.GroupBox1.Controls.Add(Me.xBox8)
        Me.GroupBox1.Controls.Add(Me.YBox4)
        Me.GroupBox1.Controls.Add(Me.xBox9)
        Me.GroupBox1.Controls.Add(Me.YBox3)
        Me.GroupBox1.Controls.Add(Me.xBox10)
        Me.GroupBox1.Controls.Add(Me.YBox2)
        Me.GroupBox1.Controls.Add(Me.YBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(623, 171)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据输入"
        '
        'TILTBox2
        '
        Me.TILTBox2.Location = New System.Drawing.Point(52, 135)
        Me.TILTBox2.Name = "TILTBox2"
        Me.TILTBox2.Size = New System.Drawing.Size(551, 21)
        Me.TILTBox2.TabIndex = 42
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "标题 2"
        '
        'xBox11
        '
        Me.xBox11.Location = New System.Drawing.Point(51, 48)
        Me.xBox11.Name = "xBox11"
        Me.xBox11.Size = New System.Drawing.Size(50, 21)
        Me.xBox11.TabIndex = 40
        '
        'xBox13
        '
        Me.xBox13.Location = New System.Drawing.Point(163, 48)
        Me.xBox13.Name = "xBox13"
        Me.xBox13.Size = New System.Drawing.Size(50, 21)
        Me.xBox13.TabIndex = 31
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "纵轴 2"
        '
        'xBox12
        '
        Me.xBox12.Location = New System.Drawing.Point(107, 48)
        Me.xBox12.Name = "xBox12"
        Me.xBox12.Size = New System.Drawing.Size(50, 21)
        Me.xBox12.TabIndex = 30
        '
        'xBox14
        '
        Me.xBox14.Location = New System.Drawing.Point(219, 48)
        Me.xBox14.Name = "xBox14"
        Me.xBox14.Size = New System.Drawing.Size(50, 21)
        Me.xBox14.TabIndex = 32
        '
        'xBox15
        '
        Me.xBox15.Location = New System.Drawing.Point(275, 48)
        Me.xBox15.Name = "xBox15"
        Me.xBox15.Size = New System.Drawing.Size(50, 21)
        Me.xBox15.TabIndex = 33
        '
        'xBox16
        '
        Me.xBox16.Location = New System.Drawing.Point(331, 48)
        Me.xBox16.Name = "xBox16"
        Me.xBox16.Size = New System.Drawing.Size(50, 21)
        Me.xBox16.TabIndex = 34
        '
        'xBox17
        '
        Me.xBox17.Location = New System.Drawing.Point(387, 48)
        Me.xBox17.Name = "xBox17"
        Me.xBox17.Size = New System.Drawing.Size(50, 21)
        Me.xBox17.TabIndex = 35
        '
        'xBox18
        '
        Me.xBox18.Location = New System.Drawing.Point(440, 48)
        Me.xBox18.Name = "xBox18"
        Me.xBox18.Size = New System.Drawing.Size(50, 21)
        Me.xBox18.TabIndex = 36
        '
        'xBox19
        '
        Me.xBox19.Location = New System.Drawing.Point(496, 48)
        Me.xBox19.Name = "xBox19"
        Me.xBox19.Size = New System.Drawing.Size(50, 21)
        Me.xBox19.TabIndex = 37
        '
        'xBox110
        '
        Me.xBox110.Location = New System.Drawing.Point(552, 48)
        Me.xBox110.Name = "xBox110"
        Me.xBox110.Size = New System.Drawing.Size(50, 21)
        Me.xBox110.TabIndex = 38
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "标题 1"
        '
        'TILTBox1
        '
        Me.TILTBox1.Location = New System.Drawing.Point(52, 108)
        Me.TILTBox1.Name = "TILTBox1"
        Me.TILTBox1.Size = New System.Drawing.Size(551, 21)
        Me.TILTBox1.TabIndex = 28
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "横轴"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "纵轴 1"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(20, 198)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1.TabIndex = 26
        Me.CheckBox1.Text = "立体图形"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(301, 195)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 27
        Me.Button5.Text = "一个折线图"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'LINE7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 221)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "LINE7"
        Me.Text = "直方图"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents xBox1 As System.Windows.Forms.TextBox
    Friend WithEvents xBox2 As System.Windows.Forms.TextBox
    Friend WithEvents xBox3 As System.Windows.Forms.TextBox
    Friend WithEvents xBox4 As System.Windows.Forms.TextBox
    Friend WithEvents xBox5 As System.Windows.Forms.TextBox
    Friend WithEvents xBox6 As System.Windows.Forms.TextBox
    Friend WithEvents xBox7 As System.Windows.Forms.TextBox
    Friend WithEvents xBox8 As System.Windows.Forms.TextBox
    Friend WithEvents xBox9 As System.Windows.Forms.TextBox
    Friend WithEvents xBox10 As System.Windows.Forms.TextBox
    Friend WithEvents YBox10 As System.Windows.Forms.TextBox
    Friend WithEvents YBox9 As System.Windows.Forms.TextBox
    Friend WithEvents YBox8 As System.Windows.Forms.TextBox
    Friend WithEvents YBox7 As System.Windows.Forms.TextBox
    Friend WithEvents YBox6 As System.Windows.Forms.TextBox
    Friend WithEvents YBox5 As System.Windows.Forms.TextBox
    Friend WithEvents YBox4 As System.Windows.Forms.TextBox
    Friend WithEvents YBox3 As System.Windows.Forms.TextBox
    Friend WithEvents YBox2 As System.Windows.Forms.TextBox
    Friend WithEvents YBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TILTBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents xBox11 As System.Windows.Forms.TextBox
    Friend WithEvents xBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents xBox12 As System.Windows.Forms.TextBox
    Friend WithEvents xBox14 As System.Windows.Forms.TextBox
    Friend WithEvents xBox15 As System.Windows.Forms.TextBox
    Friend WithEvents xBox16 As System.Windows.Forms.TextBox
    Friend WithEvents xBox17 As System.Windows.Forms.TextBox
    Friend WithEvents xBox18 As System.Windows.Forms.TextBox
    Friend WithEvents xBox19 As System.Windows.Forms.TextBox
    Friend WithEvents xBox110 As System.Windows.Forms.TextBox
    Friend WithEvents TILTBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
