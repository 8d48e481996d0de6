''' <summary>
''' 放大显示 of MY_TQ_JXLX: the question shown there, maximized and at twice its font sizes.
''' MY_CHARE, addtable and MY_LINE insert into RTextTQ while MY_Boolean_NAME is "MY_WORD_TQ_LIST121".
''' </summary>
Friend Class MY_TQ_LIST121
    Inherits MY_TQ_LIST11

    Public Sub New()
        Text = "放大显示"
        WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub

    Private Sub MY_TQ_LIST121_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Every font size (\fsN, in half points) is doubled, e.g. \fs24 (12 pt) becomes \fs48.
        ' ZoomFactor would do this on Windows, but Mono's RichTextBox ignores it.
        RTextTQ.Rtf = System.Text.RegularExpressions.Regex.Replace(RtfUnicode(MY_TQ_JXLX.MY_LYSH), "\\fs(\d+)", Function(m As System.Text.RegularExpressions.Match) "\fs" & CInt(m.Groups(1).Value) * 2)
    End Sub
End Class
