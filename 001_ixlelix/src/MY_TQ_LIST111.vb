''' <summary>
''' Stand-alone RTF window of frmLogin's 打开RTF文件: frmLogin shows it, then loads the file into
''' RTextTQ, so Load leaves the text as it is.
''' MY_CHARE, addtable and MY_LINE insert into RTextTQ while MY_Boolean_NAME is "MY_WORD_TQ_LIST111".
''' </summary>
Friend Class MY_TQ_LIST111
    Inherits MY_TQ_LIST11

    Public Sub New()
        Text = "RTF文件"
    End Sub
End Class
