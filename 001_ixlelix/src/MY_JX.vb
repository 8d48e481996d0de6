' Shows a grade's or one 章节's records from the JX table as a three-level tree (章节, 单元, 课题名称) and
' edits one record at a time in the text boxes and the MY_LYSH rich text box. The combo-box
' handlers refill the 年级, 章节 and 单元 lists and call tree11 to rebuild the tree. Selecting a leaf
' runs TreeView1_AfterSelect, which loads the matching row and stores its location in the shared
' ID_STR_loca, MYLOCAJXTQID, my_zhja_ja, my_daya and MY_LOCA_JX. Add, edit, save, cancel and
' delete use those stored values. They end by calling tree11, which re-selects the node whose key
' is in ID_STR_loca.
Option Strict Off
Option Explicit On

Imports stdole
Imports System.Data.OleDb
Friend Class MY_JX
	Inherits System.Windows.Forms.Form
	Dim LINE_X1 As Single
	Dim LINE_Y1 As Single
	Dim LINE_X2 As Single
	Dim LINE_Y2 As Single
	''' <summary>
	''' Text of the node last selected in TreeView1, used as the 课题名称 value when the cancel and
	''' delete handlers look up the current record.
	''' </summary>
	Dim MY_LOCA_JX As String
	''' <summary>
	''' Set to True on load and whenever MY_LYSH is clicked, together with the shared
	''' MY_Boolean_NAME.
	''' </summary>
	Dim MY_word_JX_LIST As Boolean
    ''' <summary>
    ''' Key of the sibling node picked after a delete, copied into ID_STR_loca so the rebuild
    ''' selects it.
    ''' </summary>
    Dim id_str_loca_prev As String

