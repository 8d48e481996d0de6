''' <summary>
''' Maintains the KIMJX unit rows for the current subject MY_KIM_CONS as a three-level tree: grades
''' from NEJ, chapters from KM under each grade, and units from KIMJX under each chapter. tree11
''' rebuilds the tree from the database, reselects a node by name and calls TreeView1_AfterSelect.
''' That handler fills the text boxes and sets the shared selection values mynej, kim,
''' MY_KIMJX_NAME, ID_STR and ID_STR_loca, which the button handlers then use in their SQL. Add or
''' Edit sets MY_addiw and enables Save, which inserts or updates and then rebuilds the tree; Delete
''' is refused while TQ or JX rows still use the unit.
''' </summary>
Friend Class MY_KIMJX
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Text of the node last selected, used as the 单元 value when Clear and Delete look up the
    ''' selected unit; a collapse resets it to empty.
    ''' </summary>
    Dim MY_KIMJX_NAME As String
    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, for example O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Rebuilds the whole tree and then selects one node, so every handler that changes data calls
    ''' it afterwards to show the result.
    ''' </summary>
    Private Sub tree11()
        Dim myreelsetone, myreelsettwo, myreelsettrguf As Integer
        Dim MYCPTR, mylesson As String
        Dim tree1_node As TreeNode
        Dim MYNODENAME, MYKMNODENAME, MYJXNODENAME As String
        Dim staff() As TreeNode
        Dim findtreenode As TreeNode
        Dim treevien As TreeViewEventArgs
        TreeView1.Nodes.Clear()
        my_sql = "SELECT * FROM NEJ WHERE 科目='" & SqlText(MY_KIM_CONS) & "'"
        ' From here on, a runtime error moves on to the next statement instead of leaving the
        ' method.
        On Error Resume Next
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)
        If adonej.Rows.Count <> 0 Then
            For myreelsetone = 0 To adonej.Rows.Count - 1
                ' Str puts a leading space before a non-negative number, so the first grade node
                ' is named "tree1_ 0"; chapters are found again by these names below.
                MYNODENAME = "tree1_" & Str(myreelsetone)
                tree1_node = TreeView1.Nodes.Add(MYNODENAME, Trim(adonej.Rows(myreelsetone).Item("年级")))
                MYCPTR = Trim(adonej.Rows(myreelsetone).Item("年级"))
                my_sql = "SELECT * FROM KM WHERE 年级='" & SqlText(MYCPTR) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"
                On Error Resume Next
                adokm = READTABLE(my_sql, SQLDATACONNSTRING)
                For myreelsettwo = 0 To adokm.Rows.Count - 1
                    MYKMNODENAME = "tree_idKIMJX" & Trim(Str(adokm.Rows(myreelsettwo).Item("id")))
                    ' ID_STR_NAME is overwritten for every chapter and unit added, so after the
                    ' loops it holds the name of the last node built, which is the default
                    ' selection.
                    ID_STR_NAME = MYKMNODENAME
                    mylesson = Trim(adokm.Rows(myreelsettwo).Item("章节"))
                    ' Find searches all levels and the first match is taken; the chapter node is
                    ' added under the grade node that was just created.
                    tree1_node = TreeView1.Nodes.Find(MYNODENAME, True)(0).Nodes.Add(MYKMNODENAME, Trim(adokm.Rows(myreelsettwo).Item("章节")))
                    my_sql = "SELECT * FROM KIMJX WHERE 年级='" & SqlText(MYCPTR) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'AND 章节='" & SqlText(mylesson) & "'"
                    On Error Resume Next
                    adotq = READTABLE(my_sql, SQLDATACONNSTRING)
                    For myreelsettrguf = 0 To adotq.Rows.Count - 1
                        ' Unit nodes are named "tree_id" plus the KIMJX id, the same form that
                        ' AfterSelect and Save store in ID_STR_loca, so the selection can be found
                        ' again after a rebuild.
                        ID_STR_NAME = "tree_id" & Trim(Str(adotq.Rows(myreelsettrguf).Item("id")))
                        MYJXNODENAME = "tree_id" & Trim(Str(adotq.Rows(myreelsettrguf).Item("id")))
                        tree1_node = TreeView1.Nodes.Find(MYKMNODENAME, True)(0).Nodes.Add(MYJXNODENAME, Trim(adotq.Rows(myreelsettrguf).Item("单元")))
                    Next myreelsettrguf
                    adotq.Dispose()
                Next myreelsettwo
                adokm.Dispose()
            Next myreelsetone
            adonej.Dispose()
        End If
        On Error Resume Next
        ' A node recorded by a select, save or delete takes priority over the last node built.
        If Trim(ID_STR_loca) <> "" Then ID_STR_NAME = ID_STR_loca
        If ID_STR_NAME <> "" Then
            staff = TreeView1.Nodes.Find(ID_STR_NAME, True)
            findtreenode = staff.First()
            On Error Resume Next
            ' This expands the parent and grandparent so a unit node is visible; for a chapter
            ' node the grandparent is Nothing, and that error moves on to the next line.
            findtreenode.Parent.Expand()
            findtreenode.Parent.Parent.Expand()
            TreeView1.SelectedNode = findtreenode
            treevien = New System.Windows.Forms.TreeViewEventArgs(findtreenode, System.Windows.Forms.TreeViewAction.Unknown)
            ' The handler is called directly with action Unknown so the text boxes, buttons and
            ' ID_STR match the node that was found.
            Call TreeView1_AfterSelect(TreeView1, treevien)
        Else
            ' No node name is known, so the form resets to an empty state where only Add is
            ' enabled.
            Text1.Text = ""
            Text2.Text = ""
            Text3.Text = ""
            MY_ADD.Enabled = True
            MY_CLEA.Enabled = False
        End If
        ' Cleared so the next rebuild picks its default node from scratch.
        ID_STR_NAME = ""
    End Sub

    ''' <summary>
    ''' Resets the shared selection values before the first build, so tree11 falls back to the last
    ''' node it builds.
    ''' </summary>
    Private Sub MY_KIMJX_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        mynej = ""
        kim = ""
        kim_id = 1
        MY_addiw = False
        ID_STR_NAME = ""
        ID_STR_loca = ""
        tree11()
    End Sub
    ''' <summary>
    ''' Add mode: MY_addiw makes Save insert. Only the unit box opens; grade and chapter keep the
    ''' values from the current selection in Text2 and Text1.
    ''' </summary>
    Private Sub MY_ADD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADD.Click
        Text3.Enabled = True
        MY_SAVE.Enabled = True
        MY_CLEA.Enabled = True
        MY_addiw = True
        MY_EDIT.Enabled = False
        Text3.Text = ""
        MY_ADD.Enabled = False
        MY_DELE.Enabled = False
    End Sub
    ''' <summary>
    ''' Cancels an add or edit by reading the selected unit again from mynej, kim and MY_KIMJX_NAME.
    ''' When no row matches, such as when a chapter node is selected and mynej is blank, the boxes
    ''' are emptied.
    ''' </summary>
    Private Sub MY_CLEA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_CLEA.Click
        MY_EDIT.Enabled = False
        MY_CLEA.Enabled = False
        MY_ADD.Enabled = True
        Text1.Enabled = False
        Text2.Enabled = False
        Text3.Enabled = False
        my_sql = "SELECT * FROM KIMJX WHERE 年级='" & SqlText(mynej) & "' AND 章节='" & SqlText(kim) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'AND 单元='" & SqlText(MY_KIMJX_NAME) & "'"
        On Error Resume Next
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)
        If adokm.Rows.Count <> 0 Then
            Text2.Text = Trim(adokm.Rows(0).Item("年级"))
            Text1.Text = Trim(adokm.Rows(0).Item("章节"))
            Text3.Text = Trim(adokm.Rows(0).Item("单元"))
            MY_DELE.Enabled = True
            MY_EDIT.Enabled = True
        Else
            Text1.Text = ""
            Text2.Text = ""
            Text3.Text = ""
            MY_DELE.Enabled = False
            MY_EDIT.Enabled = False
            MY_ADD.Enabled = True
        End If
        MY_SAVE.Enabled = False
        adokm.Dispose()
    End Sub
    Private Sub MY_DELE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_DELE.Click
        Dim mynodename As String
        ' Questions in TQ that match on grade, chapter, subject and unit block the delete.
        my_sql = "SELECT * FROM TQ WHERE 年级='" & SqlText(mynej) & "' AND 章节='" & SqlText(kim) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'AND 单元='" & SqlText(MY_KIMJX_NAME) & "'"
        On Error Resume Next
        adotq = READTABLE(my_sql, SQLDATACONNSTRING)
        If adotq.Rows.Count <> 0 Then
            MsgBox("《" & Trim(mynej) & "  》的章节《 " & kim & "》的单元《" & MY_KIMJX_NAME & "  》的题库的内容仍然存在,不能删除", MsgBoxStyle.Critical, "提示")
            adotq.Dispose()
            Exit Sub
        End If
        adotq.Dispose()
        ' Lesson rows in JX that match on the same four fields also block it.
        my_sql = "SELECT * FROM JX WHERE 年级='" & SqlText(mynej) & "' AND 章节='" & SqlText(kim) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'AND 单元='" & SqlText(MY_KIMJX_NAME) & "'"
        On Error Resume Next
        adotq = READTABLE(my_sql, SQLDATACONNSTRING)
        If adotq.Rows.Count <> 0 Then
            MsgBox("《" & Trim(mynej) & "  》的章节《 " & kim & "》的单元《" & MY_KIMJX_NAME & "  》的教学课时的内容仍然存在,不能删除", MsgBoxStyle.Critical, "提示")
            adotq.Dispose()
            Exit Sub
        End If
        adotq.Dispose()
        my_sql = "SELECT * FROM KIMJX WHERE 年级='" & SqlText(mynej) & "' AND 章节='" & SqlText(kim) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'AND 单元='" & SqlText(MY_KIMJX_NAME) & "'"
        On Error Resume Next
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)
        If adokm.Rows.Count <> 0 Then
            If MsgBox("是否删除《" & Trim(adokm.Rows(0).Item("年级")) & "》《 " & Trim(adokm.Rows(0).Item("章节")) & "》" & MY_KIMJX_NAME & "记录", MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
                ' The delete uses ID_STR, the id that AfterSelect stored, not the names used in
                ' the checks above.
                my_sql = "DELETE FROM  KIMJX  WHERE ID=" & ID_STR
                If DELETABLE(my_sql, SQLDATACONNSTRING) Then
                    Dim delNode As TreeNode = TreeView1.Nodes.Find(ID_STR_loca, True)(0)
                    ' The selection moves to the previous sibling, or to the next one when the
                    ' deleted node is first. If there is no sibling, the error is skipped,
                    ' mynodename stays Nothing and Trim returns "", so tree11 selects its default
                    ' node.
                    If delNode.PrevNode IsNot Nothing Then mynodename = delNode.PrevNode.Name Else mynodename = delNode.NextNode.Name
                    ID_STR_loca = Trim(mynodename)
                    MsgBox("OK!    成功删除")
                Else
                    MsgBox("错误!    不能删除")
                End If
            End If
        End If
        adokm.Dispose()
        ' Rebuilt even when the user answered No or the delete failed, which reselects the current
        ' node.
        tree11()
    End Sub
    ''' <summary>
    ''' Edit mode: with MY_addiw False, Save updates row ID_STR and changes only 单元.
    ''' </summary>
    Private Sub MY_EDIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_EDIT.Click
        Text3.Enabled = True
        MY_addiw = False
        MY_SAVE.Enabled = True
        MY_ADD.Enabled = False
        MY_CLEA.Enabled = True
        MY_EDIT.Enabled = False
        MY_DELE.Enabled = False
    End Sub
    Private Sub MY_SAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SAVE.Click
        Dim myreelset As Integer
        ' Text1 holds the chapter and Text2 the grade; both come from the selected node and cannot
        ' be typed into here.
        If Trim(Text1.Text) = "" Or Trim(Text2.Text) = "" Then
            MsgBox("年级或章节为空,不能存盘")
            Exit Sub
        End If
        If Trim(Text3.Text) = "" Then
            MsgBox("单元为空,不能存盘")
            Exit Sub
        End If
        Text3.Enabled = False
        If MY_addiw Then
            my_sql = "SELECT * FROM KIMJX WHERE 年级='" & SqlText(Trim(Text2.Text)) & "' AND 章节='" & SqlText(Trim(Text1.Text)) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"
            On Error Resume Next
            adokm = READTABLE(my_sql, SQLDATACONNSTRING)
            For myreelset = 0 To adokm.Rows.Count - 1
                ' The query already filters on grade and chapter; this loop finds a unit with the
                ' same name, comparing values after Trim on both sides.
                If Trim(adokm.Rows(myreelset).Item("年级")) = Trim(Text2.Text) And Trim(adokm.Rows(myreelset).Item("章节")) = Trim(Text1.Text) And Trim(adokm.Rows(myreelset).Item("单元")) = Trim(Text3.Text) Then
                    MsgBox(Trim(Text2.Text) & Trim(Text1.Text) & Trim(Text3.Text) & "单元已经存在了")
                    adokm.Dispose()
                    Exit Sub
                End If
            Next myreelset
            adokm.Dispose()
            my_sql = "INSERT INTO KIMJX (科目,年级,章节,单元)" & _
            "VALUES ('" & SqlText(MY_KIM_CONS) & _
            "','" & SqlText(Trim(Text2.Text)) & _
            "','" & SqlText(Trim(Text1.Text)) & _
            "','" & SqlText(Trim(Text3.Text)) & _
            "')"
            ' After the insert, the new row is read back by its four fields to get its id, so
            ' tree11 selects the new unit node.
            If INSERTTABLE(my_sql, SQLDATACONNSTRING) Then
                my_sql = "SELECT * FROM KIMJX WHERE 年级='" & SqlText(Trim(Text2.Text)) & "' AND 章节='" & SqlText(Trim(Text1.Text)) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'AND 单元='" & SqlText(Trim(Text3.Text)) & "'"
                adokm = READTABLE(my_sql, SQLDATACONNSTRING)
                If adokm.Rows.Count <> 0 Then ID_STR_loca = "tree_id" & Trim(Str(adokm.Rows(0).Item("id")))
                adokm.Dispose()
                MsgBox("新增数据成功存入远程题库", MsgBoxStyle.OkOnly, "成功存库")
            Else
                MsgBox("新增数据不能存入远程题库", MsgBoxStyle.OkOnly, "错误")
            End If
        Else
            ' ID<>ID_STR leaves out the row being edited, so saving a unit under its own name is
            ' not reported as a duplicate.
            my_sql = "SELECT * FROM KIMJX WHERE 年级='" & SqlText(Trim(Text2.Text)) & "' AND 章节='" & SqlText(Trim(Text1.Text)) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "' AND ID<>" & ID_STR
            On Error Resume Next
            adokm = READTABLE(my_sql, SQLDATACONNSTRING)
            For myreelset = 0 To adokm.Rows.Count - 1
                If Trim(adokm.Rows(myreelset).Item("单元")) = Trim(Text3.Text) Then
                    MsgBox(Trim(Text2.Text) & Trim(Text1.Text) & Trim(Text3.Text) & "单元已经存在了")
                    adokm.Dispose()
                    Exit Sub
                End If
            Next myreelset
            adokm.Dispose()
            my_sql = "UPDATE KIMJX " & " SET 单元='" & SqlText(Trim(Text3.Text)) & _
            "'  WHERE ID=" & ID_STR
            ' INSERTTABLE also runs the UPDATE; its Boolean result chooses the message.
            If INSERTTABLE(my_sql, SQLDATACONNSTRING) Then
                MsgBox("编辑数据成功更新远程题库", MsgBoxStyle.OkOnly, "成功存库")
            Else
                MsgBox("编辑数据不能更新远程题库", MsgBoxStyle.OkOnly, "错误")
            End If
        End If
        MY_addiw = False
        MY_SAVE.Enabled = False
        MY_ADD.Enabled = True
        tree11()
    End Sub

    ''' <summary>
    ''' Clears the grade and unit name but keeps kim, so a Clear after a collapse searches with a
    ''' blank grade.
    ''' </summary>
    Private Sub TreeView1_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCollapse
        Dim cNode As TreeNode
        cNode = eventArgs.Node
        mynej = ""
        MY_KIMJX_NAME = ""
    End Sub
    Private Sub TreeView1_AfterExpand(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterExpand
        Dim cNode As TreeNode
        cNode = eventArgs.Node
        MY_BOOT = True
    End Sub
    ''' <summary>
    ''' Works out the node level from its ancestors: for a unit node the grandparent is the grade
    ''' and the parent is the chapter.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        Dim cNode As TreeNode
        cNode = e.Node
        If e.Node.GetNodeCount(False) <> 0 Then e.Node.Expand()
        Text1.Text = ""
        Text3.Text = ""
        Text2.Text = ""
        mynej = ""
        kim = ""
        On Error Resume Next
        ' On a chapter node Parent.Parent is Nothing, so mynej stays "" and kim gets the grade; on
        ' a grade node both lines fail and both values stay "".
        mynej = cNode.Parent.Parent.Text
        kim = cNode.Parent.Text
        MY_KIMJX_NAME = cNode.Text
        ' This is the chapter case: the chapter goes to Text1 and the grade to Text2, so Add can
        ' create a unit under that chapter.
        If mynej = "" And kim <> "" Then
            Text1.Text = cNode.Text
            Text2.Text = cNode.Parent.Text
        End If
        my_sql = "SELECT * FROM KIMJX WHERE 年级='" & SqlText(mynej) & "' AND 章节='" & SqlText(kim) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'AND 单元='" & SqlText(MY_KIMJX_NAME) & "'"
        On Error Resume Next
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)
        If adokm.Rows.Count <> 0 Then
            ID_STR_loca = "tree_id" & Trim(Str(adokm.Rows(0).Item("id")))
            Text2.Text = Trim(adokm.Rows(0).Item("年级"))
            Text1.Text = Trim(adokm.Rows(0).Item("章节"))
            Text3.Text = Trim(adokm.Rows(0).Item("单元"))
            ' ID_STR is the key that Delete and Edit use in their WHERE ID= clauses.
            ID_STR = adokm.Rows(0).Item("ID")
            MY_DELE.Enabled = True
            MY_EDIT.Enabled = True
        Else
            Text3.Text = ""
            MY_DELE.Enabled = False
            MY_EDIT.Enabled = False
            MY_ADD.Enabled = True
        End If
        MY_SAVE.Enabled = False
        ' Add needs both grade and chapter, so it stays disabled on a grade node or when nothing
        ' matched.
        If Trim(Text2.Text) = "" Or Trim(Text1.Text) = "" Then
            MY_ADD.Enabled = False
            MY_CLEA.Enabled = False
        Else : MY_ADD.Enabled = True
        End If
        adokm.Dispose()
    End Sub
End Class
