''' <summary>
''' Rich-text window for a question text (no present form opens it).
''' MY_CHARE, addtable and MY_LINE insert into RTextTQ while MY_Boolean_NAME is "MY_WORD_TQ_LIST12".
''' </summary>
Friend Class MY_TQ_LIST12
    Inherits MY_TQ_LIST11

    Public Sub New()
        Text = "题目文本"
    End Sub
End Class
