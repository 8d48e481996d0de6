''' <summary>
''' About box of 帮助→关于系统 and toolbar TOOB8: the school and product name as MY_MAIN shows them,
''' and the program version.
''' </summary>
Friend Class frmAbout
    Inherits System.Windows.Forms.Form

    Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        lblTitle.Text = MY_MAIN_school & "远程教学与题库管理平台"
        lblVersion.Text = "版本 " & My.Application.Info.Version.ToString
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
