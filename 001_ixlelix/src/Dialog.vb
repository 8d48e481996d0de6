''' <summary>
''' Registration dialog (frmLogin when the trial is used up or the stored code is wrong, MY_MAIN
''' 帮助→用户注册). It shows the machine code getval that frmLogin.MY_CHECK worked out and stores the
''' typed code in 教学平台注册码.JWGL with the key MY_CHECK reads it with. It makes and checks no
''' code: MY_CHECK checks the stored code at the next start.
''' </summary>
Friend Class Dialog
    Inherits System.Windows.Forms.Form

    Private Sub Dialog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Trim(Str(getval))
        TextBox2.Text = ""
    End Sub

    Private Sub OK_Button_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK_Button.Click
        ' An empty file would count as a wrong code at the next start, so nothing is written then.
        If Trim(TextBox2.Text) = "" Then
            MsgBox("请输入注册码")
            Exit Sub
        End If
        EncryptFile1(Trim(TextBox2.Text), MY_FILEPATH & "\教学平台注册码.JWGL", "bghdsong")
        MsgBox("注册码已保存,请重新启动本平台")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
