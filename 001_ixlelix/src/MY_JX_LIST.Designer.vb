<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MY_JX_LIST
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip
        Me.MY_SELFONT1 = New System.Windows.Forms.ToolStripButton
        Me.MY_SELFONT2 = New System.Windows.Forms.ToolStripButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.CoBKIM = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.MY_ZHJA = New System.Windows.Forms.ComboBox
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.MY_LYSH = New System.Windows.Forms.RichTextBox
        Me.Toolbar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Toolbar1
        '
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MY_SELFONT1, Me.MY_SELFONT2})
        Me.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(792, 25)
        Me.Toolbar1.TabIndex = 0
        '
        'MY_SELFONT1
        '
        Me.MY_SELFONT1.Name = "MY_SELFONT1"
        Me.MY_SELFONT1.Text = "字符"
        '
        'MY_SELFONT2
        '
        Me.MY_SELFONT2.Name = "MY_SELFONT2"
        Me.MY_SELFONT2.Text = "表格"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "年级"
        '
        'CoBKIM
        '
        Me.CoBKIM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoBKIM.Location = New System.Drawing.Point(48, 32)
        Me.CoBKIM.Name = "CoBKIM"
        Me.CoBKIM.Size = New System.Drawing.Size(120, 20)
        Me.CoBKIM.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(184, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "章节"
        '
        'MY_ZHJA
        '
        Me.MY_ZHJA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MY_ZHJA.Location = New System.Drawing.Point(224, 32)
        Me.MY_ZHJA.Name = "MY_ZHJA"
        Me.MY_ZHJA.Size = New System.Drawing.Size(300, 20)
        Me.MY_ZHJA.TabIndex = 4
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Location = New System.Drawing.Point(8, 64)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(200, 528)
        Me.TreeView1.TabIndex = 5
        '
        'MY_LYSH
        '
        Me.MY_LYSH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MY_LYSH.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MY_LYSH.HideSelection = False
        Me.MY_LYSH.Location = New System.Drawing.Point(216, 64)
        Me.MY_LYSH.Name = "MY_LYSH"
        Me.MY_LYSH.Size = New System.Drawing.Size(568, 528)
        Me.MY_LYSH.TabIndex = 6
        Me.MY_LYSH.Text = ""
        '
        'MY_JX_LIST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 600)
        Me.Controls.Add(Me.MY_LYSH)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.MY_ZHJA)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CoBKIM)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Toolbar1)
        Me.Name = "MY_JX_LIST"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "教学演示"
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
    Friend WithEvents MY_SELFONT1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MY_SELFONT2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CoBKIM As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MY_ZHJA As System.Windows.Forms.ComboBox
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents MY_LYSH As System.Windows.Forms.RichTextBox
End Class
