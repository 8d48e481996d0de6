<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MY_TQ_LIST11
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
        Me.MY_SELFONT3 = New System.Windows.Forms.ToolStripButton
        Me.RTextTQ = New System.Windows.Forms.RichTextBox
        Me.Toolbar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Toolbar1
        '
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MY_SELFONT1, Me.MY_SELFONT2, Me.MY_SELFONT3})
        Me.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(792, 25)
        Me.Toolbar1.TabIndex = 1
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
        'MY_SELFONT3
        '
        Me.MY_SELFONT3.Name = "MY_SELFONT3"
        Me.MY_SELFONT3.Text = "画版"
        '
        'RTextTQ
        '
        Me.RTextTQ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTextTQ.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RTextTQ.HideSelection = False
        Me.RTextTQ.Location = New System.Drawing.Point(0, 25)
        Me.RTextTQ.Name = "RTextTQ"
        Me.RTextTQ.Size = New System.Drawing.Size(792, 541)
        Me.RTextTQ.TabIndex = 0
        Me.RTextTQ.Text = ""
        '
        'MY_TQ_LIST11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.RTextTQ)
        Me.Controls.Add(Me.Toolbar1)
        Me.Name = "MY_TQ_LIST11"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "题目文本"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
    Friend WithEvents MY_SELFONT1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MY_SELFONT2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MY_SELFONT3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents RTextTQ As System.Windows.Forms.RichTextBox
End Class
