' The main window of a teaching and question-bank platform, which sends menu items and toolbar
' buttons to other dialogs and holds some of them back until the current subject has the data they
' need. On load it disables most data-entry menus and toolbar buttons when the shared flag
' MYusecheckbool is False. It also fills the caption and labels from shared school, subject and
' caption values. Several handlers query the subject's NEJ (grade) or kimjx (unit) rows through
' READTABLE, using the shared my_sql and adonej, and open their dialog only when rows exist. The
' toolbar handler repeats those checks, and its exit button reuses the closing handler.
Option Strict Off
Option Explicit On
Partial Friend Class MY_MAIN
    Inherits System.Windows.Forms.Form
    Private Sub MY_MAIN_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Only TOOB1 to TOOB7 are turned off here, so TOOB8 (about) and TOOB9 (exit) stay usable
        ' whatever the flag holds.
        If MYusecheckbool = False Then
            MY_ADDDATA.Enabled = False
            MY_SIQJ.Enabled = False
            MY_DO_SAVE.Enabled = False
            MY_TQTFMENU.Enabled = False
            TOOB1.Enabled = False
            TOOB2.Enabled = False
            TOOB3.Enabled = False
            TOOB4.Enabled = False
            TOOB5.Enabled = False
            TOOB6.Enabled = False
            TOOB7.Enabled = False
        End If
        ' The window title is the school name, then the fixed platform title, then
        ' MY_MAIN_CAPTION. Label5 shows the current subject MY_KIM_CONS inside Chinese title
        ' brackets.
        Me.Text = MY_MAIN_school & "远程教学与题库管理平台" & MY_MAIN_CAPTION
        Label5.Text = "《" & MY_KIM_CONS & "》"
        Label6.Text = MY_MAIN_school
        Label3.Text = "(WEB版" & MY_MAIN_CAPTION & ")"
    End Sub

    Private Sub MY_MAIN_FormClosing(ByVal eventSender As System.Object, ByVal E As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Choosing Ok ends the whole process with End, so no later form events run. Choosing
        ' Cancel sets Cancel to True. The integers 0 and 1 convert to Boolean because Option
        ' Strict is Off.
        If MsgBox("是否退出远程教学与题库管理平台", MsgBoxStyle.OkCancel, "提示") = MsgBoxResult.Ok Then
            E.Cancel = 0
            End
        Else
            E.Cancel = 1
        End If
    End Sub


    Public Sub MY_ABOUT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ABOUT.Click
        frmAbout.ShowDialog()
    End Sub
    Private Sub MY_ADDJKS_Click()
    End Sub
    Public Sub MY_ADDJX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADDJX.Click
        ' Single quotes in the subject name are doubled so the name stays inside the SQL string
        ' literal, for example O'Neil becomes O''Neil.
        my_sql = "SELECT * FROM kimjx WHERE 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
        ' From here on, any runtime error in this handler moves execution to the next statement
        ' instead of being raised.
        On Error Resume Next
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)
        ' The exercise dialog opens only when the subject has at least one kimjx row. Otherwise
        ' the user is asked to enter chapter units first.
        If adonej.Rows.Count = 0 Then
            MsgBox(MY_KIM_CONS & "章节未输入单元,请先输入各章节的单元")
            adonej.Dispose()
            Exit Sub
        End If

        adonej.Dispose()
        MY_JX.ShowDialog()
    End Sub

    Public Sub MY_ADDKIM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADDKIM.Click
        On Error Resume Next
        my_sql = "SELECT * FROM NEJ WHERE 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)
        ' The subject must already have at least one NEJ row, the grade that the message asks for,
        ' before the MY_KIM entry dialog opens.
        If adonej.Rows.Count = 0 Then
            MsgBox(MY_KIM_CONS & "科目未输入年级,请先输入年级")
            adonej.Dispose()
            Exit Sub
        End If
        adonej.Dispose()
        MY_KIM.ShowDialog()
    End Sub

    Public Sub MY_ADDKIMJX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADDKIMJX.Click
        MY_KIMJX.ShowDialog()
    End Sub

    Public Sub MY_ADDNEJ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADDNEJ.Click
        MY_NEJ.ShowDialog()
    End Sub
    Public Sub MY_ADDTQ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADDTQ.Click
        ' This repeats the check in MY_ADDJX_Click but has no On Error Resume Next, so a failing
        ' query is raised out of this handler.
        my_sql = "SELECT * FROM kimjx WHERE 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)
        If adonej.Rows.Count = 0 Then
            MsgBox(MY_KIM_CONS & "章节未输入单元,请先输入各章节的单元")
            adonej.Dispose()
            Exit Sub
        End If
        adonej.Dispose()

        MY_TQ.ShowDialog()
    End Sub
    Public Sub MY_ADDTS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADDTS.Click
        MY_SH.ShowDialog()
    End Sub

    Public Sub MY_ADDUSEM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADDUSEM.Click
        MY_USE.ShowDialog()
    End Sub
    Public Sub MY_DO_SAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_DO_SAVE.Click
        Dialog.ShowDialog()
    End Sub
    Public Sub MY_HTLP_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_HTLP_1.Click
    End Sub
    Public Sub MY_JALIXT_A_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_JALIXT_A.Click
        MY_TQ_JXLX.ShowDialog()
    End Sub
    Public Sub MY_JALIXT_B_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_JALIXT_B.Click
        ' Show opens MY_JX_LIST without blocking, unlike the other handlers, so the main window
        ' stays usable while the list is open.
        MY_JX_LIST.Show()
    End Sub
    Public Sub MY_SIQJ_A_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Public Sub MY_SIQJ_E_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SIQJ_E.Click
        my_TQ_auto1.ShowDialog()
    End Sub
    Public Sub MY_SIQJ_L_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SIQJ_L.Click
        MY_TQsha.ShowDialog()
    End Sub
    Public Sub MY_TQTFMENU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_TQTFMENU.Click
        MY_TQTF.ShowDialog()
    End Sub
    Public Sub MY_XGSWFIND_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Public Sub MY_XGSWFIND_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TOOB9.Click, TOOB8.Click, TOOB7.Click, TOOB6.Click, TOOB5.Click, TOOB4.Click, TOOB3.Click, TOOB2.Click, TOOB1.Click
        ' The sender is taken as a ToolStripItem and matched by its Name, so renaming a button in
        ' the designer stops its case from ever matching.
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        Select Case Button.Name
            Case "TOOB1"
                MY_NEJ.ShowDialog()
            Case "TOOB2"
                ' TOOB2 and TOOB4 repeat the grade and unit checks of MY_ADDKIM_Click and
                ' MY_ADDTQ_Click. A change to either check must be made in both places.
                my_sql = "SELECT * FROM NEJ WHERE 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
                adonej = READTABLE(my_sql, SQLDATACONNSTRING)
                If adonej.Rows.Count = 0 Then
                    MsgBox(MY_KIM_CONS & "科目未输入年级,请先输入年级")
                    adonej.Dispose()
                    Exit Sub
                End If
                adonej.Dispose()
                MY_KIM.ShowDialog()
            Case "TOOB3"
                MY_SH.ShowDialog()
            Case "TOOB4"
                my_sql = "SELECT * FROM kimjx WHERE 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
                adonej = READTABLE(my_sql, SQLDATACONNSTRING)
                If adonej.Rows.Count = 0 Then
                    MsgBox(MY_KIM_CONS & "章节未输入单元,请先输入各章节的单元")
                    adonej.Dispose()
                    Exit Sub
                End If
                adonej.Dispose()
                MY_TQ.ShowDialog()
            Case "TOOB5"
                my_TQ_auto1.ShowDialog()
            ' TOOB6 has no action, so clicking it does nothing.
            Case "TOOB6"
            Case "TOOB7"
                MY_TQsha.ShowDialog()
            Case "TOOB8"
                frmAbout.ShowDialog()
            Case "TOOB9"
                ' A new close-event object with Cancel already True is passed to the closing
                ' handler. If the user chooses Ok, End quits the program. If the user chooses
                ' Cancel, only this unused object is changed, so the window stays open.
                Dim MyE As New System.Windows.Forms.FormClosingEventArgs(System.Windows.Forms.CloseReason.UserClosing, True)
                MY_MAIN_FormClosing(Me, MyE)
        End Select
    End Sub

    Private Sub MY_ADDDATA_Click(sender As System.Object, e As System.EventArgs) Handles MY_ADDDATA.Click

    End Sub

    ''' <summary>
    ''' This menu item is not in the list disabled on load, so it stays available when
    ''' MYusecheckbool is False.
    ''' </summary>
    Private Sub 录入考别ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 录入考别ToolStripMenuItem.Click
        MY_KSRH.ShowDialog()
    End Sub
End Class
