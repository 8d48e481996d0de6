''' <summary>
''' Inserts an RTF table into one of several rich text boxes on other forms, then closes. Button1
''' reads a column count and a row count from the two text boxes. It passes them with the two
''' trackbar values to RICHinsertTable. The shared string MY_Boolean_NAME picks the target box, and
''' Button2 closes without inserting.
''' </summary>
Public Class addtable
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim c, R As Integer
        ' Text that does not convert to a number, including an empty box, gives 0 here before
        ' anything is inserted.
        C = Val(Me.TextBox1.Text)
        R = Val(Me.TextBox2.Text)


        ' A name that matches no case, or matches the MY_WORD_XGSW or MY_WORD_XGFS case, inserts
        ' nothing, but the form still closes.
        Select Case MY_Boolean_NAME
            Case "MY_WORD_TQ"
                ' MY_word decides which of the two boxes on MY_TQ receives the table.
                If MY_word Then
                    ' Setting SelectedRtf replaces the current selection, or inserts at the caret
                    ' when nothing is selected.
                    MY_TQ.MY_LYSH.SelectedRtf = RICHinsertTable(C, R, Me.COLTrackBar.Value, Me.ROWTrackBar.Value)
                Else
                    MY_TQ.MY_TAOW.SelectedRtf = RICHinsertTable(C, R, Me.COLTrackBar.Value, Me.ROWTrackBar.Value)
                End If
            Case "MY_WORD_TQ_LIST11"
                MY_TQ_LIST11.RTextTQ.SelectedRtf = RICHinsertTable(C, R, Me.COLTrackBar.Value, Me.ROWTrackBar.Value)
            Case "MY_WORD_TQ_LIST111"
                MY_TQ_LIST111.RTextTQ.SelectedRtf = RICHinsertTable(C, R, Me.COLTrackBar.Value, Me.ROWTrackBar.Value)
            Case "MY_WORD_TQ_LIST112"
                MY_TQ_LIST112.RTextTQ.SelectedRtf = RICHinsertTable(C, R, Me.COLTrackBar.Value, Me.ROWTrackBar.Value)
            Case "MY_WORD_TQ_LIST12"
                MY_TQ_LIST12.RTextTQ.SelectedRtf = RICHinsertTable(C, R, Me.COLTrackBar.Value, Me.ROWTrackBar.Value)
            Case "MY_WORD_TQ_LIST121"
                MY_TQ_LIST121.RTextTQ.SelectedRtf = RICHinsertTable(C, R, Me.COLTrackBar.Value, Me.ROWTrackBar.Value)
            Case "MY_WORD_JX"
                MY_JX.MY_LYSH.SelectedRtf = RICHinsertTable(C, R, Me.COLTrackBar.Value, Me.ROWTrackBar.Value)
            Case "MY_WORD_JX_LIST"
                MY_JX_LIST.MY_LYSH.SelectedRtf = RICHinsertTable(C, R, Me.COLTrackBar.Value, Me.ROWTrackBar.Value)
            Case "MY_WORD_XGSW"

            Case "MY_WORD_XGFS"

        End Select
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