#Region "自定义过程"
    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal; for example O'Neil
    ''' becomes O''Neil. Every query on this form builds its WHERE clause through this helper.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Rebuilds TreeView1 from the database and then re-selects a node. Chapter nodes get keys
    ''' "tree2_" plus a counter and unit nodes "tree3_" plus a second counter. Neither counter
    ''' resets during a build, so each key is unique and Nodes.Find with searchAllChildren finds the
    ''' node just added. Topic leaves get keys "tree_id" plus the row ID. Str puts a leading space
    ''' before positive numbers, so ID 42 gives "tree_id 42". ID_STR_loca must be built the same way
    ''' to match.
    ''' </summary>
    Private Sub tree11()
        My_ti_LX = 2
        Text1.Text = ""
        Text2.Text = ""
        Text3.Text = ""
        MY_LECH.Text = ""
        Me.MY_LYSH.Text = ""
        MY_LYSH.Text = ""
        TreeView1.Nodes.Clear()
        Dim NEJ_CONS As String
        Dim NEJ_i As Integer
        Dim KM_CONS As String
        Dim KM_i As Integer
        Dim ZHJA_CONS As String
        Dim ZHJA_i As Integer
        Dim adoKM_T1 As System.Data.DataTable
        Dim adoKIM_T1 As System.Data.DataTable
        Dim adoKIM_PREV As System.Data.DataTable
        Dim adoKIM_T1_ID As System.Data.DataTable
        Dim zhja_i_prev As Integer
        Dim tq_km_i_prev As Integer
        Dim DAYA_CONS As String
        Dim DAYA_CONS_PREV As String
        Dim KM_CONS_PREV As String
        Dim ZHJA_CONS_PREV As String
        Dim NEJ_CONS_PREV As String
        NEJ_CONS_PREV = ""
        KM_CONS_PREV = ""
        ZHJA_CONS_PREV = ""
        DAYA_CONS_PREV = ""
        NEJ_i = 0
        ' Counters for the chapter and unit node keys; they start at zero on every rebuild.
        zhja_i_prev = 0
        tq_km_i_prev = 0
        Dim km_i_prev As Integer
        Dim daya_i_prev As Integer

        ProgressBar1.Value = 0
        Dim TREE_NODES_KIM As TreeNode
        Dim TREE_NODES_ZHJA As TreeNode
        Dim TREE_NODES_DAYA As TreeNode
        Dim TREE_NODES_TQ As TreeNode
        Dim KEY_NODES As TreeNode()
        ' Checked builds every 章节 listed in km for the chosen 年级 and subject. Unchecked builds
        ' only the 章节 shown in MY_ZHJA.
        Select Case Check1.CheckState
            Case System.Windows.Forms.CheckState.Checked
                KM_CONS = Trim(CoBKIM.Text)
                my_sql = "SELECT * FROM km where 年级='" & SqlText(KM_CONS) & "'" & "AND 科目='" & SqlText(MY_KIM_CONS) & "'"
                adoKM_T1 = READTABLE(my_sql, SQLDATACONNSTRING)
                For KM_i = 0 To adoKM_T1.Rows.Count - 1
                    ProgressBar1.Value = Int(100 / adoKM_T1.Rows.Count * KM_i)
                    ZHJA_CONS = Trim(adoKM_T1.Rows(KM_i).Item("章节"))
                    my_sql = "SELECT * FROM kimJX where 年级='" & SqlText(KM_CONS) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(ZHJA_CONS) & "'"
                    adoKIM_T1 = READTABLE(my_sql, SQLDATACONNSTRING)
                    my_sql = "SELECT ID,年级,科目,章节,单元,课题名称 FROM JX where 年级='" & SqlText(KM_CONS) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(ZHJA_CONS) & "'"
                    adoKIM_PREV = READTABLE(my_sql, SQLDATACONNSTRING)
                    ' A chapter node is added only when kimJX lists units for it and JX holds at
                    ' least one record for it. Otherwise KM_CONS_PREV keeps the previous chapter's
                    ' key.
                    If adoKIM_T1.Rows.Count <> 0 And adoKIM_PREV.Rows.Count <> 0 Then
                        zhja_i_prev = zhja_i_prev + 1
                        KM_CONS_PREV = "tree2_" & Str(zhja_i_prev)
                        TREE_NODES_ZHJA = TreeView1.Nodes.Add(KM_CONS_PREV, ZHJA_CONS)
                    End If
                    adoKIM_PREV.Dispose()
                    ' Each unit listed in kimJX becomes a child of the current chapter, but only
                    ' when JX has records for that unit. Its topics are then added in ascending ID
                    ' order.
                    For ZHJA_i = 0 To adoKIM_T1.Rows.Count - 1
                        DAYA_CONS = Trim(adoKIM_T1.Rows(ZHJA_i).Item("单元"))
                        my_sql = "SELECT ID,年级,科目,章节,单元,课题名称 FROM JX where 年级='" & SqlText(KM_CONS) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(ZHJA_CONS) & "' AND 单元='" & SqlText(DAYA_CONS) & "'  ORDER BY ID  ASC"
                        adoKIM_T1_ID = READTABLE(my_sql, SQLDATACONNSTRING)
                        If adoKIM_T1_ID.Rows.Count <> 0 Then
                            tq_km_i_prev = tq_km_i_prev + 1
                            ZHJA_CONS_PREV = "tree3_" & Str(tq_km_i_prev)
                            TREE_NODES_DAYA = TreeView1.Nodes.Find(KM_CONS_PREV, True)(0).Nodes.Add(ZHJA_CONS_PREV, DAYA_CONS)
                        End If
                        For daya_i_prev = 0 To adoKIM_T1_ID.Rows.Count - 1
                            ID_STR_NAME = "tree_id" & Str(adoKIM_T1_ID.Rows(daya_i_prev).Item("id"))
                            DAYA_CONS_PREV = "tree_id" & Str(adoKIM_T1_ID.Rows(daya_i_prev).Item("id"))
                            TREE_NODES_TQ = TreeView1.Nodes.Find(ZHJA_CONS_PREV, True)(0).Nodes.Add(DAYA_CONS_PREV, Trim(adoKIM_T1_ID.Rows(daya_i_prev).Item("课题名称")))
                        Next daya_i_prev
                        adoKIM_T1_ID.Dispose()
                    Next ZHJA_i
                    adoKIM_T1.Dispose()
                Next KM_i
                adoKM_T1.Dispose()
            ' Single-chapter mode. It runs the same per-unit steps as the checked branch, but
            ' progress is measured over units instead of chapters.
            Case System.Windows.Forms.CheckState.Unchecked
                KM_CONS = Trim(CoBKIM.Text)
                ' From here on, runtime errors in this method are skipped and execution continues
                ' at the next statement.
                On Error Resume Next
                ZHJA_CONS = Trim(MY_ZHJA.Text)
                my_sql = "SELECT * FROM kimJX where 年级='" & SqlText(KM_CONS) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(ZHJA_CONS) & "'"
                adoKIM_T1 = READTABLE(my_sql, SQLDATACONNSTRING)
                my_sql = "SELECT ID,年级,科目,章节,单元,课题名称 FROM JX where 年级='" & SqlText(KM_CONS) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(ZHJA_CONS) & "'"
                adoKIM_PREV = READTABLE(my_sql, SQLDATACONNSTRING)
                If adoKIM_T1.Rows.Count <> 0 And adoKIM_PREV.Rows.Count <> 0 Then
                    zhja_i_prev = zhja_i_prev + 1
                    KM_CONS_PREV = "tree2_" & Str(zhja_i_prev)
                    TREE_NODES_ZHJA = TreeView1.Nodes.Add(KM_CONS_PREV, ZHJA_CONS)
                End If
                adoKIM_PREV.Dispose()
                For ZHJA_i = 0 To adoKIM_T1.Rows.Count - 1
                    ProgressBar1.Value = Int(100 / adoKIM_T1.Rows.Count * ZHJA_i)
                    DAYA_CONS = Trim(adoKIM_T1.Rows(ZHJA_i).Item("单元"))
                    my_sql = "SELECT ID,年级,科目,章节,单元,课题名称 FROM JX where 年级='" & SqlText(KM_CONS) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(ZHJA_CONS) & "' AND 单元='" & SqlText(DAYA_CONS) & "' ORDER BY ID  ASC"
                    adoKIM_T1_ID = READTABLE(my_sql, SQLDATACONNSTRING)
                    If adoKIM_T1_ID.Rows.Count <> 0 Then
                        tq_km_i_prev = tq_km_i_prev + 1
                        ZHJA_CONS_PREV = "tree3_" & Str(tq_km_i_prev)
                        TREE_NODES_DAYA = TreeView1.Nodes.Find(KM_CONS_PREV, True)(0).Nodes.Add(ZHJA_CONS_PREV, DAYA_CONS)
                    End If
                    For daya_i_prev = 0 To adoKIM_T1_ID.Rows.Count - 1
                        ID_STR_NAME = "tree_id" & Str(adoKIM_T1_ID.Rows(daya_i_prev).Item("id"))
                        DAYA_CONS_PREV = "tree_id" & Str(adoKIM_T1_ID.Rows(daya_i_prev).Item("id"))
                        TREE_NODES_TQ = TreeView1.Nodes.Find(ZHJA_CONS_PREV, True)(0).Nodes.Add(DAYA_CONS_PREV, Trim(adoKIM_T1_ID.Rows(daya_i_prev).Item("课题名称")))
                    Next daya_i_prev
                    adoKIM_T1_ID.Dispose()
                Next ZHJA_i
                adoKIM_T1.Dispose()
        End Select
        ' Completes the progress bar. The editor is cleared again because the record is reloaded
        ' by the selection below.
        ProgressBar1.Value = 100
        Me.MY_LYSH.Text = ""
        ' A saved location from a selection, save or delete takes priority over the last topic
        ' built.
        If Trim(ID_STR_loca) <> "" Then
            ID_STR_NAME = ID_STR_loca
        End If
        On Error Resume Next
        ' Setting SelectedNode on the freshly built tree raises AfterSelect, which loads the
        ' record into the editor. The parent and grandparent are expanded first so the unit and
        ' chapter holding the topic are visible.
        If ID_STR_NAME <> "" Then
            KEY_NODES = TreeView1.Nodes.Find(ID_STR_NAME, True)
            TREE_NODES_TQ = KEY_NODES.First
            On Error Resume Next
            TREE_NODES_TQ.Parent.Expand()
            TREE_NODES_TQ.Parent.Parent.Expand()
            TreeView1.SelectedNode = TREE_NODES_TQ
        End If
        ' Cleared so a later rebuild does not reuse a stale key.
        ID_STR_NAME = ""
    End Sub
#End Region

#Region "Form事件"
    ''' <summary>
    ''' Switching between whole-grade and single-chapter mode rebuilds the tree right away.
    ''' </summary>
    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        tree11()
    End Sub

    ''' <summary>
    ''' Refills the 章节 list for the new 年级 and clears the saved location so the rebuild does not try
    ''' to re-select a topic from another grade.
    ''' </summary>
    Private Sub CoBKIM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CoBKIM.SelectedIndexChanged
        Dim I As Integer
        MY_ZHJA.Items.Clear()
        ID_STR_NAME = ""
        ID_STR_loca = ""
        my_sql = "SELECT * FROM KM where 年级='" & SqlText(Trim(CoBKIM.Text)) & "'" & "AND 科目='" & SqlText(MY_KIM_CONS) & "'"
        On Error Resume Next
        adoKM = READTABLE(my_sql, SQLDATACONNSTRING)
        For I = 0 To adoKM.Rows.Count - 1
            MY_ZHJA.Items.Add(Trim(adoKM.Rows(I).Item("章节")))
        Next I
        If adoKM.Rows.Count <> 0 Then
            ' When the text matches a list item, the combo box selects that item, which raises
            ' MY_ZHJA_SelectedIndexChanged and refills the 单元 list in turn.
            MY_ZHJA.Text = Trim(adoKM.Rows(0).Item("章节"))
        End If
        adoKM.Dispose()
        ' A value of 1 is Checked. A grade change rebuilds the tree here only in whole-grade mode;
        ' in single-chapter mode the 章节 change handler does the rebuild.
        If Check1.CheckState = 1 Then
            Call tree11()
        End If
    End Sub


    ''' <summary>
    ''' Fills the 年级 list from NEJ for the current subject MY_KIM_CONS. Selecting the first grade
    ''' starts the chain of combo-box handlers that fills the other lists and builds the tree.
    ''' </summary>
    Private Sub MY_JX_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ''添加新的记录的索引ID值 转存
        Me.MY_LYSH.Font = New Font("宋体", 12)
        ' Starts with no saved location, so the first build falls back to the last topic it adds.
        ID_STR_loca = ""
        Me.MY_word_JX_LIST = True
        MY_Boolean_NAME = "MY_WORD_JX"
        Dim menu_bool As Boolean
        menu_bool = True
        Dim I As Integer
        my_sql = "SELECT * FROM NEJ WHERE 科目='" & SqlText(MY_KIM_CONS) & "'"
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)
        CoBKIM.Items.Clear()
        For I = 0 To adonej.Rows.Count - 1
            CoBKIM.Items.Add(Trim(adonej.Rows(I).Item("年级")))
        Next I
        adonej.Dispose()
        If adonej.Rows.Count <> 0 Then
            ' Setting the text to an existing item raises CoBKIM_SelectedIndexChanged.
            CoBKIM.Text = Trim(adonej.Rows(0).Item("年级"))
        End If
    End Sub


    ''' <summary>
    ''' Enters add mode. MY_addiw = True tells MY_SAVE_Click to insert a new row instead of updating
    ''' MYLOCAJXTQID, and only Save and Cancel stay enabled.
    ''' </summary>
    Private Sub MY_ADD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADD.Click
        MY_SAVE.Enabled = True
        MY_addiw = True
        MY_EDIT.Enabled = False
        MY_CLEA.Enabled = True
        MY_DELE.Enabled = False
        MY_ADD.Enabled = False ''处理RICHTEXTBOX1的值
        MY_LYSH.Text = ""
    End Sub

    ''' <summary>
    ''' Cancels an add or edit. It re-reads the record at the location stored by the last tree
    ''' selection and puts its values back, discarding unsaved changes. If no record matches, the
    ''' editor is cleared and edit and delete are disabled.
    ''' </summary>
    Private Sub MY_CLEA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_CLEA.Click
        MY_EDIT.Enabled = False
        MY_ADD.Enabled = True
        MY_CLEA.Enabled = False
        Dim TQ_KM As System.Data.DataTable
        ' The record is identified by grade, subject and the 章节, 单元 and 课题名称 texts taken from the
        ' selected node and its parents, not by ID.
        my_sql = "SELECT * FROM JX where 年级='" & SqlText(Trim(CoBKIM.Text)) & "'" & "AND 科目='" & SqlText(MY_KIM_CONS) & "'" & " AND 章节='" & SqlText(my_zhja_ja) & "'" & " AND 单元='" & SqlText(my_daya) & "'" & " AND 课题名称='" & SqlText(MY_LOCA_JX) & "'"
        TQ_KM = READTABLE(my_sql, SQLDATACONNSTRING)
        If TQ_KM.Rows.Count <> 0 Then 'NO_NULL
            CoBKIM.Text = Trim(TQ_KM.Rows(0).Item("年级"))
            MY_ZHJA.Text = Trim(TQ_KM.Rows(0).Item("章节"))
            MY_TAYN.Text = Trim(TQ_KM.Rows(0).Item("单元"))
            MY_LECH.Text = Trim(TQ_KM.Rows(0).Item("课题名称"))
            Text1.Text = Trim(TQ_KM.Rows(0).Item("教学目的"))
            Text2.Text = Trim(TQ_KM.Rows(0).Item("教学重点"))
            Text3.Text = Trim(TQ_KM.Rows(0).Item("教学难点"))
            ' 内容 is stored encrypted. It is decrypted with the same key string that MY_SAVE_Click
            ' uses to encrypt it.
            Me.MY_LYSH.Rtf = Decrypt(TQ_KM.Rows(0).Item("内容"), "YOUR_KEY")
            MY_DELE.Enabled = True
            MY_EDIT.Enabled = True
        Else
            Text1.Text = ""
            Text2.Text = ""
            Text3.Text = ""
            Me.MY_LYSH.Text = ""
            MY_EDIT.Enabled = False
            MY_DELE.Enabled = False
        End If
        TQ_KM.Dispose()
    End Sub

    ''' <summary>
    ''' Deletes the record at the stored tree location after a Yes/No confirmation, moves the saved
    ''' location to a neighbouring topic, then rebuilds the tree.
    ''' </summary>
    Private Sub MY_DELE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_DELE.Click
        Dim adoKM_T1 As System.Data.DataTable
        my_sql = "SELECT * FROM JX where 年级='" & SqlText(Trim(CoBKIM.Text)) & "'" & "AND 科目='" & SqlText(MY_KIM_CONS) & "'" & " AND 章节='" & SqlText(my_zhja_ja) & "'" & " AND 单元='" & SqlText(my_daya) & "'" & " AND 课题名称='" & SqlText(MY_LOCA_JX) & "'"
        On Error Resume Next
        adoKM_T1 = READTABLE(my_sql, SQLDATACONNSTRING)
        If adoKM_T1.Rows.Count <> 0 Then
            ' The prompt shows 章节, 单元 and 课题名称 of the row found, so the user sees what will be
            ' removed.
            If MsgBox("是否删除" & Trim(adoKM_T1.Rows(0).Item("章节")) & Trim(adoKM_T1.Rows(0).Item("单元")) & Trim(adoKM_T1.Rows(0).Item("课题名称")) & "记录", MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
                my_sql = "DELETE FROM JX where 年级='" & SqlText(Trim(CoBKIM.Text)) & "'" & "AND 科目='" & SqlText(MY_KIM_CONS) & "'" & " AND 章节='" & SqlText(my_zhja_ja) & "'" & " AND 单元='" & SqlText(my_daya) & "'" & " AND 课题名称='" & SqlText(MY_LOCA_JX) & "'"
                If DELETABLE(my_sql, SQLDATACONNSTRING) Then
                    MsgBox(" OK！ 成功删除", MsgBoxStyle.OkOnly)
                Else
                    MsgBox("错误！ 不能删除", MsgBoxStyle.OkOnly)
                End If
                Dim KEY_FIND_NODES() As TreeNode
                Dim KM_KIM_KEY As TreeNode
                ' After deleting, the previous sibling topic (the next one for the first topic) becomes
                ' the saved location, so the rebuild below selects it.
                KEY_FIND_NODES = TreeView1.Nodes.Find(ID_STR_loca, True)
                KM_KIM_KEY = KEY_FIND_NODES.First
                id_str_loca_prev = ""
                If KM_KIM_KEY.PrevNode IsNot Nothing Then id_str_loca_prev = KM_KIM_KEY.PrevNode.Name Else id_str_loca_prev = KM_KIM_KEY.NextNode.Name
                ID_STR_loca = Trim(id_str_loca_prev)
                Text1.Text = ""
                Text2.Text = ""
                Text3.Text = ""
            End If
        End If
        ' These steps run whether or not the user confirmed. The tree is rebuilt even when nothing
        ' was deleted.
        adoKM_T1.Dispose()
        MY_DELE.Enabled = False
        tree11()
    End Sub

    ''' <summary>
    ''' Enters edit mode. MY_addiw = False makes MY_SAVE_Click update the row whose ID is in
    ''' MYLOCAJXTQID.
    ''' </summary>
    Private Sub MY_EDIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_EDIT.Click
        MY_addiw = False
        MY_SAVE.Enabled = True
        MY_ADD.Enabled = False
        MY_CLEA.Enabled = True
        MY_EDIT.Enabled = False
        MY_DELE.Enabled = False
    End Sub

    ''' <summary>
    ''' Saves the editor contents. In add mode it inserts a new JX row; in edit mode it changes the
    ''' row with ID MYLOCAJXTQID. Both paths hand the table to JXDATATABL, with True for add and
    ''' False for edit.
    ''' </summary>
    Private Sub MY_SAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SAVE.Click
        Dim ADD_DAYA_ID As System.Data.DataRow
        Dim ADD_DAYA As System.Data.DataTable
        ' A blank 课题名称 stops the save before the button reset at the end. The form therefore stays
        ' in add or edit mode so the user can fill it in.
        If Trim(MY_LECH.Text) = "" Then
            MsgBox("未录入课题名称", MsgBoxStyle.OkOnly)
            Exit Sub
        Else
            Dim KEY_TQ_kc As Integer
            KEY_TQ_kc = 1
            ' The duplicate check uses the same five columns that identify a record elsewhere on
            ' this form, so an existing grade, subject, 章节, 单元 and 课题名称 combination is rejected.
            If MY_addiw = True Then
                my_sql = "SELECT * FROM JX where 年级='" & SqlText(Trim(CoBKIM.Text)) & "'" & "AND 科目='" & SqlText(MY_KIM_CONS) & "'" & " AND 章节='" & SqlText(Trim(MY_ZHJA.Text)) & "'" & " AND 单元='" & SqlText(Trim(MY_TAYN.Text)) & "'" & " AND 课题名称='" & SqlText(Trim(MY_LECH.Text)) & "'"
                ADD_DAYA = READTABLE(my_sql, SQLDATACONNSTRING)
                ' NewRow is taken from the SELECT * result, so the new row has every JX column
                ' even though no rows matched.
                ADD_DAYA_ID = ADD_DAYA.NewRow
                If ADD_DAYA.Rows.Count <> 0 Then
                    MsgBox(Trim(MY_ZHJA.Text) & Trim(MY_TAYN.Text) & Trim(MY_LECH.Text) & "已经存在")
                    ADD_DAYA.Dispose()
                    Exit Sub
                Else
                    With ADD_DAYA_ID
                        .Item("科目") = MY_KIM_CONS
                        .Item("课题名称") = Trim(MY_LECH.Text)
                        .Item("年级") = Trim(CoBKIM.Text)
                        .Item("章节") = Trim(MY_ZHJA.Text)
                        .Item("单元") = Trim(MY_TAYN.Text)
                        .Item("课题名称") = Trim(MY_LECH.Text)
                        .Item("教学目的") = Trim(Text1.Text)
                        .Item("教学重点") = Trim(Text2.Text)
                        .Item("教学难点") = Trim(Text3.Text)
                        .Item("内容") = Encrypt(Trim(RtfUnicode(MY_LYSH)), "YOUR_KEY")
                        ' 课时号码 is always 1 here, and the follow-up query below filters on that
                        ' same value.
                        .Item("课时号码") = KEY_TQ_kc
                    End With
                    ' Clearing first leaves the table holding only the new row when it is passed
                    ' on.
                    ADD_DAYA.Rows.Clear()
                    ADD_DAYA.Rows.Add(ADD_DAYA_ID)
                    If JXDATATABL(ADD_DAYA, MY_KIM_CONS_NAME, LINQTOSQLDATACONNSTRING, True) Then
                        ADD_DAYA.Dispose()
                        MsgBox(" OK ！ 新增数据成功存入远程题库", MsgBoxStyle.OkOnly, "成功存库")
                        ' The inserted row is read back by its five identifying columns and 课时号码
                        ' to learn its ID.
                        my_sql = "SELECT * FROM JX where 年级='" & SqlText(Trim(CoBKIM.Text)) & "'" & "AND 科目='" & SqlText(MY_KIM_CONS) & "'" & " AND 章节='" & SqlText(Trim(MY_ZHJA.Text)) & "'" & " AND 单元='" & SqlText(Trim(MY_TAYN.Text)) & "'" & " AND 课题名称='" & SqlText(Trim(MY_LECH.Text)) & "'" & "and 课时号码=" & KEY_TQ_kc
                        adotq = READTABLE(my_sql, SQLDATACONNSTRING)
                        ' Storing the new key in ID_STR_loca makes the rebuild at the end select
                        ' the record just added.
                        ID_STR_loca = "tree_id" & Str(adotq.Rows(0).Item("id"))
                        adotq.Dispose()
                    Else
                        ADD_DAYA.Dispose()
                        MsgBox(" 错误！   新增数据不能存入远程题库", MsgBoxStyle.OkOnly, "错误")
                    End If
                End If
            Else
                ' Edit path. MYLOCAJXTQID was set by the last tree selection, so it names the
                ' record that was loaded before Edit was pressed.
                Dim adotq_get_id As System.Data.DataRow
                my_sql = "SELECT * FROM JX where ID=" & MYLOCAJXTQID
                adotq = READTABLE(my_sql, SQLDATACONNSTRING)
                adotq_get_id = adotq.Rows(0)
                With adotq_get_id
                    .Item("课题名称") = Trim(MY_LECH.Text)
                    .Item("年级") = Trim(CoBKIM.Text)
                    .Item("章节") = Trim(MY_ZHJA.Text)
                    .Item("单元") = Trim(MY_TAYN.Text)
                    .Item("课题名称") = Trim(MY_LECH.Text)
                    .Item("教学目的") = Trim(Text1.Text)
                    .Item("教学重点") = Trim(Text2.Text)
                    .Item("教学难点") = Trim(Text3.Text)
                    .Item("内容") = Encrypt(Trim(RtfUnicode(MY_LYSH)), "YOUR_KEY")
                End With
                If JXDATATABL(adotq, MY_KIM_CONS_NAME, LINQTOSQLDATACONNSTRING, False) Then
                    MsgBox("编辑数据成功更新远程题库", MsgBoxStyle.OkOnly, "成功存库")
                Else
                    MsgBox("编辑数据不能更新远程题库", MsgBoxStyle.OkOnly, "错误")
                End If
                adotq.Dispose()
            End If
        End If
		' Returns to browse mode and rebuilds the tree after both a successful and a failed save.
		MY_addiw = False
        MY_SAVE.Enabled = False
        MY_ADD.Enabled = True
        MY_CLEA.Enabled = False
        Call tree11()
    End Sub


    ''' <summary>
    ''' Refills the 单元 list from KIMJX for the chosen 章节 and clears the saved location.
    ''' </summary>
    Private Sub MY_ZHJA_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ZHJA.SelectedIndexChanged
        Dim I As Integer
        MY_TAYN.Items.Clear()
        ID_STR_NAME = ""
        ID_STR_loca = ""
        my_sql = "SELECT * FROM KIMJX where 年级='" & SqlText(Trim(CoBKIM.Text)) & "'" & "AND 科目='" & SqlText(MY_KIM_CONS) & "'" & "AND 章节='" & SqlText(Trim(MY_ZHJA.Text)) & "'"
        On Error Resume Next
        adoKM = READTABLE(my_sql, SQLDATACONNSTRING)
        For I = 0 To adoKM.Rows.Count - 1
            MY_TAYN.Items.Add(Trim(adoKM.Rows(I).Item("单元")))
        Next
        If adoKM.Rows.Count <> 0 Then
            MY_TAYN.Text = Trim(adoKM.Rows(0).Item("单元"))
        End If
        adoKM.Dispose()
        ' A value of 0 is Unchecked. In single-chapter mode the tree shows only this 章节, so it is
        ' rebuilt here.
        If Check1.CheckState = 0 Then
            Call tree11()
        End If
    End Sub

   
    ''' <summary>
    ''' Loads the record for the selected node and stores its location in the shared fields used by
    ''' save, cancel and delete. Nodes with children are expanded.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If e.Node.GetNodeCount(False) <> 0 Then
            e.Node.Expand()
        End If
        Dim tree_prev As TreeNode
        Dim len_str As Integer
        Dim len_str_tq As Integer
        Dim adotq As System.Data.DataTable
        tree_prev = e.Node
        ProgressBar1.Value = 0
        my_zhja_ja = ""
        my_daya = ""
        MY_LOCA_JX = Trim(tree_prev.Text)
        ' ID_STR is the numeric value of the node text that follows the first Len(MY_LECH.Text)
        ' characters. For example, node text "Unit12" with MY_LECH.Text "Unit" gives Mid from
        ' position 5 for 2 characters, "12", so ID_STR is 12.
        len_str = Len(tree_prev.Text)
        len_str_tq = Len(Trim(MY_LECH.Text))
        On Error Resume Next
        ' For a leaf, the parent is its 单元 and the grandparent its 章节. For a chapter node, Parent
        ' is Nothing, the resulting errors are skipped, and both stay empty.
        my_daya = Trim(tree_prev.Parent.Text)
        my_zhja_ja = Trim(tree_prev.Parent.Parent.Text)
        ID_STR = Val(Mid(tree_prev.Text, len_str_tq + 1, len_str - len_str_tq))
        my_sql = "SELECT * FROM JX where 年级='" & SqlText(Trim(CoBKIM.Text)) & "'" & "AND 科目='" & SqlText(MY_KIM_CONS) & "'" & " AND 章节='" & SqlText(my_zhja_ja) & "'" & " AND 单元='" & SqlText(my_daya) & "'" & " AND 课题名称='" & SqlText(MY_LOCA_JX) & "'"
        ProgressBar1.Value = 20
        adotq = READTABLE(my_sql, SQLDATACONNSTRING)
        ' Usually only a topic leaf matches a JX row. Selecting a chapter or unit node falls to
        ' the Else branch, which clears the editor and the stored ID.
        If adotq.Rows.Count <> 0 Then
            CoBKIM.Text = Trim(adotq.Rows(0).Item("年级"))
            MY_ZHJA.Text = Trim(adotq.Rows(0).Item("章节"))
            ' Built with Str exactly as tree11 builds leaf keys, so a later rebuild can find and
            ' re-select this node.
            ID_STR_loca = "tree_id" & Str(adotq.Rows(0).Item("id"))
            MYLOCAJXTQID = adotq.Rows(0).Item("id")
            MY_TAYN.Text = Trim(adotq.Rows(0).Item("单元"))
            MY_LECH.Text = Trim(adotq.Rows(0).Item("课题名称"))
            ProgressBar1.Value = 30
            Text1.Text = Trim(adotq.Rows(0).Item("教学目的"))
            Text2.Text = Trim(adotq.Rows(0).Item("教学重点"))
            Text3.Text = Trim(adotq.Rows(0).Item("教学难点"))
            ProgressBar1.Value = 50
            Me.MY_LYSH.Rtf = Decrypt(adotq.Rows(0).Item("内容"), "YOUR_KEY")
            MY_DELE.Enabled = True
            MY_EDIT.Enabled = True
        Else
            MYLOCAJXTQID = 0
            ID_STR_loca = ""
            Text1.Text = ""
            Text2.Text = ""
            Text3.Text = ""
            MY_LECH.Text = ""
            Me.MY_LYSH.Rtf = ""
            MY_EDIT.Enabled = False
            MY_DELE.Enabled = False
        End If
        adotq.Dispose()
        ' A new selection always leaves any unsaved add or edit without a Save button.
        MY_SAVE.Enabled = False
        ProgressBar1.Value = 100
    End Sub

    ''' <summary>
    ''' Shared handler for the MY_SELFONT toolbar items. It picks an action by the clicked item's
    ''' Name and applies it to the selection in MY_LYSH. Runtime errors inside are skipped.
    ''' </summary>
    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SELFONT17.Click, MY_SELFONT16.Click, MY_SELFONT15.Click, MY_SELFONT13.Click, MY_SELFONT11.Click, MY_SELFONT20.Click, MY_SELFONT19.Click, MY_SELFONT18.Click, MY_SELFONT9.Click, MY_SELFONT8.Click, MY_SELFONT7.Click, MY_SELFONT6.Click, MY_SELFONT5.Click, MY_SELFONT4.Click, MY_SELFONT3.Click, MY_SELFONT2.Click, MY_SELFONT14.Click, MY_SELFONT10.Click, MY_SELFONT1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        On Error Resume Next
        Select Case Button.Name   
            Case "MY_SELFONT1" 
                ' SelectionCharOffset is in pixels, so each click raises or lowers the selected
                ' text by 5 pixels; MY_SELFONT4 resets it to the baseline.
                MY_LYSH.SelectionCharOffset = MY_LYSH.SelectionCharOffset + 5
            Case "MY_SELFONT2" 
                MY_LYSH.SelectionCharOffset = MY_LYSH.SelectionCharOffset - 5
            Case "MY_SELFONT3" 
                   Me.MY_LYSH.SelectAll()
            Case "MY_SELFONT4" 
                MY_LYSH.SelectionCharOffset = 0
            Case "MY_SELFONT41" 
                If MY_LYSH.SelectionFont.Bold = False Then
                    Dim fnStrike As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Bold)
                    Me.MY_LYSH.SelectionFont = fnStrike
                End If
            Case "MY_SELFONT51"
                If MY_LYSH.SelectionFont.Bold = False Then
                    Dim fnStrike As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Italic)
                    Me.MY_LYSH.SelectionFont = fnStrike
                End If
            ' Inserts the RTF returned by MYRTF_ABCXY at the caret, then selects the one character
            ' starting at the old caret position.
            Case "MY_SELFONT5"
                        Dim SELECT_START_KEY As Integer
                        SELECT_START_KEY = MY_LYSH.SelectionStart
                        MY_LYSH.SelectedRtf = MYRTF_ABCXY()
                        MY_LYSH.Select(SELECT_START_KEY, 1) '选择插入的Rtf单个字符串
            Case "MY_SELFONT71"
                If MY_LYSH.SelectionFont.Bold = False Then
                    Dim fnStrike As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Underline)
                    Me.MY_LYSH.SelectionFont = fnStrike
                End If
            Case "MY_SELFONT6"
                        ' Applies the chosen colour to the selected text even if the dialog is
                        ' cancelled, in which case the dialog's current colour is used.
                        my_cmdiaColor.ShowDialog()
                        MY_LYSH.SelectionColor = System.Drawing.ColorTranslator.FromOle(System.Drawing.ColorTranslator.ToOle(my_cmdiaColor.Color) + 0)
            Case "MY_SELFONT8"
                    MY_LYSH.SelPrint()
            Case "MY_SELFONT9"
                    MY_CHARE.Show()
            Case "MY_SELFONT10"
                        Dim SELECT_START_KEY As Integer
                        SELECT_START_KEY = MY_LYSH.SelectionStart
                        MY_LYSH.SelectedRtf = MYRTF_WORDPIT()
                        MY_LYSH.Select(SELECT_START_KEY, 1) '选择插入的Rtf单个字符串
            Case "MY_SELFONT11"
                        MY_LINE.Show()
            Case "MY_SELFONT12"
            Case "MY_SELFONT13"
                        If my_cmdiaFont.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                            MY_LYSH.SelectionFont = my_cmdiaFont.Font
                        End If
            Case "MY_SELFONT14"
                    If my_cmdiaOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Dim str2 As New System.Collections.Specialized.StringCollection
                        str2.Add(my_cmdiaOpen.FileName)
                        ' The chosen file is placed on the clipboard as a file drop list so that
                        ' Paste inserts it into MY_LYSH. The clipboard is emptied afterwards.
                        Clipboard.SetFileDropList(str2)
                        Me.MY_LYSH.Paste()
                        Clipboard.Clear()
                    End If
            Case "MY_SELFONT15"
                addtable.ShowDialog() ''表格
            Case "MY_SELFONT16"
                ' The new Font carries only the one style, so making italic text bold this way
                ' drops the italic, and likewise for the italic and underline buttons.
                If MY_LYSH.SelectionFont.Bold = False Then
                    Dim fnStrike As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Bold)
                    Me.MY_LYSH.SelectionFont = fnStrike
                End If
            Case "MY_SELFONT17"
                If MY_LYSH.SelectionFont.Italic = False Then
                    Dim fnStrike As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Italic)
                    Me.MY_LYSH.SelectionFont = fnStrike
                End If
            Case "MY_SELFONT18"
                If MY_LYSH.SelectionFont.Underline = False Then
                    Dim fnStrike As New Font(MY_LYSH.SelectionFont.Name, MY_LYSH.SelectionFont.Size, FontStyle.Underline)
                    Me.MY_LYSH.SelectionFont = fnStrike
                End If
            Case "MY_SELFONT19"
                ' Colouring the selection with the background colour makes it invisible;
                ' MY_SELFONT20 restores the control's foreground colour.
                MY_LYSH.SelectionColor = MY_LYSH.BackColor
            Case "MY_SELFONT20"
                MY_LYSH.SelectionColor = MY_LYSH.ForeColor
        End Select
    End Sub

    ''' <summary>
    ''' Sets the same two flags as MY_JX_Load whenever the editor is clicked.
    ''' </summary>
    Private Sub MY_LYSH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MY_LYSH.Click
        MY_word_JX_LIST = True
        MY_Boolean_NAME = "MY_WORD_JX"
    End Sub
    Private Sub MY_LYSH_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MY_LYSH.DoubleClick

    End Sub

    ''' <summary>
    ''' Opens MY_TQ_LIST112 modally; this form waits until it closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MY_TQ_LIST112.ShowDialog()
    End Sub

    Private Sub MY_LYSH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MY_LYSH.TextChanged

    End Sub

#End Region
End Class
