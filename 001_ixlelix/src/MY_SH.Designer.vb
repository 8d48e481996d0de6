<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MY_SH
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
	Public WithEvents TreeView1 As System.Windows.Forms.TreeView
	Public WithEvents MY_ADD As System.Windows.Forms.Button
	Public WithEvents MY_SAVE As System.Windows.Forms.Button
	Public WithEvents MY_ETID As System.Windows.Forms.Button
	Public WithEvents MY_CLEA As System.Windows.Forms.Button
	Public WithEvents MY_DELE As System.Windows.Forms.Button
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MY_SH))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.MY_ADD = New System.Windows.Forms.Button()
        Me.MY_SAVE = New System.Windows.Forms.Button()
        Me.MY_ETID = New System.Windows.Forms.Button()
        Me.MY_CLEA = New System.Windows.Forms.Button()
        Me.MY_DELE = New System.Windows.Forms.Button()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView1.HideSelection = False
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.LabelEdit = True
        Me.TreeView1.Location = New System.Drawing.Point(16, 16)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 1
        Me.TreeView1.Size = New System.Drawing.Size(145, 289)
        Me.TreeView1.TabIndex = 7
        '
        'MY_ADD
        '
        Me.MY_ADD.BackColor = System.Drawing.SystemColors.Control
        Me.MY_ADD.Cursor = System.Windows.Forms.Cursors.Default
        Me.MY_ADD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MY_ADD.Location = New System.Drawing.Point(176, 200)
        Me.MY_ADD.Name = "MY_ADD"
        Me.MY_ADD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_ADD.Size = New System.Drawing.Size(89, 41)
        Me.MY_ADD.TabIndex = 5
        Me.MY_ADD.Text = "(&A)增加记录"
        Me.MY_ADD.UseVisualStyleBackColor = False
        '
        'MY_SAVE
        '
        Me.MY_SAVE.BackColor = System.Drawing.SystemColors.Control
        Me.MY_SAVE.Cursor = System.Windows.Forms.Cursors.Default
        Me.MY_SAVE.Enabled = False
        Me.MY_SAVE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MY_SAVE.Location = New System.Drawing.Point(272, 200)
        Me.MY_SAVE.Name = "MY_SAVE"
        Me.MY_SAVE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_SAVE.Size = New System.Drawing.Size(89, 41)
        Me.MY_SAVE.TabIndex = 4
        Me.MY_SAVE.Text = "(&S)保存记录"
        Me.MY_SAVE.UseVisualStyleBackColor = False
        '
        'MY_ETID
        '
        Me.MY_ETID.BackColor = System.Drawing.SystemColors.Control
        Me.MY_ETID.Cursor = System.Windows.Forms.Cursors.Default
        Me.MY_ETID.Enabled = False
        Me.MY_ETID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MY_ETID.Location = New System.Drawing.Point(176, 152)
        Me.MY_ETID.Name = "MY_ETID"
        Me.MY_ETID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_ETID.Size = New System.Drawing.Size(89, 41)
        Me.MY_ETID.TabIndex = 3
        Me.MY_ETID.Text = "(&E)编辑"
        Me.MY_ETID.UseVisualStyleBackColor = False
        '
        'MY_CLEA
        '
        Me.MY_CLEA.BackColor = System.Drawing.SystemColors.Control
        Me.MY_CLEA.Cursor = System.Windows.Forms.Cursors.Default
        Me.MY_CLEA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MY_CLEA.Location = New System.Drawing.Point(272, 152)
        Me.MY_CLEA.Name = "MY_CLEA"
        Me.MY_CLEA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_CLEA.Size = New System.Drawing.Size(89, 41)
        Me.MY_CLEA.TabIndex = 2
        Me.MY_CLEA.Text = "(&C)取消"
        Me.MY_CLEA.UseVisualStyleBackColor = False
        '
        'MY_DELE
        '
        Me.MY_DELE.BackColor = System.Drawing.SystemColors.Control
        Me.MY_DELE.Cursor = System.Windows.Forms.Cursors.Default
        Me.MY_DELE.Enabled = False
        Me.MY_DELE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MY_DELE.Location = New System.Drawing.Point(176, 248)
        Me.MY_DELE.Name = "MY_DELE"
        Me.MY_DELE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MY_DELE.Size = New System.Drawing.Size(89, 49)
        Me.MY_DELE.TabIndex = 1
        Me.MY_DELE.Text = "(&D)删除记录"
        Me.MY_DELE.UseVisualStyleBackColor = False
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.Color.Yellow
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.Enabled = False
        Me.Text2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Text2.Location = New System.Drawing.Point(8, 35)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(185, 21)
        Me.Text2.TabIndex = 0
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(168, 128)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(209, 177)
        Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "操作框"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.Text2)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(168, 16)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(201, 89)
        Me.Frame2.TabIndex = 8
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "输入框"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(64, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "题型:"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "BOOK01A.ICO")
        Me.ImageList1.Images.SetKeyName(1, "BOOK01B.ICO")
        '
        'MY_SH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(387, 324)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.MY_ADD)
        Me.Controls.Add(Me.MY_SAVE)
        Me.Controls.Add(Me.MY_ETID)
        Me.Controls.Add(Me.MY_CLEA)
        Me.Controls.Add(Me.MY_DELE)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "MY_SH"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "录入题型"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
#End Region
End Class
