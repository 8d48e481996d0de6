Option Strict Off
Option Explicit On
Imports System.Data

Friend Class MY_TQ
	Inherits System.Windows.Forms.Form
	'   可以使用根据文本标识符搜寻树状节点的Find函数来加快速度。

    Private LINE_X1 As Single
    ''' <summary>
    ''' LINE_X1 and LINE_Y1 receive the pointer position from MY_LYSH_MouseDown when the decoded
    ''' button value is 1 (left button); LINE_X2 and LINE_Y2 below receive the matching position
    ''' from MY_LYSH_MouseUp.
    ''' </summary>
    Private LINE_Y1 As Single
    Private LINE_X2 As Single
    Private LINE_Y2 As Single

	''' <summary>
	''' Rebuilds TreeView1 as a three-level tree from the database: chapter nodes keyed "tree2_"
	''' plus a counter, unit nodes keyed "tree3_" plus a counter, and question leaves keyed
	''' "tree_id" plus the row id. The tree is filtered by the grade in CoBKIM, the subject
	''' MY_KIM_CONS and the question type in MY_LECH. Afterwards it reselects the node named by
	''' ID_STR_loca, or else the last leaf added.
	''' </summary>
	Private Sub tree11()
		' Clearing first, together with JJ and KK starting at 0, keeps the counter-based chapter
		' and unit keys unique within one rebuild. Nodes.Find below relies on that uniqueness.
		TreeView1.Nodes.Clear()
		Dim i, ii, JJ, KK, MMM As Integer
        Dim NN, MM As Integer
		Dim strkim, strzhj, HEHE, strdaya, meke, LL, MN As String
		Dim ADOtq2, adokm, adokmjx, TQ As DataTable
		Dim nodx1 As TreeNode
		Dim node As String
		Dim Text1 As String
		Dim Text2 As String
		Text1 = ""
		node = ""
        Dim HEHE1 As String = ""
		Text2 = ""
		ii = 0
		JJ = 0
		KK = 0
		' The progress bar restarts at 0 on every rebuild and is forced to 100 once the tree is
		' built.
		ProgressBar1.Value = 0
		'   服务器数据库转换版本
		Select Case Check1.CheckState
			' Checked (1) means every chapter of the grade is listed. Unchecked (0) means only the
			' chapter currently shown in MY_ZHJA is listed.
			Case 1	 '   Check1 处为选定状态
				HEHE = Trim(CoBKIM.Text)
				' km supplies the chapter list for this grade and subject; each row's 章节 becomes a
				' candidate chapter node.
				my_sql = "SELECT * FROM km where 年级='" & HEHE & "'" & "AND 科目='" & MY_KIM_CONS & "'"
                ' From here to the end of the procedure, a runtime error moves on to the next
                ' statement instead of raising, so a failed query or lookup leaves later steps to
                ' run with whatever values the variables still hold.
                On Error Resume Next
				adokm = READTABLE(my_sql, SQLDATACONNSTRING)
                For NN = 0 To adokm.Rows.Count - 1
                    ' The progress is scaled by chapter, not by unit or question. For example,
                    ' with 4 chapters it reads Int(25*1)=25 after the first chapter and 100 after
                    ' the fourth.
                    ProgressBar1.Value = Int((100 / adokm.Rows.Count) * (NN + 1))
                    strzhj = Trim(adokm.Rows(NN).Item("章节"))
                    my_sql = "SELECT * FROM kimJX where 年级='" & HEHE & "'" & " AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & strzhj & "'"
                    adokmjx = READTABLE(My_sql, SQLDATACONNSTRING)
                    ' This query is used only as an existence test: the chapter gets a node only
                    ' when it has at least one unit row in kimJX and at least one question of the
                    ' selected type.
                    my_sql = "SELECT ID,年级,科目,章节,单元,题目类型,题目号码 FROM TQ where 年级='" & HEHE & "'" & " AND 科目='" & _
                             MY_KIM_CONS & "'" & " AND 章节='" & strzhj & "'" & "AND 题目类型='" & Trim( _
                    MY_LECH.Text) & "'"
                    ADOtq2 = READTABLE(My_sql, SQLDATACONNSTRING)
                    ' A chapter with units but no questions of this type produces no node, so
                    ' chapters without matching questions stay out of the tree.
                    If adokmjx.Rows.Count <> 0 And ADOtq2.Rows.Count <> 0 Then
                        JJ = JJ + 1
                        ' Str puts a leading space before a non-negative number, so JJ=3 gives the
                        ' key "tree2_ 3". Every key built with Str in this form has that space,
                        ' which keeps the keys built here and elsewhere consistent with each
                        ' other.
                        Text1 = "tree2_" & Str(JJ)
                        nodx1 = TreeView1.Nodes().Add(Text1, strzhj)
                    End If
                    ADOtq2.Dispose()

                    ' Walks the units of the current chapter; a unit gets a node only if it has
                    ' questions of the selected type.
                    For II = 0 To adokmjx.Rows.Count - 1
                        strdaya = Trim(adokmjx.Rows(II).Item("单元"))
                        ' The ORDER BY makes the question leaves appear under their unit in
                        ' ascending question-number order.
                        my_sql = "SELECT ID,年级,科目,章节,单元,题目类型,题目号码 FROM TQ where 年级='" & HEHE & "'" & " AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & strzhj & "'" & " AND 单元='" & strdaya & "'" & " AND 题目类型='" & Trim(MY_LECH.Text) & "'" & " ORDER BY 题目号码 ASC"
                        On Error Resume Next
                        TQ = READTABLE(my_sql, SQLDATACONNSTRING)
                        ' Units without matching questions are skipped, so every unit node in the
                        ' tree has at least one leaf.
                        If TQ.Rows.Count <> 0 Then
                            KK = KK + 1
                            Text2 = "tree3_" & Str(KK)
                            ' This query narrows the chapter-level existence query by unit. Any
                            ' unit with rows therefore implies that the chapter node was added in
                            ' this same pass, and Text1 still names it when Find looks up the
                            ' parent.
                            nodx1 = TreeView1.Nodes.Find(Text1, True)(0).Nodes.Add(Text2, strdaya)
                        End If
                        For MM = 0 To TQ.Rows.Count - 1
                            ' ID_STR_NAME ends up holding the key of the last leaf added. The
                            ' selection step after the loops falls back to it when ID_STR_loca is
                            ' empty.
                            ID_STR_NAME = "tree_id" & Str(TQ.Rows(MM).Item("id"))
                            HEHE1 = "tree_id" & Str(TQ.Rows(MM).Item("id"))
                            ' The leaf text is the trimmed type followed by the number. For a type
                            ' "T" and number 7 the text is "T7". TreeView1_AfterSelect recovers
                            ' the number by cutting off as many characters as MY_LECH.Text has.
                            nodx1 = TreeView1.Nodes.Find(Text2, True)(0).Nodes.Add(HEHE1, Trim(TQ.Rows(MM).Item("题目类型")) & TQ.Rows(MM).Item("题目号码"))
                        Next
                        TQ.Dispose()
				Next II
				adokmjx.Dispose()
                Next NN
				adokm.Dispose()
			' Chapter mode builds a single chapter subtree from the chapter in MY_ZHJA, so its
			' progress bar is scaled by unit instead of by chapter.
			Case 0	 '   Check1 处清除选定状态
				HEHE = Trim(CoBKIM.Text)
                ' The chapter comes from the MY_ZHJA text rather than from a km query. JJ can
                ' reach at most 1 here.
                strzhj = Trim(MY_ZHJA.Text)
                my_sql = "SELECT * FROM kimJX where 年级='" & HEHE & "'" & " AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & strzhj & "'"
                adokmjx = READTABLE(My_sql, SQLDATACONNSTRING)
				my_sql = "SELECT ID,年级,科目,章节,单元,题目类型,题目号码 FROM TQ where 年级='" & HEHE & "'" & " AND 科目='" & _
				MY_KIM_CONS & "'" & " AND 章节='" & strzhj & "'" & "AND 题目类型='" & Trim(MY_LECH.Text) & "'"
                ADOtq2 = READTABLE(My_sql, SQLDATACONNSTRING)
                If adokmjx.Rows.Count <> 0 And ADOtq2.Rows.Count <> 0 Then
                    JJ = JJ + 1
                    Text1 = "tree2_" & Str(JJ)
                    nodx1 = TreeView1.Nodes.Add(Text1, strzhj)
                End If
                ADOtq2.Dispose()
                For II = 0 To adokmjx.Rows.Count - 1
                    ' Example: with 5 units, progress moves 20, 40, 60, 80, 100 as each unit is
                    ' processed.
                    ProgressBar1.Value = Int((100 / adokmjx.Rows.Count) * (II + 1))
                    strdaya = Trim(adokmjx.Rows(II).Item("单元"))
                    my_sql = "SELECT ID,年级,科目,章节,单元,题目类型,题目号码 FROM TQ where 年级='" & HEHE & "'" & " AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & strzhj & "'" & " AND 单元='" & strdaya & "'" & " AND 题目类型='" & Trim(MY_LECH.Text) & "'" & " ORDER BY 题目号码 ASC"
                    TQ = READTABLE(my_sql, SQLDATACONNSTRING)
                    If TQ.Rows.Count <> 0 Then
                        KK = KK + 1
                        Text2 = "tree3_" & Str(KK)
                        nodx1 = TreeView1.Nodes.Find(Text1, True)(0).Nodes.Add(Text2, strdaya)
                    End If
                    For MM = 0 To TQ.Rows.Count - 1
                        ID_STR_NAME = "tree_id" & Str(TQ.Rows(MM).Item("id"))
                        HEHE1 = "tree_id" & Str(TQ.Rows(MM).Item("id"))
                        nodx1 = TreeView1.Nodes.Find(Text2, True)(0).Nodes.Add(HEHE1, Trim(TQ.Rows(MM).Item("题目类型")) & TQ.Rows(MM).Item("题目号码"))
                    Next
                    TQ.Dispose()
                Next II
                adokmjx.Dispose()
        End Select
        ' Leaves the editors empty before restoring a selection. Selecting a leaf then refills
        ' them through TreeView1_AfterSelect.
        ProgressBar1.Value = 100
        MY_LYSH.Text = ""
        MY_TAOW.Text = ""
        ' A remembered location set by a save, a delete or an earlier selection takes priority
        ' over the last leaf added.
        If Trim(ID_STR_loca) <> "" Then
            ID_STR_NAME = ID_STR_loca
        End If
        ' When neither source names a node there is nothing to select, so the detail fields are
        ' cleared.
        If ID_STR_NAME <> "" Then
            ' Nodes.Find searches every level. FirstOrDefault returns Nothing when the key is not
            ' in the rebuilt tree, and the expand steps are then passed over under On Error Resume
            ' Next.
            Dim tn As TreeNode() = TreeView1.Nodes.Find(ID_STR_NAME, True)
            Dim myfirstnode As TreeNode = tn.FirstOrDefault
            On Error Resume Next
            ' Expands the unit and then the chapter so that the selected leaf is visible.
            myfirstnode.Parent.Expand()
            myfirstnode.Parent.Parent.Expand()
            ' Assigning SelectedNode raises TreeView1_AfterSelect, and that handler loads the
            ' question into the form.
            TreeView1.SelectedNode = myfirstnode
        Else
            MY_NATO.Text = ""
            MY_XYTO.Text = ""
            MY_XATO.Text = ""
            MY_LYSH.Text = ""
            MY_TAOW.Text = ""
        End If
        ' Cleared so that the next rebuild does not inherit this leaf key.
        ID_STR_NAME = ""
    End Sub

    '   若按章节显示就触发
    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        ' Switching between all-chapters mode and single-chapter mode changes the tree's shape, so
        ' the tree is rebuilt right away.
        Call tree11()
    End Sub
    '
    Private Sub CoBKIM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CoBKIM.SelectedIndexChanged
        '   选定了年级就改章节信息
        Dim i As Integer
        ' Reloads the chapter list for the new grade and forgets the remembered node, because keys
        ' from the old grade no longer apply.
        MY_ZHJA.Items.Clear()
        ID_STR_NAME = ""
        ID_STR_loca = ""
        my_sql = "SELECT * FROM KM where 年级='" & Trim(CoBKIM.Text) & "'" & "AND 科目='" & MY_KIM_CONS & "'"
        adokm = READTABLE(My_sql, SQLDATACONNSTRING)
        If adokm.Rows.Count <> 0 Then
            ' The first chapter row becomes the default chapter text. When the grade has no rows,
            ' the previous chapter text stays.
            MY_ZHJA.Text = Trim(adokm.Rows(0).Item("章节"))
        End If
        For i = 0 To adokm.Rows.Count - 1
            MY_ZHJA.Items.Add(Trim(adokm.Rows(i).Item("章节")))
        Next i
        adokm.Dispose()
        ' Called directly so the unit list follows the new chapter even though only the Text was
        ' set. In chapter mode that handler rebuilds the tree.
        MY_ZHJA_SelectedIndexChanged(MY_ZHJA, New System.EventArgs())
        ' In all-chapters mode the chapter handler skips its rebuild, so the rebuild happens here.
        ' Either way, one grade change triggers one rebuild.
        If Check1.CheckState = 1 Then
            Call tree11()
        End If
    End Sub

    ''' <summary>
    ''' Fills the grade and question-type lists for subject MY_KIM_CONS, then runs the grade
    ''' handler, which fills chapters and units and builds the tree.
    ''' </summary>
    Private Sub MY_TQ_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim no1, no2 As Boolean
        ' Both editors start with a 12-point 宋体 font.
        MY_LYSH.Font = New Font("宋体", 12)
        MY_TAOW.Font = New Font("宋体", 12)
        ID_STR_loca = ""
        '   如数据库没有建立则不能执行
        no1 = True
        MY_Boolean_NAME = "MY_WORD_TQ"
        no2 = True
        ' NEJ supplies the grades for the subject. Its first row becomes the default grade.
        my_sql = "SELECT * FROM NEJ WHERE 科目='" & MY_KIM_CONS & "'"
        On Error Resume Next
        CoBKIM.Items.Clear()
        adonej = READTABLE(My_sql, SQLDATACONNSTRING)
        ' With no rows, Rows(0) raises an error, which On Error Resume Next passes over, so the
        ' grade text is left as it was.
        CoBKIM.Text = Trim(adonej.Rows(0).Item("年级"))
        For i = 0 To adonej.Rows.Count - 1
            CoBKIM.Items.Add(Trim(adonej.Rows(i).Item("年级")))
        Next i
        adonej.Dispose()
        '   添加题型数据库中有关数据
        my_sql = "SELECT * FROM TS WHERE 科目='" & MY_KIM_CONS & "'"
        On Error Resume Next
        adots = READTABLE(My_sql, SQLDATACONNSTRING)
        MY_LECH.Items.Clear()
        ' The first question type is preselected, and tree11 filters every query by that type.
        If adots.Rows.Count <> 0 Then
            MY_LECH.Text = Trim(adots.Rows(0).Item("题型"))
        End If
        For i = 0 To adots.Rows.Count - 1
            MY_LECH.Items.Add(Trim(adots.Rows(i).Item("题型")))
        Next i
        adots.Dispose()
        ' Running the grade handler last ensures the grade and type are both set before the
        ' chapter list and tree are built.
        CoBKIM_SelectedIndexChanged(CoBKIM, New System.EventArgs())
    End Sub


    ''' <summary>
    ''' Enters add mode. MY_addiw=True sends MY_SAVE_Click down its insert path, and only Save and
    ''' Cancel stay usable.
    ''' </summary>
    Private Sub MY_ADD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADD.Click
        MY_SAVE.Enabled = True
        MY_addiw = True
        MY_EDIT.Enabled = False
        MY_CLEA.Enabled = True
        MY_DELE.Enabled = False
        MY_ADD.Enabled = False
        ' A new question starts with the default difficulty "容易题" and empty editors.
        MY_NATO.Text = "容易题"
        MY_XYTO.Text = ""
        MY_XATO.Text = ""
        MY_LYSH.Text = ""
        MY_TAOW.Text = ""
        ' The number is left blank here because the save step computes it as the current maximum
        ' plus one.
        Text1.Text = ""
    End Sub

    ''' <summary>
    ''' Cancels add or edit mode, then reloads the question last chosen in the tree to undo any
    ''' unsaved edits on screen.
    ''' </summary>
    Private Sub MY_CLEA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_CLEA.Click
        Text1.Enabled = False
        '   放弃出题
        MY_addiw = False
        MY_SAVE.Enabled = False
        MY_EDIT.Enabled = False
        MY_ADD.Enabled = True
        MY_CLEA.Enabled = False
        ' Uses the chapter, unit and number captured by TreeView1_AfterSelect (my_zhja_ja,
        ' my_daya, ID_STR), not the possibly edited combo texts.
        my_sql = "SELECT * FROM TQ where 年级='" & Trim(CoBKIM.Text) & "'" & "AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & my_zhja_ja & "'" & " AND 单元='" & my_daya & "'" & " AND 题目类型='" & Trim(MY_LECH.Text) & "'" & " AND 题目号码= " & ID_STR
        On Error Resume Next
        adotq = READTABLE(My_sql, SQLDATACONNSTRING)
        ' When no row matches, for example when nothing was selected before Add, the fields are
        ' blanked and Edit and Delete stay disabled.
        If adotq.Rows.Count <> 0 Then
            CoBKIM.Text = Trim(adotq.Rows(0).Item("年级"))
            MY_ZHJA.Text = Trim(adotq.Rows(0).Item("章节"))
            MY_TAYN.Text = Trim(adotq.Rows(0).Item("单元"))
            MY_LECH.Text = Trim(adotq.Rows(0).Item("题目类型"))
            MY_NATO.Text = Trim(adotq.Rows(0).Item("题目难度"))
            MY_XYTO.Text = Str(adotq.Rows(0).Item("题目信度"))
            MY_XATO.Text = Str(adotq.Rows(0).Item("题目效度"))
            ' Content and answer are stored encrypted. Decrypt turns them back into RTF for the
            ' rich text boxes.
            MY_LYSH.Rtf = Decrypt(adotq.Rows(0).Item("题目内容"), "KEY_HERE")
            MY_TAOW.Rtf = Decrypt(adotq.Rows(0).Item("题目答案"), "KEY_HERE")
            Text1.Text = adotq.Rows(0).Item("题目号码")
            MY_DELE.Enabled = True
            MY_EDIT.Enabled = True
        Else
            MY_NATO.Text = ""
            MY_XYTO.Text = ""
            MY_XATO.Text = ""
            MY_LYSH.Text = ""
            MY_TAOW.Text = ""
            Text1.Text = ""
            MY_EDIT.Enabled = False
            MY_DELE.Enabled = False
        End If
        adotq.Dispose()
    End Sub

    ''' <summary>
    ''' Deletes the selected question after the user confirms, picks a neighbouring leaf to select
    ''' next, and rebuilds the tree.
    ''' </summary>
    Private Sub MY_DELE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_DELE.Click
        Dim ida As String
        ' Reads the row first so that the confirmation message can show its chapter, unit, type
        ' and number.
        my_sql = "SELECT * FROM TQ where 年级='" & Trim(CoBKIM.Text) & "'" & "AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & my_zhja_ja & "'" & " AND 单元='" & my_daya & "'" & " AND 题目类型='" & Trim(MY_LECH.Text) & "'" & " AND 题目号码= " & ID_STR
        On Error Resume Next
        adotq = READTABLE(My_sql, SQLDATACONNSTRING)
        If adotq.Rows.Count <> 0 Then
            If MsgBox("是否删除" & Trim(adotq.Rows(0).Item("章节")) & Trim(adotq.Rows(0).Item("单元")) & Trim(adotq.Rows(0).Item("题目类型")) & adotq.Rows(0).Item("题目号码") & "记录", MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
                my_sql = "DELETE FROM  TQ where 年级='" & Trim(CoBKIM.Text) & "'" & "AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & my_zhja_ja & "'" & " AND 单元='" & my_daya & "'" & " AND 题目类型='" & Trim(MY_LECH.Text) & "'" & " AND 题目号码= " & ID_STR
                ' DELETABLE's Boolean result only selects which message is shown; the steps after
                ' it run in both cases.
                If DELETABLE(My_sql, SQLDATACONNSTRING) Then
                    MsgBox("成功删除")
                Else
                    MsgBox("不能删除")
                End If
                ' The node being deleted is found by ID_STR_loca, which TreeView1_AfterSelect set
                ' when the question was loaded.
                Dim delNode As TreeNode = TreeView1.Nodes.Find(ID_STR_loca, True)(0)
                ' Prefers the previous sibling and otherwise takes the next one. Its key goes into
                ' ID_STR_loca so that the rebuilt tree selects it.
                If delNode.PrevNode IsNot Nothing Then ida = delNode.PrevNode.Name Else ida = delNode.NextNode.Name
                ID_STR_loca = Trim(ida)
            End If
        End If
        adotq.Dispose()
        MY_DELE.Enabled = False
        ' The tree is rebuilt whether or not the user confirmed.
        Call tree11()
    End Sub

    ''' <summary>
    ''' Enters edit mode. MY_addiw=False sends MY_SAVE_Click down its update path, which rewrites
    ''' the row loaded from the tree.
    ''' </summary>
    Private Sub MY_EDIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_EDIT.Click
        ' The number box becomes editable, so a save can also renumber the question.
        Text1.Enabled = True
        MY_addiw = False
        MY_SAVE.Enabled = True
        MY_ADD.Enabled = False
        MY_CLEA.Enabled = True
        MY_EDIT.Enabled = False
        MY_DELE.Enabled = False
    End Sub
    '
    Private Sub MY_LECH_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_LECH.SelectedIndexChanged
        '   按题目类型改数据
        ID_STR_NAME = ""
        ' A type change alters every query in tree11, so any remembered node key is dropped before
        ' rebuilding.
        ID_STR_loca = ""
        Call tree11()
    End Sub

    Private Sub MY_LYSH_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub MY_LYSH_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub MY_LYSH_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        ' MY_word=True makes the toolbar actions in Toolbar1_ButtonClick act on MY_LYSH.
        MY_word = True
    End Sub

    Private Sub MY_LYSH_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        Dim MY_YUES As Boolean
        MY_YUES = True
    End Sub
    '
    Private Sub MY_LYSH_MouseDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        ' MouseButtons.Left is &H100000, so integer division gives 1 for the left button and 2 for
        ' the right (&H200000).
        Dim Button As Short = eventArgs.Button \ &H100000 'The mouse button pressed
        ' Keys.Shift is &H10000, so Shift gives 1, Control (&H20000) 2 and Alt (&H40000) 4, and
        ' combinations add up.
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y
        If Button = 1 Then '    左键按下接下图形数据
            ' The left-button press sets the start point.
            LINE_X1 = X
            LINE_Y1 = Y
        End If
    End Sub

    Private Sub MY_LYSH_MouseUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        Dim Button As Short = eventArgs.Button \ &H100000 'The mouse button pressed
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y
        If Button = 1 Then '    左键按下接下图形数据
            ' The left-button release sets the end point, paired with the start point recorded on
            ' mouse down.
            LINE_X2 = X
            LINE_Y2 = Y
        End If
    End Sub

    ''' <summary>
    ''' Saves the form either as a new TQ row (add mode) or over the row chosen in the tree (edit
    ''' mode), sends the change through TQDATATABL, then returns to browse mode and rebuilds the
    ''' tree.
    ''' </summary>
    Private Sub MY_SAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SAVE.Click
        Dim i As Integer
        ' Chapter, unit, difficulty and type are required; the grade, the two numeric fields and
        ' the editors are not checked.
        If Trim(MY_ZHJA.Text) = "" Or Trim(MY_TAYN.Text) = "" Or Trim(MY_NATO.Text) = "" Or Trim(MY_LECH.Text) = "" Then
            MsgBox("未完全录入全部数据")
        Else
            ' MY_addiw is True only between MY_ADD_Click and the end of a save or cancel.
            If MY_addiw = True Then
                '   用服务器数据库转换的LINQtoSQL重写复制代码
                my_sql = "SELECT * FROM TQ where 年级='" & Trim(CoBKIM.Text) & "'" & "AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & Replace(Trim(MY_ZHJA.Text), "'", "''") & "'" & " AND 单元='" & Replace(Trim(MY_TAYN.Text), "'", "''") & "'" & " AND 题目类型='" & Replace(Trim(MY_LECH.Text), "'", "''") & "'"
                ' Single quotes are doubled in the free-text parts of this query, so a chapter
                ' "a'b" becomes 'a''b' and stays inside the literal.
                adotq = READTABLE(My_sql, SQLDATACONNSTRING)
                ' The new number is the highest existing number in this chapter, unit and type
                ' plus one; existing 1, 2 and 5 give 6. With no rows, Compute yields DBNull,
                ' ToString gives "", and Val("") is 0, so numbering starts at 1.
                i = Val(adotq.Compute("MAX([题目号码])", "").ToString()) + 1
                Text1.Text = Str(i)
                '           新增概念，编写下面新代码
                Dim TDR As DataRow = adotq.NewRow
                With TDR
                    .Item("科目") = Trim(MY_KIM_CONS)
                    .Item("年级") = Trim(CoBKIM.Text)
                    .Item("章节") = Trim(MY_ZHJA.Text)
                    .Item("单元") = Trim(MY_TAYN.Text)
                    .Item("题目类型") = Trim(MY_LECH.Text)
                    .Item("题目难度") = Trim(MY_NATO.Text)
                    .Item("题目信度") = Val(MY_XYTO.Text)
                    .Item("题目效度") = Val(MY_XATO.Text)
                    ' RtfUnicode output is trimmed and encrypted; TreeView1_AfterSelect reads it
                    ' back through Decrypt.
                    .Item("题目内容") = Encrypt(Trim(RtfUnicode(MY_LYSH)), "KEY_HERE")
                    .Item("题目答案") = Encrypt(Trim(RtfUnicode(MY_TAOW)), "KEY_HERE")
                    ' The stored number comes from the box filled just above, so it equals i.
                    .Item("题目号码") = Val(Trim(Text1.Text))
                    ' Entry date and last-use date are both set to today with a zero time, and the
                    ' use count starts at 0.
                    .Item("输入时间") = CDate(System.DateTime.Today)
                    .Item("用题次数") = 0
                    .Item("用题时间") = CDate(System.DateTime.Today)
                End With
                ' The fetched rows are cleared so that the table passed to TQDATATABL holds only
                ' the new row. The True flag marks this as the insert path; the edit path passes
                ' False.
                adotq.Rows.Clear()
                adotq.Rows.Add(TDR)

                '           更新远程题库
                If TQDATATABL(adotq, MY_KIM_CONS_NAME, LINQTOSQLDATACONNSTRING, True) Then
                    ' The id is assigned by the database, so the new row is read back by its
                    ' number to build its "tree_id" key.
                    adotq.Dispose()
                    my_sql = "SELECT * FROM TQ where 年级='" & Trim(CoBKIM.Text) & "'" & "AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & Replace(Trim(MY_ZHJA.Text), "'", "''") & "'" & " AND 单元='" & Replace(Trim(MY_TAYN.Text), "'", "''") & "'" & " AND 题目类型='" & Replace(Trim(MY_LECH.Text), "'", "''") & "'" & " AND 题目号码= " & i
                    adotq = READTABLE(My_sql, SQLDATACONNSTRING)
                    ' ID_STR_loca is built with Str, like tree11's keys, so the rebuild below
                    ' selects the new question.
                    ID_STR_loca = "tree_id" & Str(adotq.Rows(0).Item("id"))
                    MsgBox("新增数据成功存入远程题库", MsgBoxStyle.OkOnly, "成功存库")
                    adotq.Dispose()
                Else
                    MsgBox("新增数据不能存入远程题库", MsgBoxStyle.OkOnly, "错误")
                    adotq.Dispose()
                End If
            Else
                ' Edit mode rewrites the row identified by the tree selection. Changed combo
                ' values or a changed number in Text1 move the question to its new place.
                my_sql = "SELECT * FROM TQ where 年级='" & Trim(CoBKIM.Text) & "'" & "AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & my_zhja_ja & "'" & " AND 单元='" & my_daya & "'" & " AND 题目类型='" & Trim(MY_LECH.Text) & "'" & " AND 题目号码= " & ID_STR
                adotq = READTABLE(My_sql, SQLDATACONNSTRING)
                ' The row is edited in place in the fetched table and then handed to TQDATATABL
                ' with the update flag.
                With adotq.Rows(0)
                    .Item("年级") = Trim(CoBKIM.Text)
                    .Item("章节") = Trim(MY_ZHJA.Text)
                    .Item("单元") = Trim(MY_TAYN.Text)
                    .Item("题目类型") = Trim(MY_LECH.Text)
                    .Item("题目难度") = Trim(MY_NATO.Text)
                    .Item("题目信度") = Val(MY_XYTO.Text)
                    .Item("题目效度") = Val(MY_XATO.Text)
                    .Item("题目内容") = Encrypt(Trim(RtfUnicode(MY_LYSH)), "KEY_HERE")
                    .Item("题目答案") = Encrypt(Trim(RtfUnicode(MY_TAOW)), "KEY_HERE")
                    .Item("题目号码") = Val(Trim(Text1.Text))
                    .Item("输入时间") = CDate(System.DateTime.Today)
                    ' On the edit path too the use count is reset to 0 and both dates to today.
                    .Item("用题次数") = 0
                    .Item("用题时间") = CDate(System.DateTime.Today)
                End With

                If TQDATATABL(adotq, MY_KIM_CONS_NAME, LINQTOSQLDATACONNSTRING, False) Then
                    MsgBox("编辑数据成功更新远程题库", MsgBoxStyle.OkOnly, "成功存库")
                Else
                    MsgBox("编辑数据不能更新远程题库", MsgBoxStyle.OkOnly, "错误")
                End If
                adotq.Dispose()
            End If
            ' Returns to browse mode whether or not the remote write succeeded, then rebuilds the
            ' tree.
            MY_addiw = False
            MY_SAVE.Enabled = False
            MY_ADD.Enabled = True
            MY_CLEA.Enabled = False
            Text1.Enabled = False
            Call tree11()
        End If
    End Sub

    Private Sub MY_TAOW_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        ' MY_word=False makes the toolbar actions act on MY_TAOW.
        MY_word = False
    End Sub

    Private Sub MY_TAOW_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        Dim MY_YUES As Boolean
        MY_YUES = False
    End Sub

    ''' <summary>
    ''' Reloads the unit list for the chosen chapter and forgets any remembered node.
    ''' </summary>
    Private Sub MY_ZHJA_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ZHJA.SelectedIndexChanged
        Dim i As Integer
        '   选好章节号码，按章节的号码确定单元数据
        MY_TAYN.Items.Clear()
        ID_STR_NAME = ""
        ID_STR_loca = ""
        ' The first unit becomes the default unit text, and every unit of the chapter is listed
        ' for selection.
        my_sql = "SELECT * FROM KIMJX where 年级='" & Trim(CoBKIM.Text) & "'" & "AND 科目='" & MY_KIM_CONS & "'" & "AND 章节='" & Trim(MY_ZHJA.Text) & "'"
        adokm = READTABLE(My_sql, SQLDATACONNSTRING)
        If adokm.Rows.Count <> 0 Then
            MY_TAYN.Text = Trim(adokm.Rows(0).Item("单元"))
        End If
        For i = 0 To adokm.Rows.Count - 1
            MY_TAYN.Items.Add(Trim(adokm.Rows(i).Item("单元")))
        Next i
        adokm.Dispose()
        ' Only chapter mode depends on the chosen chapter, so the tree is rebuilt only when Check1
        ' is unchecked.
        If Check1.CheckState = 0 Then
            Call tree11()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the listed toolbar buttons and dispatches on the sender's Name. MY_word,
    ''' set by the editors' Click and Enter handlers, picks the target: True for MY_LYSH and False
    ''' for MY_TAOW.
    ''' </summary>
    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SELFONT1.Click, MY_SELFONT2.Click, MY_SELFONT3.Click, MY_SELFONT4.Click, MY_SELFONT5.Click, MY_SELFONT6.Click, MY_SELFONT7.Click, MY_SELFONT8.Click, MY_SELFONT9.Click, MY_SELFONT10.Click, MY_SELFONT11.Click, MY_SELFONT13.Click, MY_SELFONT14.Click, MY_SELFONT15.Click, MY_SELFONT16.Click, MY_SELFONT17.Click, MY_SELFONT18.Click
        ' The sender is taken as a ToolStripItem so that its Name can be read. Any error in the
        ' handler is passed over by the On Error Resume Next that follows.
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        '##########################################################
        '   单击编辑器工具栏按钮
        '##########################################################
        On Error Resume Next
        '   按按钮名称选择功能
        Select Case Button.Name
            Case "MY_SELFONT1"
                '***********************************************
                '  选定字上移将运行字体上移程序
                '***********************************************
                If MY_word = True Then
                    ' SelectionCharOffset is measured in pixels and accumulates, so two clicks
                    ' raise the selection by 10. MY_SELFONT2 lowers it by the same step.
                    MY_LYSH.SelectionCharOffset = MY_LYSH.SelectionCharOffset + 5
                Else
                    MY_TAOW.SelectionCharOffset = MY_TAOW.SelectionCharOffset + 5
                End If
            Case "MY_SELFONT2"
                '***********************************************
                '  选定字下移将运行字体下移程序
                '***********************************************
                If MY_word = True Then
                    MY_LYSH.SelectionCharOffset = MY_LYSH.SelectionCharOffset - 5
                Else
                    MY_TAOW.SelectionCharOffset = MY_TAOW.SelectionCharOffset - 5
                End If

            Case "MY_SELFONT3"
                '***********************************************
                '  全选选将运行文字全选信息
                '***********************************************
                If MY_word = True Then
                    MY_LYSH.SelectAll()
                Else
                    MY_TAOW.SelectAll()
                End If

            Case "MY_SELFONT4"
                '***********************************************
                '  选定字复原将运行字体复原程序
                '***********************************************
                If MY_word = True Then
                    ' Setting the offset to 0 returns the selected text to the baseline, undoing
                    ' any number of raise or lower clicks.
                    MY_LYSH.SelectionCharOffset = 0
                Else
                    MY_TAOW.SelectionCharOffset = 0
                    ' For MY_TAOW the box's base font is also set to the font of the current
                    ' selection.
                    MY_TAOW.Font = MY_TAOW.SelectionFont
                End If

            Case "MY_SELFONT41"
                '   选定字体将运行字体加粗处理
                If MY_word = True Then
                    If Not MY_LYSH.SelectionFont.Bold Then
                        ' The new Font carries only the Bold style, so any italic or underline on
                        ' the selection is replaced rather than combined.
                        Dim myFontStyle As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Bold)
                        MY_LYSH.SelectionFont = myFontStyle
                    End If
                Else
                    If Not MY_TAOW.SelectionFont.Bold Then
                        Dim myFontStyle As New Font(MY_TAOW.SelectionFont.Name, MY_TAOW.SelectionFont.Size, FontStyle.Bold)
                        MY_TAOW.SelectionFont = myFontStyle
                    End If
                End If
            Case "MY_SELFONT51"
                '   选定字体将运行字体斜体处理
                If MY_word = True Then
                    If Not MY_LYSH.SelectionFont.Bold Then
                        Dim myFontStyle As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Italic)
                        MY_LYSH.SelectionFont = myFontStyle
                    End If
                Else
                    If Not MY_TAOW.SelectionFont.Bold Then
                        Dim myFontStyle As New Font(MY_TAOW.SelectionFont.Name, MY_TAOW.SelectionFont.Size, FontStyle.Italic)
                        MY_TAOW.SelectionFont = myFontStyle
                    End If
                End If
            Case "MY_SELFONT5"
                '   插入公式
                Dim y As Integer
                If MY_word = True Then
                    ' The caret position is saved before the insertion because setting SelectedRtf
                    ' moves the caret past the inserted content.
                    y = MY_LYSH.SelectionStart
                    MY_LYSH.SelectedRtf = MYRTF_ABCXY()
                    ' Selects one character from the saved position, which is the first character
                    ' of the inserted formula RTF.
                    MY_LYSH.Select(y, 1)
                Else
                    Dim k As Integer
                    k = MY_TAOW.SelectionStart
                    MY_TAOW.SelectedRtf = MYRTF_ABCXY()
                    MY_TAOW.Select(k, 1)
                End If
            Case "MY_SELFONT71"
                '   选定字将运行字体划下线程序
                If MY_word = True Then
                    If Not MY_LYSH.SelectionFont.Bold Then
                        Dim myFontStyle As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Underline)
                        MY_LYSH.SelectionFont = myFontStyle
                    End If
                Else
                    If Not MY_TAOW.SelectionFont.Bold Then
                        Dim myFontStyle As New Font(MY_TAOW.SelectionFont.Name, MY_TAOW.SelectionFont.Size, FontStyle.Underline)
                        MY_TAOW.SelectionFont = myFontStyle
                    End If
                End If
            Case "MY_SELFONT6"
                '************************************************************
                '   单击前景按钮将运行文本颜色
                '************************************************************
                my_cmdiaColor.ShowDialog()
                ' The colour dialog's Color is passed through an OLE colour value before being
                ' applied to the selection of the target editor.
                If MY_word = True Then
                    MY_LYSH.SelectionColor = ColorTranslator.FromOle(ColorTranslator.ToOle( _
                                                                     my_cmdiaColor.Color) + 0)
                Else
                    MY_TAOW.SelectionColor = ColorTranslator.FromOle(ColorTranslator.ToOle( _
                                                                     my_cmdiaColor.Color) + 0)
                End If
            Case "MY_SELFONT8"
                '************************************************************
                '   单击打印按钮将运行打印程序
                '************************************************************
                If MY_word = True Then
                    MY_LYSH.SelPrint()
                Else
                    MY_TAOW.SelPrint()
                End If

            Case "MY_SELFONT9"
                '************************************************************
                '   单击字符按钮将打开常用字符窗口
                '************************************************************
                MY_CHARE.Show()
            Case "MY_SELFONT10"
                '************************************************************
                '   单击插入图形按钮将运行插入图形程序
                '************************************************************
                If MY_word = True Then
                    Dim y As Integer
                    y = MY_LYSH.SelectionStart
                    MY_LYSH.SelectedRtf = MYRTF_WORDPIT()
                    MY_LYSH.Select(y, 1)
                Else
                    Dim k As Integer
                    k = MY_TAOW.SelectionStart
                    MY_TAOW.SelectedRtf = MYRTF_WORDPIT()
                    MY_TAOW.Select(k, 1)
                End If

            Case "MY_SELFONT11"
                MY_LINE.Show()
            Case "MY_SELFONT12"
                If MY_word = True Then
                Else
                End If
            Case "MY_SELFONT13"
                '************************************************************
                '   单击字体按钮将运行下列程序
                '************************************************************
                If my_cmdiaFont.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    ' The chosen font is applied only when the dialog returns OK, and it replaces
                    ' the selection's whole font.
                    If MY_word = True Then
                        MY_LYSH.SelectionFont = my_cmdiaFont.Font
                    Else
                        MY_TAOW.SelectionFont = my_cmdiaFont.Font
                    End If
                End If

            Case "MY_SELFONT14"
                '*********************************************************
                '   单击导入按钮将运行下列程序
                '*********************************************************
                If MY_word = True Then
                    ' Puts the chosen file on the clipboard as a file drop list and pastes it, so
                    ' the rich text box inserts the file as an embedded object.
                    If my_cmdiaOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Dim fsc As System.Collections.Specialized.StringCollection
                        fsc = New System.Collections.Specialized.StringCollection()
                        '					' add the file name to the file collection
                        fsc.Add(my_cmdiaOpen.FileName)
                        '					' tell the clipboard about our file collection
                        System.Windows.Forms.Clipboard.SetFileDropList(fsc)
                        '					' get data from the clipboard and put onto the richtextbox
                        MY_LYSH.Paste()
                        ' Clearing afterwards removes the file list, along with whatever the
                        ' clipboard held before the import.
                        System.Windows.Forms.Clipboard.Clear()
                    End If
                Else
                    If my_cmdiaOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Dim fsc As System.Collections.Specialized.StringCollection
                        fsc = New System.Collections.Specialized.StringCollection()
                        '					' add the file name to the file collection
                        fsc.Add(my_cmdiaOpen.FileName)
                        '					' tell the clipboard about our file collection
                        System.Windows.Forms.Clipboard.SetFileDropList(fsc)
                        '					' get data from the clipboard and put onto the richtextbox
                        MY_TAOW.Paste()
                        System.Windows.Forms.Clipboard.Clear()

                    End If
                End If
            Case "MY_SELFONT15"
                addtable.ShowDialog()
            Case "MY_SELFONT16"
                '    粗体将运行字体按加粗程序
                If MY_word = True Then
                    If Not MY_LYSH.SelectionFont.Bold Then
                        ' Like MY_SELFONT41, this builds a font with only Bold, so other styles on
                        ' the selection are dropped.
                        Dim CUTFONT As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Bold)
                        MY_LYSH.SelectionFont = CUTFONT
                    End If
                Else
                    If Not MY_TAOW.SelectionFont.Bold Then
                        Dim CUTFONT As New Font(MY_TAOW.SelectionFont.Name, MY_TAOW.SelectionFont.Size, FontStyle.Bold)
                        MY_TAOW.SelectionFont = CUTFONT
                    End If
                End If

            Case "MY_SELFONT17"
                '   斜体将运行字体斜体处理
                If MY_word = True Then
                    If Not MY_LYSH.SelectionFont.Italic Then
                        ' Applies only when the selection is not already italic. The new font
                        ' keeps the name and size and carries only Italic.
                        Dim CutFont As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Italic)
                        MY_LYSH.SelectionFont = CutFont
                    End If
                Else
                    If Not MY_TAOW.SelectionFont.Italic Then
                        Dim Cutfont As New Font(MY_TAOW.SelectionFont.Name, MY_TAOW.SelectionFont.Size, FontStyle.Italic)
                        MY_TAOW.SelectionFont = Cutfont
                    End If
                End If

            Case "MY_SELFONT18"
                '   下化线将运行加下划线
                If MY_word = True Then
                    If Not MY_LYSH.SelectionFont.Underline Then
                        ' Applies only when the selection is not already underlined. The new font
                        ' carries only Underline.
                        Dim Cutfont As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Underline)
                        MY_LYSH.SelectionFont = Cutfont
                    End If
                Else
                    If Not MY_TAOW.SelectionFont.Underline Then
                        Dim Cutfont As New Font(MY_TAOW.SelectionFont.Name, MY_TAOW.SelectionFont.Size, FontStyle.Underline)
                        MY_TAOW.SelectionFont = Cutfont
                    End If
                End If

        End Select
    End Sub

    Private Sub TreeView1_AfterCheck(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck

    End Sub

    ''' <summary>
    ''' Loads the question behind the selected node. Its chapter and unit come from the node's
    ''' parent and grandparent, and its number from the node text.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim II, JJ As Integer

        ' Selecting a chapter or unit node also expands it.
        If e.Node.GetNodeCount(False) <> 0 Then
            e.Node.Expand()
        End If
        MY_LYSH.Text = ""
        MY_TAOW.Text = ""
        Dim nd As TreeNode
        nd = e.Node
        ProgressBar1.Value = 0
        my_zhja_ja = ""
        my_daya = ""
        ' II is the length of the node text and JJ the length of the type name. For a 3-character
        ' type and the text "xxx12", Mid(text, 4, 2) gives "12", and Val turns it into 12.
        II = Len(nd.Text)
        JJ = Len(Trim(MY_LECH.Text))
        On Error Resume Next
        ' On a chapter or unit node the parents do not match a real unit and chapter. When no row
        ' matches, the else branch below clears the form.
        my_daya = Trim(nd.Parent.Text)
        my_zhja_ja = Trim(nd.Parent.Parent.Text)
        ID_STR = Val(Mid(nd.Text, JJ + 1, II - JJ))
        ProgressBar1.Value = 20
        ' The question is found by grade, subject, chapter, unit, type and number rather than by
        ' id.
        my_sql = "SELECT * FROM TQ where 年级='" & Trim(CoBKIM.Text) & "'" & "AND 科目='" & MY_KIM_CONS & "'" & " AND 章节='" & my_zhja_ja & "'" & " AND 单元='" & my_daya & "'" & " AND 题目类型='" & Trim(MY_LECH.Text) & "'" & " AND 题目号码= " & ID_STR
        adotq = READTABLE(My_sql, SQLDATACONNSTRING)
        If adotq.Rows.Count <> 0 Then
            ' Remembering the key lets a later rebuild, for example after Save or Delete, reselect
            ' this question.
            ID_STR_loca = "tree_id" & Str(adotq.Rows(0).Item("id"))
            CoBKIM.Text = Trim(adotq.Rows(0).Item("年级"))
            MY_ZHJA.Text = Trim(adotq.Rows(0).Item("章节"))
            MY_TAYN.Text = Trim(adotq.Rows(0).Item("单元"))
            ProgressBar1.Value = 50
            MY_LECH.Text = Trim(adotq.Rows(0).Item("题目类型"))
            MY_NATO.Text = Trim(adotq.Rows(0).Item("题目难度"))
            MY_XYTO.Text = Str(adotq.Rows(0).Item("题目信度"))
            MY_XATO.Text = Str(adotq.Rows(0).Item("题目效度"))
            ' The encrypted content and answer are decrypted back to RTF and loaded into MY_LYSH
            ' and MY_TAOW.
            MY_LYSH.Rtf = Decrypt(adotq.Rows(0).Item("题目内容"), "KEY_HERE")
            MY_TAOW.Rtf = Decrypt(adotq.Rows(0).Item("题目答案"), "KEY_HERE")
            Text1.Text = adotq.Rows(0).Item("题目号码")
            MY_DELE.Enabled = True
            MY_EDIT.Enabled = True
        Else
            ' ID_STR_loca is cleared so a rebuild does not try to restore a node that has no
            ' question.
            ID_STR_loca = ""
            MY_NATO.Text = ""
            MY_XYTO.Text = ""
            MY_XATO.Text = ""
            MY_LYSH.Text = ""
            MY_TAOW.Text = ""
            MY_LYSH.Text = ""
            MY_TAOW.Text = ""
            Text1.Text = ""
            MY_EDIT.Enabled = False
            MY_DELE.Enabled = False
        End If
        ' Save stays off until Add or Edit is clicked again.
        MY_SAVE.Enabled = False
        adotq.Dispose()
        ProgressBar1.Value = 100
    End Sub

    Private Sub MY_LYSH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MY_LYSH.Click
        ' A click in an editor makes it the target of the toolbar actions.
        MY_word = True
    End Sub

    Private Sub MY_TAOW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MY_TAOW.Click
        MY_word = False
    End Sub

    ''' <summary>
    ''' When the selection is an embedded object, it is copied to the clipboard. If that yields an
    ''' image, the image is stored in bmp and LOCO_TO_IMAGE_LINE is set to True before MY_LINE opens
    ''' modally.
    ''' </summary>
    Private Sub MY_LYSH_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MY_LYSH.DoubleClick
        Try
            If MY_LYSH.SelectionType = RichTextBoxSelectionTypes.Object Then

                '   把图片写入剪贴板
                Me.MY_LYSH.Copy()
                '   从剪贴板获取粘贴的对象

                If Clipboard.ContainsImage Then
                    ' LOCO_TO_IMAGE_LINE and bmp are shared state set before the dialog opens;
                    ' LOCO_TO_IMAGE_LINE is set to False when the copied object is not an image.
                    LOCO_TO_IMAGE_LINE = True
                    bmp = Clipboard.GetImage

                    ' ShowDialog blocks until MY_LINE closes, and only then is the clipboard
                    ' cleared.
                    MY_LINE.ShowDialog()
                    Clipboard.Clear()

                Else
                    LOCO_TO_IMAGE_LINE = False

                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the MY_LYSH double-click for the MY_TAOW editor, sharing the same bmp and
    ''' LOCO_TO_IMAGE_LINE state.
    ''' </summary>
    Private Sub MY_TAOW_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MY_TAOW.DoubleClick
        Try
            If MY_TAOW.SelectionType = RichTextBoxSelectionTypes.Object Then
                Me.MY_TAOW.Copy()
                ' Non-image objects set the flag to False and do not open MY_LINE.
                If Clipboard.ContainsImage Then
                    LOCO_TO_IMAGE_LINE = True
                    bmp = Clipboard.GetImage

                    MY_LINE.ShowDialog()
                    Clipboard.Clear()

                Else
                    LOCO_TO_IMAGE_LINE = False

                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MY_LYSH_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MY_LYSH.TextChanged

    End Sub
End Class
