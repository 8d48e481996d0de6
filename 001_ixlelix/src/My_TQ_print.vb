''' <summary>
''' 显示打印试卷 of MY_TQsha: the paper MY_DATA3_ID laid out as MY_TQsha's Word export lays it out
''' (title and date, per section "说明 类型 本题共 N 题 满分 S 分", numbered questions), printed
''' through RichTextBoxPrintCtrl.SelPrint.
''' </summary>
Friend Class My_TQ_print
    Inherits System.Windows.Forms.Form

    Private Sub My_TQ_print_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i, j As Integer
        RTextTQ.Clear()
        my_sql = "SELECT * FROM 试卷 WHERE ID=" & CStr(MY_DATA3_ID)
        acceskm = READTABLE(my_sql, SQLDATACONNSTRING)
        If acceskm.Rows.Count <> 0 Then
            RTextTQ.SelectedText = "         " & Trim(acceskm.Rows(0).Item("试卷名称")) & "   (" & Today & ")" & vbLf
        End If
        acceskm.Dispose()
        my_sql = "SELECT * FROM 大题描述 WHERE 试卷ID=" & CStr(MY_DATA3_ID) & " ORDER BY ID ASC"
        accesnej = READTABLE(my_sql, SQLDATACONNSTRING)
        For i = 0 To accesnej.Rows.Count - 1
            RTextTQ.SelectedText = Trim(accesnej.Rows(i).Item("题目说明")) & "    " & Trim(accesnej.Rows(i).Item("题目类型")) & "   本题共  " & Trim(accesnej.Rows(i).Item("题目数量")) & " 题   满分  " & Trim(accesnej.Rows(i).Item("大题分数")) & "分" & vbLf
            my_sql = "SELECT * FROM 试题库 WHERE 试卷ID=" & CStr(MY_DATA3_ID) & " AND 试题ID=" & CStr(accesnej.Rows(i).Item("ID")) & " ORDER BY ID ASC"
            accestq = READTABLE(my_sql, SQLDATACONNSTRING)
            For j = 0 To accestq.Rows.Count - 1
                ' Numbering restarts at 1 in each section.
                RTextTQ.SelectedText = Trim(Str(j + 1)) & ".  "
                my_sql = "SELECT * FROM TQ WHERE ID=" & CStr(accestq.Rows(j).Item("题库ID"))
                adotq = READTABLE(my_sql, SQLDATACONNSTRING)
                If adotq.Rows.Count <> 0 Then
                    ' The key MY_TQ writes 题目内容 with.
                    RTextTQ.SelectedRtf = Decrypt(CType(adotq.Rows(0).Item("题目内容"), Byte()), "KEY_HERE")
                End If
                adotq.Dispose()
                ' Inserted RTF loses its last paragraph mark, so the next line is started here.
                RTextTQ.SelectedText = vbLf
            Next
            accestq.Dispose()
        Next
        accesnej.Dispose()
        RTextTQ.SelectionStart = 0
    End Sub

    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SELFONT1.Click
        RTextTQ.SelectAll()
        RTextTQ.SelPrint()
    End Sub
End Class
