<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
#Region "Windows 窗体设计器生成的代码 "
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
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents cobServer As System.Windows.Forms.ComboBox
    Public WithEvents cmdLogin As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents lblDB As System.Windows.Forms.Label
    Public WithEvents lblServer As System.Windows.Forms.Label
    Public WithEvents fraLogin As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.WEBButton = New System.Windows.Forms.RadioButton
        Me.fraLogin = New System.Windows.Forms.GroupBox
        Me.SCEButton = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmdLogin = New System.Windows.Forms.Button
        Me.lblDB = New System.Windows.Forms.Label
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.cobServer = New System.Windows.Forms.ComboBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblServer = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.fraLogin.SuspendLayout()
        Me.SuspendLayout()
        '
        'WEBButton
        '
        Me.WEBButton.AutoSize = True
        Me.WEBButton.Checked = True
        Me.WEBButton.Location = New System.Drawing.Point(28, 70)
        Me.WEBButton.Name = "WEBButton"
        Me.WEBButton.Size = New System.Drawing.Size(149, 16)
        Me.WEBButton.TabIndex = 15
        Me.WEBButton.TabStop = True
        Me.WEBButton.Text = "网站WEB+SQL2005数据库"
        Me.ToolTip1.SetToolTip(Me.WEBButton, "必须建立WEB网站的WEB服务.")
        Me.WEBButton.UseVisualStyleBackColor = True
        '
        'fraLogin
        '
        Me.fraLogin.BackColor = System.Drawing.SystemColors.Control
        Me.fraLogin.Controls.Add(Me.SCEButton)
        Me.fraLogin.Controls.Add(Me.Button1)
        Me.fraLogin.Controls.Add(Me.cmdLogin)
        Me.fraLogin.Controls.Add(Me.WEBButton)
        Me.fraLogin.Controls.Add(Me.lblDB)
        Me.fraLogin.Controls.Add(Me.Combo1)
        Me.fraLogin.Controls.Add(Me.cobServer)
        Me.fraLogin.Controls.Add(Me.cmdCancel)
        Me.fraLogin.Controls.Add(Me.lblServer)
        Me.fraLogin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraLogin.Location = New System.Drawing.Point(0, -4)
        Me.fraLogin.Name = "fraLogin"
        Me.fraLogin.Padding = New System.Windows.Forms.Padding(0)
        Me.fraLogin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraLogin.Size = New System.Drawing.Size(339, 170)
        Me.fraLogin.TabIndex = 2
        Me.fraLogin.TabStop = False
        '
        'SCEButton
        '
        Me.SCEButton.AutoSize = True
        Me.SCEButton.Location = New System.Drawing.Point(185, 70)
        Me.SCEButton.Name = "SCEButton"
        Me.SCEButton.Size = New System.Drawing.Size(125, 16)
        Me.SCEButton.TabIndex = 18
        Me.SCEButton.Text = "本机SQL2005数据库"
        Me.SCEButton.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(143, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(85, 40)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "打开RTF文件(&O)"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdLogin
        '
        Me.cmdLogin.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLogin.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLogin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLogin.Location = New System.Drawing.Point(13, 100)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLogin.Size = New System.Drawing.Size(124, 40)
        Me.cmdLogin.TabIndex = 3
        Me.cmdLogin.Text = "登录(&L)"
        Me.cmdLogin.UseVisualStyleBackColor = False
        '
        'lblDB
        '
        Me.lblDB.AutoSize = True
        Me.lblDB.BackColor = System.Drawing.SystemColors.Control
        Me.lblDB.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDB.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblDB.ForeColor = System.Drawing.Color.Red
        Me.lblDB.Location = New System.Drawing.Point(202, 14)
        Me.lblDB.Name = "lblDB"
        Me.lblDB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDB.Size = New System.Drawing.Size(96, 16)
        Me.lblDB.TabIndex = 8
        Me.lblDB.Text = "学科资源库:"
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Items.AddRange(New Object() {"数学题库", "语文题库", "政治题库", "英语题库", "物理题库", "化学题库", "历史题库", "地理题库", "生物题库", "计算机题库"})
        Me.Combo1.Location = New System.Drawing.Point(205, 35)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(114, 22)
        Me.Combo1.TabIndex = 10
        Me.Combo1.Text = "数学题库"
        '
        'cobServer
        '
        Me.cobServer.BackColor = System.Drawing.SystemColors.Window
        Me.cobServer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cobServer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cobServer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cobServer.Location = New System.Drawing.Point(13, 33)
        Me.cobServer.Name = "cobServer"
        Me.cobServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cobServer.Size = New System.Drawing.Size(186, 24)
        Me.cobServer.TabIndex = 9
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(234, 100)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(85, 40)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "退出(&E)"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'lblServer
        '
        Me.lblServer.AutoSize = True
        Me.lblServer.BackColor = System.Drawing.SystemColors.Control
        Me.lblServer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblServer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblServer.ForeColor = System.Drawing.Color.Red
        Me.lblServer.Location = New System.Drawing.Point(25, 14)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblServer.Size = New System.Drawing.Size(144, 16)
        Me.lblServer.TabIndex = 7
        Me.lblServer.Text = "WEB地址:(http://)"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmLogin
        '
        Me.AcceptButton = Me.cmdLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(350, 174)
        Me.Controls.Add(Me.fraLogin)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "教学与题库远程登录"
        Me.fraLogin.ResumeLayout(False)
        Me.fraLogin.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WEBButton As System.Windows.Forms.RadioButton
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SCEButton As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
#End Region
End Class
