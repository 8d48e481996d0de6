''' <summary>
''' 放大显示 of MY_TQ_JXLX: the question shown there, maximized and at twice its font sizes.
''' MY_CHARE, addtable and MY_LINE insert into RTextTQ while MY_Boolean_NAME is "MY_WORD_TQ_LIST121".
''' </summary>
Friend Class MY_TQ_LIST121
    Inherits System.Windows.Forms.Form

    Private Sub MY_TQ_LIST121_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Every font size (\fsN, in half points) is doubled, e.g. \fs24 (12 pt) becomes \fs48.
        ' ZoomFactor would do this on Windows, but Mono's RichTextBox ignores it.
        RTextTQ.Rtf = System.Text.RegularExpressions.Regex.Replace(MY_TQ_JXLX.MY_LYSH.Rtf, "\\fs(\d+)", Function(m As System.Text.RegularExpressions.Match) "\fs" & CInt(m.Groups(1).Value) * 2)
        MY_Boolean_NAME = "MY_WORD_TQ_LIST121"
    End Sub

    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SELFONT3.Click, MY_SELFONT2.Click, MY_SELFONT1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        ' Another editor may have taken MY_Boolean_NAME since Load, so the tool opened here is
        ' pointed back at this window.
        MY_Boolean_NAME = "MY_WORD_TQ_LIST121"
        Select Case Button.Name
            Case "MY_SELFONT1"
                MY_CHARE.Show()
            Case "MY_SELFONT2"
                addtable.ShowDialog()
            Case "MY_SELFONT3"
                MY_LINE.Show()
        End Select
    End Sub
End Class
