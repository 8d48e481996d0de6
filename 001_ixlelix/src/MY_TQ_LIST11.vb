''' <summary>
''' Rich-text window for a question text (no present form opens it), and the base of the other MY_TQ_LIST forms.
''' MY_CHARE, addtable and MY_LINE insert into RTextTQ while MY_Boolean_NAME is "MY_WORD_" and the form's
''' class name from TQ_LIST on, e.g. "MY_WORD_TQ_LIST11".
''' </summary>
Friend Class MY_TQ_LIST11
    Inherits System.Windows.Forms.Form

    Private Sub MY_TQ_LIST11_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        MY_Boolean_NAME = "MY_WORD_" & Mid(Me.GetType().Name, 4)
    End Sub

    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SELFONT3.Click, MY_SELFONT2.Click, MY_SELFONT1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        ' Another editor may have taken MY_Boolean_NAME since Load, so the tool opened here is
        ' pointed back at this window.
        MY_Boolean_NAME = "MY_WORD_" & Mid(Me.GetType().Name, 4)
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
