''' <summary>
''' 屏幕预览 of MY_JX: the lesson plan being edited, shown maximized.
''' MY_CHARE, addtable and MY_LINE insert into RTextTQ while MY_Boolean_NAME is "MY_WORD_TQ_LIST112".
''' </summary>
Friend Class MY_TQ_LIST112
    Inherits MY_TQ_LIST11

    Public Sub New()
        Text = "屏幕预览"
        WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub

    Private Sub MY_TQ_LIST112_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        RTextTQ.Rtf = RtfUnicode(MY_JX.MY_LYSH)
    End Sub
End Class
