' Manages exam papers for one subject through two tree views. TreeView1 lists the papers for the
' chosen grade, each with its sections (大题描述 rows) and each section's question entries (试题库 rows).
' TreeView2 lists the TQ question catalogue as grade, chapter, unit and question for the chosen
' question type. Selecting a TreeView1 node turns its node keys into MY_DATA3_ID, MY_DATA1_ID and
' IT_LEN3, and the delete, add and Word export handlers work from those values, so they act on
' whatever the last selection left. Checking TreeView2 leaves sets the count in node_id, and
' 新增题目_Click copies the checked questions into the selected paper and then calls tree11 to rebuild
' TreeView1.
Option Explicit On
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Word
Friend Class MY_TQsha
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Paper name used in the paper-delete prompt. TreeView1_AfterSelect sets it from whichever
	''' ancestor of the selected node is the paper.
	''' </summary>
	Dim YAAJGH As String
    ''' <summary>
    ''' Section text used in the 删除题目 prompts, also set by TreeView1_AfterSelect.
    ''' </summary>
    Dim YAAJGH_ONDE As String
	''' <summary>
	''' Number taken from the selected TreeView1 node's own key. It is the paper ID for a paper
	''' node, the section ID for a section node and the 试题库 row ID for a question node. The handlers
	''' below compare it with MY_DATA1_ID and MY_DATA3_ID to work out which depth was picked.
	''' </summary>
	Dim IT_LEN3 As Integer
    Dim node_text_str As String
    ''' <summary>
    ''' Doubles each single quote so the value can go inside a '...' SQL literal, so O'Neil becomes
    ''' O''Neil. Concatenating with "" turns Nothing into an empty string before the replace.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace("" & value, "'", "''")
    End Function
    ''' <summary>
    ''' Rebuilds TreeView1 as paper, then section, then question for the grade in CoBKIM. It runs
    ''' one query per paper and one per section. Afterwards it reselects a remembered question, or
    ''' else the last question added, and runs TreeView1_AfterSelect for it.
    ''' </summary>
    Private Sub tree11()
        TreeView1.Nodes.Clear()
        Dim node_text_str As String = "" '年级选项
        Dim node_sj_str As String = "" '试卷选项
        Dim node_da_str As String = "" '试卷大题
        Dim node_ti_str As String = "" '试卷大题下面的具体题目
        Dim i, j, k, y As Integer
        Dim dividing As Integer
        Dim accesnej, accestq, accesnejt As DataTable
        i = 0
        j = 0
        k = 0
        ProgressBar1.Value = 0
        ' Errors from here on are skipped. A failed query or lookup leaves its branch of the tree
        ' partly built and the loop goes on.
        On Error Resume Next
        Dim kim As String
        kim = Trim(Me.CoBKIM.Text)
        Dim node_d1 As TreeNode
        ' The subject filter MY_KIM_CONS is placed into the text as it stands. Only the grade
        ' passes through SqlText.
        my_sql = "SELECT * FROM 试卷 WHERE 年级='" & SqlText(Trim(Me.CoBKIM.Text)) & "'AND 科目='" & MY_KIM_CONS & "'"
        accesnej = READTABLE(my_sql, sqlDATACONNSTRING)
        For dividing = 0 To accesnej.Rows.Count - 1
            ' Progress rises per paper. With 4 papers it reads 25, 50, 75, 100. With no papers the
            ' loop never runs, so the division is never reached.
            ProgressBar1.Value = Int(100 / accesnej.Rows.Count * (dividing + 1))
            ' Str puts a leading space before a non-negative number, so paper 5 gets the key
            ' "TREEKEY1 5". TreeView1_AfterSelect relies on the 8-character prefix when it reads
            ' the number back.
            node_sj_str = "TREEKEY1" + Str(accesnej.Rows(dividing).Item("ID"))
            ' Overwritten for every paper, so after the rebuild it holds the last paper's ID until
            ' a selection resets it.
            MY_DATA3_ID = accesnej.Rows(dividing).Item("ID")
            node_d1 = Me.TreeView1.Nodes.Add(node_sj_str, Trim(accesnej.Rows(dividing).Item("试卷名称")))
            my_sql = "SELECT * FROM 大题描述 WHERE 试卷ID=" & CStr(MY_DATA3_ID) & " ORDER BY ID ASC"
            accestq = READTABLE(my_sql, sqlDATACONNSTRING)
            For j = 0 To accestq.Rows.Count - 1
                node_da_str = "TREEKEY2" + Str(accestq.Rows(j).Item("ID"))
                Dim node_diu1 As Integer
                node_diu1 = accestq.Rows(j).Item("ID")
                ' Finds the paper node just added by its key anywhere in the tree and adds the
                ' section under it. The section is labelled with its 题目类型.
                node_d1 = Me.TreeView1.Nodes.Find(node_sj_str, True)(0).Nodes.Add(node_da_str, Trim(accestq.Rows(j).Item("题目类型")))
                ' A question entry belongs to a section through 试题ID, which equals the section's
                ' ID.
                my_sql = "SELECT * FROM 试题库 WHERE 试题ID=" & CStr(node_diu1) & " ORDER BY ID ASC"
                accesnejt = READTABLE(my_sql, sqlDATACONNSTRING)
                For k = 0 To accesnejt.Rows.Count - 1
                    node_ti_str = "TREEKEY3" + Str(accesnejt.Rows(k).Item("ID"))
                    ' A question node is labelled with its 试题库 ID, not with question text.
                    node_d1 = Me.TreeView1.Nodes.Find(node_da_str, True)(0).Nodes.Add(node_ti_str, Trim(accesnejt.Rows(k).Item("ID")))
                    ' Keeps the key of the last question added. It is used only when no position
                    ' is remembered in ID_STR_loca.
                    ID_STR_NAME = node_ti_str
                Next k
                accesnejt.Dispose()
            Next j
            accestq.Dispose()
        Next dividing
        accesnej.Dispose()
        ProgressBar1.Value = 100
        MY_LYSH.Text = ""
        MY_TAOW.Text = ""
        '**********定位到大题第一小题*********************************************************************
        If Trim(ID_STR_loca) <> "" Then
            ID_STR_NAME = ID_STR_loca
        End If
        If ID_STR_NAME <> "" Then
            ' If the key is no longer in the tree, First fails and the following steps fail in
            ' turn. Each failure is skipped under On Error Resume Next.
            Dim treecouou() As TreeNode = Me.TreeView1.Nodes.Find(ID_STR_NAME, True)
            Dim rr As New TreeNode
            rr = treecouou.First
            On Error Resume Next
            rr.Parent.Expand()
            rr.Parent.Parent.Expand()
            Me.TreeView1.SelectedNode = rr
            ' The selection handler is called directly with action Unknown so the IDs and detail
            ' fields are refreshed for the reselected node.
            Dim rr1 As New System.Windows.Forms.TreeViewEventArgs(rr, TreeViewAction.Unknown)
            TreeView1_AfterSelect(Me.TreeView1, rr1)
        Else
            MY_NATO.Text = ""
            MY_XYTO.Text = ""
            MY_XATO.Text = ""
            MY_TAOW.Text = ""
        End If
        ' Cleared so the next rebuild that has no remembered position falls back to its own
        ' last-added question.
        ID_STR_NAME = ""
    End Sub
    ''' <summary>
    ''' A grade change clears the chapter list and rebuilds the paper tree for that grade.
    ''' </summary>
    Private Sub CoBKIM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CoBKIM.SelectedIndexChanged
        MY_ZHJA.Items.Clear()
        Dim sql_tre_coba As String = ""
        Dim DinivTu As String = ""
        tree11()
    End Sub
    ''' <summary>
    ''' Exports the selected paper (MY_DATA3_ID) to a new Word document. It writes a title line,
    ''' then one heading line per section, then that section's numbered questions. Every piece goes
    ''' through the clipboard and Selection.Paste, so the clipboard is overwritten. Question bodies
    ''' are decrypted RTF pasted with their formatting.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        On Error Resume Next
        Dim i, j As Integer
        Clipboard.Clear()
        Dim wordapp3 As New Microsoft.Office.Interop.Word.Application
        wordapp3.Documents.Add()

        my_sql = "SELECT * FROM 试卷 WHERE ID=" & CStr(MY_DATA3_ID)
        acceskm = READTABLE(my_sql, sqlDATACONNSTRING)
        ' Title line is the paper name, then today's date in brackets, then a carriage return so
        ' the next paste starts on a new line.
        Clipboard.SetText("         " & Trim(acceskm.Rows(0).Item("试卷名称")) & "   (" & Today & ")" & Chr(13))
        wordapp3.Selection.Paste()
        acceskm.Dispose()
        ProgressBar1.Value = 0


        my_sql = "SELECT * FROM 大题描述 WHERE 试卷ID=" & CStr(MY_DATA3_ID)
        accesnej = READTABLE(my_sql, sqlDATACONNSTRING)
        For i = 0 To accesnej.Rows.Count - 1
            ProgressBar1.Value = Int(100 / accesnej.Rows.Count) * i
            Clipboard.Clear()
            ' Heading line per section: 题目说明, 题目类型, the stored question count and the section
            ' score.
            Clipboard.SetText(Trim(accesnej.Rows(i).Item("题目说明")) & "    " & Trim(accesnej.Rows(i).Item("题目类型")) & "   本题共  " & Trim(accesnej.Rows(i).Item("题目数量")) & " 题   满分  " & Trim(accesnej.Rows(i).Item("大题分数")) & "分" & Chr(13))

            wordapp3.Selection.Paste()
            ' Limits the rows to entries of this paper that belong to this section.
            my_sql = "SELECT * FROM 试题库 WHERE 试卷ID=" & CStr(MY_DATA3_ID) & "AND 试题ID=" & CStr(accesnej.Rows(i).Item("ID"))
            accestq = READTABLE(my_sql, sqlDATACONNSTRING)
            For j = 0 To accestq.Rows.Count - 1
                Clipboard.Clear()
                ' Numbering restarts at 1 in each section. Trim removes the leading space Str
                ' adds, so 1 becomes "1.  ".
                Clipboard.SetText(Trim(Str(j + 1)) & ".  ")
                wordapp3.Selection.Paste()
                Clipboard.Clear()
                ' 题库id points to the TQ row that holds the encrypted content.
                my_sql = "SELECT * FROM TQ WHERE ID=" & CStr(accestq.Rows(j).Item("题库id"))
                adotq = READTABLE(my_sql, sqlDATACONNSTRING)
                ' With no TQ row the clipboard stays empty after the Clear above, so the paste
                ' below adds nothing for that question.
                If adotq.Rows.Count <> 0 Then

                    Clipboard.SetText(Decrypt(CType(adotq.Rows(0).Item("题目内容"), Byte()), "KEY_HERE"), TextDataFormat.Rtf)

                End If
                adotq.Dispose()
                wordapp3.Selection.Paste()
            Next j
            accestq.Dispose()
        Next i
        ' Word is shown only after the whole paper is written.
        wordapp3.Visible = True
        accesnej.Dispose()
        ProgressBar1.Value = 100
        ' Export and delete stay disabled until TreeView1_AfterSelect enables them again.
        Command2.Enabled = False
        Command1.Enabled = False

    End Sub
    ''' <summary>
    ''' Deletes the selected paper after the user confirms. It removes the paper's sections, then
    ''' the paper row, then its question entries. TQ catalogue rows are not touched.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        ' Only No leaves the handler. Yes, or any other result, goes on to delete.
        Select Case MsgBox("是否删除" & Trim(YAAJGH) & "试卷", MsgBoxStyle.YesNo, "提示")
            Case MsgBoxResult.No

                Exit Sub
        End Select
        ' Repeats the depth mapping from TreeView1_AfterSelect: a raw section-level or paper-level
        ' selection is turned into the paper ID in MY_DATA3_ID.
        If MY_DATA1_ID <> 0 And MY_DATA3_ID = 0 Then
            MY_DATA3_ID = MY_DATA1_ID
            MY_DATA1_ID = IT_LEN3
        End If
        If MY_DATA1_ID = 0 And MY_DATA3_ID = 0 Then
            MY_DATA3_ID = IT_LEN3
        End If
        ' The results of the DELETABLE calls are not checked, and the tree is rebuilt either way.
        my_sql = "DELETE FROM 大题描述 WHERE 试卷ID=" & CStr(MY_DATA3_ID)
        DELETABLE(my_sql, sqlDATACONNSTRING)
        my_sql = "DELETE FROM  试卷 WHERE ID=" & CStr(MY_DATA3_ID)
        DELETABLE(my_sql, sqlDATACONNSTRING)
        my_sql = "DELETE FROM 试题库 WHERE 试卷ID=" & CStr(MY_DATA3_ID)
        DELETABLE(my_sql, sqlDATACONNSTRING)
        tree11()
        Command1.Enabled = False
        Command2.Enabled = False
    End Sub
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        ' Closes the form.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Same export as Command1_Click, but it writes each question's 题目答案 and puts a suffix on the
    ''' title. It also disables its own button.
    ''' </summary>
    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        On Error Resume Next
        Dim i, j As Integer
        Clipboard.Clear()
        Dim wordapp3 As New Microsoft.Office.Interop.Word.Application
        wordapp3.Documents.Add()


        my_sql = "SELECT * FROM 试卷 WHERE ID=" & CStr(MY_DATA3_ID)
        acceskm = READTABLE(my_sql, sqlDATACONNSTRING)
        Clipboard.SetText("         " & Trim(acceskm.Rows(0).Item("试卷名称")) & "参考答案(" & Today & ")" & Chr(13))
        wordapp3.Selection.Paste()
        acceskm.Dispose()
        ProgressBar1.Value = 0
        my_sql = "SELECT * FROM 大题描述 WHERE 试卷ID=" & CStr(MY_DATA3_ID)
        accesnej = READTABLE(my_sql, sqlDATACONNSTRING)
        For i = 0 To accesnej.Rows.Count - 1
            ' Same progress steps as the question export, with 100 set once all sections are
            ' written.
            ProgressBar1.Value = Int(100 / accesnej.Rows.Count) * i
            Clipboard.Clear()
            Clipboard.SetText(Trim(accesnej.Rows(i).Item("题目说明")) & "    " & Trim(accesnej.Rows(i).Item("题目类型")) & "   本题共  " & Trim(accesnej.Rows(i).Item("题目数量")) & " 题   满分  " & Trim(accesnej.Rows(i).Item("大题分数")) & "分" & Chr(13))
            wordapp3.Selection.Paste()
            my_sql = "SELECT * FROM 试题库 WHERE 试卷ID=" & CStr(MY_DATA3_ID) & "AND 试题ID=" & CStr(accesnej.Rows(i).Item("ID"))
            accestq = READTABLE(my_sql, sqlDATACONNSTRING)
            For j = 0 To accestq.Rows.Count - 1
                Clipboard.Clear()
                Clipboard.SetText(Trim(Str(j + 1)) & ".  ")
                wordapp3.Selection.Paste()
                Clipboard.Clear()
                my_sql = "SELECT * FROM TQ WHERE ID=" & CStr(accestq.Rows(j).Item("题库id"))
                adotq = READTABLE(my_sql, sqlDATACONNSTRING)
                If adotq.Rows.Count <> 0 Then

                    ' Decrypts and pastes the answer RTF in place of the question content.
                    Clipboard.SetText(Decrypt(CType(adotq.Rows(0).Item("题目答案"), Byte()), "KEY_HERE"), TextDataFormat.Rtf)

                End If
                adotq.Dispose()
                wordapp3.Selection.Paste()
            Next j
            accestq.Dispose()
        Next i
        wordapp3.Visible = True
        accesnej.Dispose()
        ProgressBar1.Value = 100
        Command2.Enabled = False
        Command1.Enabled = False
        Command4.Enabled = False
    End Sub
    ''' <summary>
    ''' Fills both grade combos from NEJ and the question-type combo from TS for the subject. It
    ''' then builds the paper tree by calling the grade-change handler directly.
    ''' </summary>
    Private Sub MY_TQsha_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i, j As Integer
        '*********************年级************************************************************
        my_sql = "SELECT * FROM NEJ WHERE " & "科目='" & MY_KIM_CONS & "'"
        adonej = READTABLE(my_sql, sqlDATACONNSTRING)
        ' The first NEJ row supplies the default grade for both combos, so the subject needs at
        ' least one NEJ row. There is no error skipping in this handler.
        Me.CoBKIM.Text = Trim(adonej.Rows(0).Item("年级"))
        Me.ComboBox1.Text = Trim(adonej.Rows(0).Item("年级"))
        For i = 0 To adonej.Rows.Count - 1
            Me.CoBKIM.Items.Add(Trim(adonej.Rows(i).Item("年级")))
            Me.ComboBox1.Items.Add(Trim(adonej.Rows(i).Item("年级")))
        Next i
        adonej.Dispose()
        ' Added after the real grades. tree12 reads this entry as "every grade". tree11 has no
        ' such case and queries it as a grade name.
        Me.CoBKIM.Items.Add("全部年级")
        Me.ComboBox1.Items.Add("全部年级")
        '*********************题目类型**********************************************************
        my_sql = "SELECT * FROM TS WHERE " & "科目='" & MY_KIM_CONS & "'"
        adots = READTABLE(my_sql, sqlDATACONNSTRING)
        ' The first question type becomes the default filter for the catalogue tree and for adding
        ' questions.
        If adots.Rows.Count <> 0 Then
            MY_LECH.Text = Trim(adots.Rows(0).Item("题型"))
            For j = 0 To adots.Rows.Count - 1

                MY_LECH.Items.Add(Trim(adots.Rows(j).Item("题型")))

            Next j
        End If
        adots.Dispose()
        ' Only TreeView1 is built here. TreeView2 is built when the type or grade combo raises its
        ' change event.
        CoBKIM_SelectedIndexChanged(CoBKIM, New System.EventArgs())
    End Sub

    Private Sub MY_LECH_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_LECH.SelectedIndexChanged
        ' Rebuilds the catalogue tree for the newly chosen question type.
        tree12()
    End Sub
    ''' <summary>
    ''' Builds TreeView2 as grade, chapter (km), unit (kimJX) and question (TQ of the chosen type).
    ''' A grade node is always added. A chapter node needs units and at least one matching question.
    ''' A unit node needs at least one matching question.
    ''' </summary>
    Private Sub tree12()
        TreeView2.Nodes.Clear()
        Dim node_text_str As String = "" '年级选项
        Dim node_sj_str As String = "" '章节选项
        Dim node_da_str As String = "" '单元选项
        Dim node_ti_str As String = "" '单元下面的具体题目
        Dim k, j, i As Integer
        Dim nj_row, zj_row, dy_row, y As Integer
        Dim ha1, ha2, ha3 As String
        Dim acceskm, accestq, adotq, adotq2, adotq3 As DataTable
        Dim node_d1 As TreeNode
        i = 0
        j = 0
        k = 0
        i = 0
        j = 0
        k = 0
        ProgressBar1.Value = 0
        my_sql = "SELECT * FROM NEJ WHERE " & "科目='" & MY_KIM_CONS & "'" '查找年级
        On Error Resume Next
        acceskm = READTABLE(my_sql, sqlDATACONNSTRING)
        If acceskm.Rows.Count <> 0 Then
            For nj_row = 0 To acceskm.Rows.Count - 1
                ha1 = Trim(acceskm.Rows(nj_row).Item("年级")) '年级
                ' When a single grade is chosen, that grade replaces the row's value and the loop
                ' index jumps to the end. With 5 NEJ rows only one grade node is built.
                If Trim(Me.ComboBox1.Text) <> "全部年级" Then
                    ha1 = Trim(Me.ComboBox1.Text) '年级
                    nj_row = acceskm.Rows.Count - 1
                End If
                i = i + 1
                ' The counters i, j and k run across the whole build, so every grade, chapter and
                ' unit key is unique, for example "tree1_ 1".
                node_text_str = "tree1_" + Str(i)
                node_d1 = Me.TreeView2.Nodes.Add(node_text_str, ha1) '年级加入节点
                my_sql = "SELECT * FROM km where 年级='" & SqlText(ha1) & "'AND 科目='" & MY_KIM_CONS & "'"
                accestq = READTABLE(my_sql, sqlDATACONNSTRING)
                If accestq.Rows.Count <> 0 Then
                    For zj_row = 0 To accestq.Rows.Count - 1
                        ' Progress is computed per chapter and starts again for each grade node.
                        ProgressBar1.Value = Int(100 / accestq.Rows.Count) * (zj_row + 1)
                        ha2 = Trim(accestq.Rows(zj_row).Item("章节")) '章节
                        my_sql = "SELECT * FROM kimJX where 年级='" & SqlText(ha1) & "' AND 科目='" & MY_KIM_CONS & "' AND 章节='" & SqlText(ha2) & "'"
                        adotq = READTABLE(my_sql, sqlDATACONNSTRING)
                        my_sql = "SELECT * FROM TQ where 年级='" & SqlText(ha1) & "' AND 科目='" & MY_KIM_CONS & "' AND 章节='" & SqlText(ha2) & "'AND 题目类型='" & SqlText(Trim(Me.MY_LECH.Text)) & "'"

                        adotq3 = READTABLE(my_sql, sqlDATACONNSTRING)
                        ' The chapter is shown only if it has units in kimJX and at least one
                        ' question of the chosen type.
                        If adotq.Rows.Count <> 0 And adotq3.Rows.Count <> 0 Then
                            j = j + 1
                            node_sj_str = "tree2_" + Str(j)
                            node_d1 = Me.TreeView2.Nodes.Find(node_text_str, True)(0).Nodes.Add(node_sj_str, ha2)
                        End If
                        adotq3.Dispose()
                        If adotq.Rows.Count <> 0 Then
                            For dy_row = 0 To adotq.Rows.Count - 1



                                ha3 = Trim(adotq.Rows(dy_row).Item("单元")) '单元
                                ' Questions of one unit come sorted by 题目号码, so leaves appear in
                                ' number order.
                                my_sql = "SELECT * FROM TQ where 年级='" & SqlText(ha1) & "' AND 科目='" & MY_KIM_CONS & "' AND 章节='" & SqlText(ha2) & "' AND 单元='" & SqlText(ha3) & "' AND 题目类型='" & SqlText(Trim(Me.MY_LECH.Text)) & "' ORDER BY 题目号码 ASC"
                                On Error Resume Next
                                adotq2 = READTABLE(my_sql, sqlDATACONNSTRING)
                                If adotq2.Rows.Count <> 0 Then
                                    k = k + 1
                                    node_da_str = "tree3_" + Str(k)
                                    node_d1 = Me.TreeView2.Nodes.Find(node_sj_str, True)(0).Nodes.Add(node_da_str, ha3)
                                    For y = 0 To adotq2.Rows.Count - 1
                                        ' The leaf key carries the TQ id. The handlers below
                                        ' identify a question from the leaf text and its
                                        ' ancestors' texts instead.
                                        node_ti_str = "tree_id" + Str(adotq2.Rows(y).Item("id"))
                                        ' Leaf text is the question type followed straight by its
                                        ' number. TreeView2_AfterSelect and 新增题目_Click strip the
                                        ' type back off to recover the number.
                                        node_d1 = Me.TreeView2.Nodes.Find(node_da_str, True)(0).Nodes.Add(node_ti_str, Trim(adotq2.Rows(y).Item("题目类型")) & adotq2.Rows(y).Item("题目号码")) '知识点题目
                                    Next y
                                End If
                                adotq2.Dispose()
                            Next dy_row
                        End If
                        adotq.Dispose()
                    Next zj_row
                End If
                accestq.Dispose()
            Next nj_row
        End If
        acceskm.Dispose()
        ProgressBar1.Value = 100
        MY_LYSH.Text = ""
        MY_TAOW.Text = ""
    End Sub
    ''' <summary>
    ''' Number of checked question leaves in TreeView2 whose three ancestors are also checked.
    ''' TreeView2_AfterCheck recomputes it, and 新增题目_Click refuses to run while it is 0.
    ''' </summary>
    Dim node_id As Integer
    Private Sub TreeView2_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterCheck
        ' Checked changes made in code raise AfterCheck with action Unknown. Returning here stops
        ' the cascade below from re-entering itself on every node it sets.
        If e.Action = TreeViewAction.Unknown Then Exit Sub
        Dim i, j, k, y As Integer
        Dim node, node1, node2, node4, node5 As TreeNode
        Dim oforNode As TreeNode = e.Node
        node = Nothing
        node1 = Nothing
        node2 = Nothing
        node4 = Nothing
        node5 = Nothing
        On Error Resume Next
        ' A checked leaf also loads that question into the detail panes.
        If (oforNode.Checked And oforNode.GetNodeCount(False) = 0) Then
            ID_STR_NAME = oforNode.StateImageKey
            TreeView2_AfterSelect(Me.TreeView2, New System.Windows.Forms.TreeViewEventArgs(oforNode, System.Windows.Forms.TreeViewAction.Unknown))
        End If


        ' Checking a node checks every ancestor. A leaf has only three, so the fourth lookup fails
        ' and is skipped. Unchecking never clears ancestors.
        If oforNode.Checked Then
            oforNode.Parent.Checked = True
            oforNode.Parent.Parent.Checked = True
            oforNode.Parent.Parent.Parent.Checked = True
            oforNode.Parent.Parent.Parent.Parent.Checked = True
        End If


        ' Copies the check state down through up to four levels of descendants, walking each level
        ' with FirstNode and NextNode.
        If oforNode.Checked And oforNode.GetNodeCount(False) <> 0 Then
            node = oforNode.FirstNode
            For i = 1 To oforNode.GetNodeCount(False)
                node.Checked = True
                If node.GetNodeCount(False) <> 0 Then
                    node1 = node.FirstNode
                    For j = 1 To node.GetNodeCount(False)
                        node1.Checked = True
                        If node1.GetNodeCount(False) <> 0 Then
                            node2 = node1.FirstNode
                            For k = 1 To node1.GetNodeCount(False)
                                node2.Checked = True
                                If node2.GetNodeCount(False) <> 0 Then
                                    node4 = node2.FirstNode
                                    For y = 1 To node2.GetNodeCount(False)
                                        node4.Checked = True
                                        node4 = node4.NextNode
                                    Next y
                                End If
                                node2 = node2.NextNode
                            Next k
                        End If
                        node1 = node1.NextNode
                    Next j
                End If
                node = node.NextNode
            Next i
        End If
        ' Same walk as above, clearing every descendant when a node is unchecked.
        If (oforNode.Checked = False) And oforNode.GetNodeCount(False) <> 0 Then
            node = oforNode.FirstNode
            For i = 1 To oforNode.GetNodeCount(False)
                node.Checked = False
                If node.GetNodeCount(False) <> 0 Then
                    node1 = node.FirstNode
                    For j = 1 To node.GetNodeCount(False)
                        node1.Checked = False
                        If node1.GetNodeCount(False) <> 0 Then
                            node2 = node1.FirstNode
                            For k = 1 To node1.GetNodeCount(False)
                                node2.Checked = False
                                If node2.GetNodeCount(False) <> 0 Then
                                    node4 = node2.FirstNode
                                    For y = 1 To node2.GetNodeCount(False)
                                        node4.Checked = False
                                        node4 = node4.NextNode
                                    Next y
                                End If
                                node2 = node2.NextNode
                            Next k
                        End If
                        node1 = node1.NextNode
                    Next j
                End If
                node = node.NextNode
            Next i
        End If
        ' Counts only fourth-level childless nodes whose grade, chapter and unit are all checked.
        ' Two checked leaves in a checked unit of a checked chapter and grade give 2.
        node_id = 0
        For i = 0 To TreeView2.Nodes.Count - 1
            node = Me.TreeView2.Nodes(i)
            If node.Checked And node.GetNodeCount(False) <> 0 Then
                node1 = node.FirstNode
                For j = 0 To node.GetNodeCount(False) - 1


                    If node1.Checked And node1.GetNodeCount(False) <> 0 Then
                        node2 = node1.FirstNode
                        For k = 0 To node1.GetNodeCount(False) - 1
                            If node2.Checked And node2.GetNodeCount(False) <> 0 Then
                                node4 = node2.FirstNode
                                For y = 0 To node2.GetNodeCount(False) - 1

                                    If node4.Checked And node4.GetNodeCount(False) = 0 Then
                                        node_id = node_id + 1

                                    End If
                                    node4 = node4.NextNode
                                Next y
                            End If
                            node2 = node2.NextNode
                        Next k
                    End If
                    node1 = node1.NextNode
                Next j
            End If
        Next i
        ' Shows the count in the frame caption. Trim drops the space Str adds.
        Frame13.Text = "题目检索区已选题  ( " & Trim(Str(node_id)) & " )"
    End Sub
    ''' <summary>
    ''' Loads the TQ question for a TreeView2 leaf into the detail panes. It names the question by
    ''' grade, chapter and unit (the ancestors' texts), the current type and the number taken from
    ''' the leaf text.
    ''' </summary>
    Private Sub TreeView2_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterSelect
        e.Node.Expand()
        MY_LYSH.Text = ""
        MY_TAOW.Text = ""
        Dim int_len3, int_len4 As Integer
        Dim oNode As TreeNode = e.Node
        Dim text_str1 As String = ""
        my_zhja_ja = ""
        my_daya = ""
        int_len3 = Len(oNode.Text)
        int_len4 = Len(Trim(Me.MY_LECH.Text))
        ' On a node above leaf level some ancestor lookups fail and are skipped. The query then
        ' normally finds no row, and the panes are cleared.
        On Error Resume Next
        my_daya = Trim(oNode.Parent.Text)
        my_zhja_ja = Trim(oNode.Parent.Parent.Text)

        text_str1 = Trim(oNode.Parent.Parent.Parent.Text)


        ' Assumes the leaf text starts with the current MY_LECH text. With a 3-character type and
        ' leaf text of that type followed by 12, Mid from position 4 gives "12" and Val gives 12.
        ID_STR = Val(Mid(oNode.Text, int_len4 + 1, int_len3 - int_len4))

        my_sql = "SELECT * FROM TQ where 年级='" & SqlText(text_str1) & "'AND 科目='" & MY_KIM_CONS & "' AND 章节='" & SqlText(my_zhja_ja) & "' AND 单元='" & SqlText(my_daya) & "' AND 题目类型='" & SqlText(Trim(Me.MY_LECH.Text)) & "' AND 题目号码= " & ID_STR
        adotq = READTABLE(my_sql, sqlDATACONNSTRING)
        If adotq.Rows.Count <> 0 Then
            MY_ZHJA.Text = Trim(adotq.Rows(0).Item("章节"))
            MY_TAYN.Text = Trim(adotq.Rows(0).Item("单元"))
            MY_NATO.Text = Trim(adotq.Rows(0).Item("题目难度"))
            MY_XYTO.Text = Str(adotq.Rows(0).Item("题目信度"))
            MY_XATO.Text = Str(adotq.Rows(0).Item("题目效度"))
            MY_LYSH.Rtf = Decrypt(CType(adotq.Rows(0).Item("题目内容"), Byte()), "KEY_HERE")
            MY_TAOW.Rtf = Decrypt(CType(adotq.Rows(0).Item("题目答案"), Byte()), "KEY_HERE")
        Else
            ' Forgets the remembered TreeView1 position when the catalogue lookup finds nothing.
            ID_STR_loca = ""
            MY_NATO.Text = ""
            MY_XYTO.Text = ""
            MY_XATO.Text = ""
            MY_LYSH.Text = ""
            MY_TAOW.Text = ""
        End If
        adotq.Dispose()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Changing the grade filter rebuilds the catalogue tree.
        tree12()
    End Sub
    ''' <summary>
    ''' Reads the selected TreeView1 node's depth and IDs from its own key and its ancestors' keys.
    ''' It shows the matching question entry and its TQ content, then maps the IDs so that
    ''' MY_DATA3_ID is always the paper.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Reset first, so an ancestor lookup that fails leaves 0. The checks at the end use that 0
        ' to tell the depth.
        MY_DATA1_ID = 0
        MY_DATA3_ID = 0
        Dim op1 As Integer
        Dim oNode As TreeNode = e.Node
        oNode.Expand()
        On Error Resume Next
        ' Skips the 8-character "TREEKEYn" prefix, so "TREEKEY1 42" gives " 42" and Val gives 42.
        ' On a section or paper node there is no grandparent, so this stays 0.
        MY_DATA3_ID = Val(Mid(Trim(oNode.Parent.Parent.Name), 9, Len(oNode.Parent.Parent.Name) - 8)) '试卷id
        IT_LEN3 = Val(Mid(Trim(oNode.Name), 9, Len(oNode.Name) - 8)) '大题id
        MY_DATA1_ID = Val(Mid(Trim(oNode.Parent.Name), 9, Len(oNode.Parent.Name) - 8)) '试卷id
        YAAJGH = oNode.Parent.Parent.Text '试卷
        YAAJGH_ONDE = oNode.Parent.Text '大题
        ' Only a question node supplies all three IDs. The query then finds its 试题库 row and
        ' remembers its key so tree11 can reselect it.
        my_sql = "SELECT * FROM 试题库 WHERE 试卷ID=" & CStr(MY_DATA3_ID) & "AND 试题ID=" & CStr(MY_DATA1_ID) & "and id=" & CStr(IT_LEN3)
        accestq = READTABLE(my_sql, sqlDATACONNSTRING)
        If accestq.Rows.Count <> 0 Then
            ID_STR_loca = "TREEKEY3" + Str(accestq.Rows(0).Item("ID"))
            op1 = accestq.Rows(0).Item("题库id")
            MY_ZHJA.Text = CStr(accestq.Rows(0).Item("章节"))
            MY_TAYN.Text = CStr(accestq.Rows(0).Item("单元"))
            MY_NATO.Text = CStr(accestq.Rows(0).Item("题目难度"))
            MY_XYTO.Text = Str(accestq.Rows(0).Item("题目信度"))
            MY_XATO.Text = Str(accestq.Rows(0).Item("题目效度"))
        Else
            MY_NATO.Text = ""
            MY_XYTO.Text = ""
            MY_XATO.Text = ""
            MY_LYSH.Text = ""
            MY_TAOW.Text = ""
        End If
        accestq.Dispose()
        ' op1 stays 0 when no entry matched, so the TQ lookup normally finds nothing and the
        ' content panes are cleared.
        My_sql = "SELECT * FROM TQ WHERE ID=" & CStr(op1)
        adotq = READTABLE(My_sql, sqlDATACONNSTRING)
        If adotq.Rows.Count <> 0 Then
            MY_LYSH.Rtf = Decrypt(CType(adotq.Rows(0).Item("题目内容"), Byte()), "KEY_HERE")
            MY_TAOW.Rtf = Decrypt(CType(adotq.Rows(0).Item("题目答案"), Byte()), "KEY_HERE")
        Else
            MY_LYSH.Text = ""
            MY_TAOW.Text = ""
        End If
        adotq.Dispose()
        ' Paper node: no parent, so both IDs are still 0 and the node's own number is the paper
        ' ID. MY_DATA1_ID stays 0.
        If MY_DATA1_ID = 0 And MY_DATA3_ID = 0 Then
            YAAJGH = oNode.Text
            MY_DATA3_ID = IT_LEN3
        End If
        ' Section node: the parent was the paper, so the IDs are moved. The result is paper ID in
        ' MY_DATA3_ID and section ID in both MY_DATA1_ID and IT_LEN3. A question node keeps paper,
        ' section and entry IDs in MY_DATA3_ID, MY_DATA1_ID and IT_LEN3.
        If MY_DATA1_ID <> 0 And MY_DATA3_ID = 0 Then
            YAAJGH = oNode.Parent.Text
            YAAJGH_ONDE = oNode.Text
            MY_DATA3_ID = MY_DATA1_ID
            MY_DATA1_ID = IT_LEN3
        End If
        ' Any selection re-enables printing, export and paper delete.
        Button1.Enabled = True
        Command1.Enabled = True
        Command2.Enabled = True
        Command4.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets up the context menu from the IDs left by the latest TreeView1_AfterSelect. A
    ''' paper-level selection (MY_DATA1_ID 0) cannot delete questions. A right click opens the menu
    ''' at the cursor.
    ''' </summary>
    Private Sub TreeView1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseDown
        If MY_DATA1_ID = 0 Then
            删除题目.Enabled = False
        Else
            新增题目.Enabled = True
            删除题目.Enabled = True
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.MYNENUSTIP.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Deletes either a whole section or a single question entry, depending on the depth that
    ''' TreeView1_AfterSelect recorded. After a delete, the remembered position moves to a
    ''' neighbouring node and the paper tree is rebuilt.
    ''' </summary>
    Private Sub 删除题目_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除题目.Click
        On Error Resume Next
        ' MY_DATA1_ID equals IT_LEN3 only for a section selection, so this branch removes the
        ' section and every entry under it.
        If MY_DATA1_ID = IT_LEN3 Then

            Select Case MsgBox("是否删除" & "《" & YAAJGH_ONDE & "》大题的全部试题", MsgBoxStyle.YesNo, "提示")
                Case MsgBoxResult.Yes
                Case MsgBoxResult.No
                    Exit Sub
            End Select

            my_sql = "DELETE FROM 试题库 WHERE 试题ID=" & CStr(MY_DATA1_ID)
            ' The DELETE runs through INSERTTABLE, and its result is not checked.
            INSERTTABLE(my_sql, sqlDATACONNSTRING)

            my_sql = "DELETE FROM 大题描述 WHERE ID=" & CStr(MY_DATA1_ID)
            INSERTTABLE(my_sql, sqlDATACONNSTRING)
            ' Moves the remembered position to the sibling before the last selected question (the
            ' one after it for the first), so tree11 reselects that node rather than the deleted key.
            Dim treecouou() As TreeNode = Me.TreeView1.Nodes.Find(ID_STR_loca, True)
            Dim rr As New TreeNode
            rr = treecouou.First
            ' If the remembered node has no sibling, this lookup fails and is skipped. ID_STR_loca
            ' then becomes empty, and tree11 falls back to the last question it adds.
            Dim treekey1 As String = If(rr.PrevNode IsNot Nothing, rr.PrevNode.Name, rr.NextNode.Name)
            ID_STR_loca = Trim(treekey1)
            tree11()

            Exit Sub
        End If
        ' A question selection has IT_LEN3 different from both the paper ID and the section ID. A
        ' paper selection matches neither branch, so nothing is deleted.
        If MY_DATA3_ID <> IT_LEN3 And MY_DATA1_ID <> IT_LEN3 Then

            Select Case MsgBox("是否删除" & "《" & YAAJGH_ONDE & "》大题的第(" & Trim(Str(IT_LEN3)) & ")小题", MsgBoxStyle.YesNo, "提示")
                Case MsgBoxResult.Yes
                Case MsgBoxResult.No
                    Exit Sub
            End Select
            my_sql = "DELETE FROM 试题库 WHERE ID=" & CStr(IT_LEN3)
            ' The section count drops only when the delete succeeds. A count of 5 becomes 4. The
            ' section score is left as it was.
            If DELETABLE(my_sql, sqlDATACONNSTRING) Then
                my_sql = "SELECT * FROM 大题描述 WHERE ID=" & CStr(MY_DATA1_ID)
                adotq = READTABLE(my_sql, sqlDATACONNSTRING)
                my_sql = "UPDATE 大题描述 SET 题目数量=" & adotq.Rows(0).Item("题目数量") - 1 & "  WHERE ID=" & MY_DATA1_ID
                INSERTTABLE(my_sql, sqlDATACONNSTRING)
                adotq.Dispose()
                Dim treecouou() As TreeNode = Me.TreeView1.Nodes.Find(ID_STR_loca, True)
                Dim rr As New TreeNode
                rr = treecouou.First
                Dim treekey1 As String = If(rr.PrevNode IsNot Nothing, rr.PrevNode.Name, rr.NextNode.Name)
                ID_STR_loca = Trim(treekey1)
                tree11()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds every checked TreeView2 question to the selected paper. It first picks or creates the
    ''' section for the current question type and sets its count and score. Then it inserts one 试题库
    ''' entry per checked leaf and bumps that TQ row's usage count and date. Finally it rebuilds
    ''' TreeView1.
    ''' </summary>
    Private Sub 新增题目_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新增题目.Click

        '*********************新增题目*******************************************************************
        Dim kong_fen As Single
        Dim sit As Boolean = False
        Dim dividing, java, i As Integer
        Dim fen_lei, dayi As String
        ProgressBar1.Value = 0

        ' node_id comes from TreeView2_AfterCheck. Zero means no fully checked question path.
        If node_id = 0 Then
            MsgBox("试卷没有选定考试知识点")
            Exit Sub
        End If

        Select Case MsgBox("是否增加" & "<" & Microsoft.VisualBasic.Trim(MY_LECH.Text) & ">", MsgBoxStyle.YesNo, "提示")
            Case MsgBoxResult.Yes
            Case MsgBoxResult.No
                Exit Sub
        End Select
        Dim node1, node2, node3, node4 As TreeNode
        Dim ha1, ha2, ha3, ha4 As String
        Dim j, k, y As Integer

        Dim kong_YTO As Single
        Dim kong_NATO As Single
        Dim sql_xin As String
        '为试卷加大题************************************************************************************************************************
        If MY_DATA1_ID <> 0 Then
            If MY_DATA1_ID <> 0 And MY_DATA3_ID = 0 Then
                MY_DATA3_ID = MY_DATA1_ID
                MY_DATA1_ID = IT_LEN3
            End If
            ha1 = "SELECT * FROM 大题描述 WHERE 试卷ID=" & CStr(MY_DATA3_ID) & " ORDER BY ID ASC"
            accesnej = READTABLE(ha1, sqlDATACONNSTRING)
            If Not accesnej.Rows.Count = 0 Then
                For dividing = 0 To accesnej.Rows.Count - 1
                    If Trim(accesnej.Rows(dividing).Item("题目类型")) = "" Then
                        MY_DATA1_ID = accesnej.Rows(dividing).Item("ID")
                        ' An empty section takes the current type, and its count becomes the
                        ' number of checked questions.
                        my_sql = "UPDATE 大题描述 SET 题目类型='" & SqlText(Microsoft.VisualBasic.Trim(MY_LECH.Text)) & "', 题目数量= " & CStr(node_id) & "  WHERE ID=" & CStr(accesnej.Rows(dividing).Item("ID"))
                        INSERTTABLE(my_sql, sqlDATACONNSTRING)
                        sit = True
                        Exit For
                    ElseIf Trim(accesnej.Rows(dividing).Item("题目类型")) = Microsoft.VisualBasic.Trim(MY_LECH.Text) Then
                        MY_DATA1_ID = accesnej.Rows(dividing).Item("ID")
                        ' Keeps the per-question score. A score of 20 over 4 questions gives 5,
                        ' and adding 2 questions sets count 6 and score 30.
                        kong_fen = accesnej.Rows(dividing).Item("大题分数") / accesnej.Rows(dividing).Item("题目数量")
                        My_sql = "UPDATE 大题描述 SET 题目数量= " & accesnej.Rows(dividing).Item("题目数量") + node_id & " ,大题分数=" & (accesnej.Rows(dividing).Item("题目数量") + node_id) * kong_fen & " WHERE ID=" & CStr(accesnej.Rows(dividing).Item("ID"))
                        INSERTTABLE(My_sql, sqlDATACONNSTRING)
                        sit = True
                        Exit For
                    End If
                Next dividing
            End If
            '题目分类不存在
            If sit = False Then
                ha1 = "SELECT * FROM 大题描述 WHERE 试卷ID=" & CStr(MY_DATA3_ID)
                accesnej = READTABLE(ha1, sqlDATACONNSTRING)
                If Not accesnej.Rows.Count = 0 Then
                    For java = 0 To accesnej.Rows.Count - 1
                        If Trim(accesnej.Rows(java).Item("题目类型")) = Microsoft.VisualBasic.Trim(MY_LECH.Text) Then
                            kong_YTO = accesnej.Rows(java).Item("大题分数") / accesnej.Rows(java).Item("题目数量")
                            My_sql = "UPDATE 大题描述 SET 题目数量= " & accesnej.Rows(java).Item("题目数量") + node_id & " ,大题分数=" & (accesnej.Rows(java).Item("题目数量") + node_id) * kong_YTO & " WHERE 试卷ID=" & CStr(MY_DATA3_ID)
                            INSERTTABLE(My_sql, sqlDATACONNSTRING)
                            sit = True
                            MY_DATA1_ID = accesnej.Rows(java).Item("ID")
                            Exit For
                        End If
                    Next java
                End If
                If sit = False Then '题目不存在
                    ' A new section is named from the current section count plus one, so 3
                    ' sections give "第4题". It starts with score 0.
                    sql_xin = "INSERT INTO 大题描述 (题目说明,试卷ID,题目类型,题目数量,大题分数) VALUES " & "('第" & Trim(Str(accesnej.Rows.Count + 1)) & "题' ," & CStr(MY_DATA3_ID) & ",'" & SqlText(Trim(MY_LECH.Text)) & "'," & CStr(node_id) & ",0)"
                    accesnej.Dispose()
                    If INSERTTABLE(sql_xin, sqlDATACONNSTRING) Then
                    Else
                        MsgBox("新增数据不能存入远程题库", MsgBoxStyle.OkOnly, "错误")
                        Exit Sub
                    End If
                    ' The new section's ID is taken as the last row in ID order, which assumes the
                    ' insert received the highest ID.
                    my_sql = "SELECT * FROM 大题描述 WHERE 试卷ID=" & CStr(MY_DATA3_ID) & " ORDER BY ID ASC"
                    accesnej = READTABLE(my_sql, sqlDATACONNSTRING)
                    MY_DATA1_ID = accesnej.Rows(accesnej.Rows.Count - 1).Item("ID")
                    accesnej.Dispose()
                    sit = True
                End If
            End If
            accesnej.Dispose()
        End If
        ' Paper-level selection: IT_LEN3 is the paper ID. Here only a section with the same type
        ' is reused, and empty sections are not filled.
        If MY_DATA1_ID = 0 Then
            MY_DATA3_ID = IT_LEN3
            ha1 = "SELECT * FROM 大题描述 WHERE 试卷ID=" & CStr(MY_DATA3_ID)
            accesnej = READTABLE(ha1, sqlDATACONNSTRING)
            If Not accesnej.Rows.Count = 0 Then
                '目分类存在

                For dividing = 0 To accesnej.Rows.Count - 1

                    If Trim(accesnej.Rows(dividing).Item("题目类型")) = Trim(MY_LECH.Text) Then

                        kong_NATO = accesnej.Rows(dividing).Item("大题分数") / accesnej.Rows(dividing).Item("题目数量")

                        My_sql = "UPDATE 大题描述 SET 题目数量= " & accesnej.Rows(dividing).Item("题目数量") + node_id & " ,大题分数=" & (accesnej.Rows(dividing).Item("题目数量") + node_id) * kong_NATO & " WHERE ID=" & CStr(accesnej.Rows(dividing).Item("ID"))
                        INSERTTABLE(My_sql, sqlDATACONNSTRING)
                        sit = True
                        MY_DATA1_ID = accesnej.Rows(dividing).Item("ID")

                        Exit For
                    End If
                Next dividing
            End If
            '题目分类不存在
            If sit = False Then
                sql_xin = "INSERT INTO 大题描述 (题目说明,试卷ID,题目类型,题目数量,大题分数) VALUES " & "('第" & Trim(Str(accesnej.Rows.Count + 1)) & "题' ," & CStr(MY_DATA3_ID) & ",'" & SqlText(Trim(MY_LECH.Text)) & "'," & CStr(node_id) & ",0)"
                accesnej.Dispose()
                If INSERTTABLE(sql_xin, sqlDATACONNSTRING) Then
                Else
                    MsgBox("新增数据不能存入远程题库", MsgBoxStyle.OkOnly, "错误")
                    Exit Sub
                End If
                my_sql = "SELECT * FROM 大题描述 WHERE 试卷ID=" & CStr(MY_DATA3_ID) & " ORDER BY ID ASC"
                accesnej = READTABLE(my_sql, sqlDATACONNSTRING)
                MY_DATA1_ID = accesnej.Rows(accesnej.Rows.Count - 1).Item("ID")
                accesnej.Dispose()
                sit = True
            End If

        End If

        ' Reached only if no section could be matched or created.
        If sit = False Then
            MsgBox("未能增加题目", MsgBoxStyle.OkOnly)
            Exit Sub
        End If



        ' Walks the same fully checked grade, chapter, unit and leaf paths that node_id counts.
        ' Each leaf's TQ row is looked up from the ancestors' texts and the number in the leaf
        ' text.
        For j = 0 To TreeView2.Nodes.Count - 1

            ProgressBar1.Value = Int(100 / TreeView2.Nodes.Count) * j
            node1 = Me.TreeView2.Nodes(j)
            ha1 = Trim(node1.Text)
            If node1.Checked And node1.GetNodeCount(False) <> 0 Then
                node2 = node1.FirstNode
                For k = 0 To node1.GetNodeCount(False) - 1
                    my_zhja_ja = Trim(node2.Text)
                    If node2.Checked And node2.GetNodeCount(False) <> 0 Then
                        node3 = node2.FirstNode
                        For i = 0 To node2.GetNodeCount(False) - 1
                            my_daya = Trim(node3.Text)
                            If node3.Checked And node3.GetNodeCount(False) <> 0 Then
                                node4 = node3.FirstNode
                                For y = 0 To node3.GetNodeCount(False) - 1
                                    If node4.Checked And node4.GetNodeCount(False) = 0 Then
                                        Dim int_len3, int_len4 As Integer

                                        int_len3 = Len(node4.Text)

                                        int_len4 = Len(Trim(Me.MY_LECH.Text))


                                        ' Same prefix stripping as TreeView2_AfterSelect: the
                                        ' number follows the type text inside the leaf label.
                                        ID_STR = Val(Mid(node4.Text, int_len4 + 1, int_len3 - int_len4))

                                        my_sql = "SELECT * FROM TQ where 年级='" & SqlText(ha1) & "'AND 科目='" & MY_KIM_CONS & "' AND 章节='" & SqlText(my_zhja_ja) & "' AND 单元='" & SqlText(my_daya) & "' AND 题目类型='" & SqlText(Trim(Me.MY_LECH.Text)) & "' AND 题目号码= " & ID_STR
                                        adotq = READTABLE(my_sql, sqlDATACONNSTRING)
                                        If adotq.Rows.Count <> 0 Then
                                            ' The entry links paper, section and TQ ID, and copies
                                            ' the question's grade, chapter, unit, type,
                                            ' difficulty, reliability and validity.
                                            fen_lei = "INSERT INTO 试题库 ( 试卷ID,试题ID,科目,年级,章节,单元,题目类型,题目难度,题目信度,题目效度,题库ID )  VALUES  (" & CStr(MY_DATA3_ID) & "," & CStr(MY_DATA1_ID) & ",'" & MY_KIM_CONS & "','" & SqlText(adotq.Rows(0).Item("年级")) & "','" & SqlText(adotq.Rows(0).Item("章节")) & "','" & SqlText(adotq.Rows(0).Item("单元")) & "','" & SqlText(adotq.Rows(0).Item("题目类型")) & "','" & SqlText(adotq.Rows(0).Item("题目难度")) & "'," & adotq.Rows(0).Item("题目信度") & "," & adotq.Rows(0).Item("题目效度") & "," & adotq.Rows(0).Item("ID") & ")"
                                            INSERTTABLE(fen_lei, sqlDATACONNSTRING)

                                            ' Records one more use of the question and today's
                                            ' date. The row is matched by the same fields as the
                                            ' lookup, not by ID.
                                            My_sql = "UPDATE TQ SET 用题次数=" & adotq.Rows(0).Item("用题次数") + 1 & ",用题时间='" & Today & "'" & "  where 年级='" & SqlText(ha1) & "'AND 科目='" & MY_KIM_CONS & "' AND 章节='" & SqlText(my_zhja_ja) & "' AND 单元='" & SqlText(my_daya) & "' AND 题目类型='" & SqlText(Trim(Me.MY_LECH.Text)) & "' AND 题目号码= " & ID_STR
                                            INSERTTABLE(My_sql, sqlDATACONNSTRING)
                                        End If
                                        adotq.Dispose()

                                    End If
                                    node4 = node4.NextNode
                                Next y
                            End If
                            node3 = node3.NextNode
                        Next i
                    End If
                    node2 = node2.NextNode
                Next k
            End If
        Next j
        ProgressBar1.Value = 100
        ' Rebuilds the paper tree. ID_STR_loca still holds the previous selection, so that node is
        ' reselected if it exists.
        tree11()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens My_TQ_print as a modal dialog. After it closes, paper delete and this button stay
        ' disabled until the next TreeView1 selection.
        My_TQ_print.ShowDialog()
        Me.Command2.Enabled = False
        Me.Button1.Enabled = False

    End Sub


End Class
