''' <summary>
''' A form that edits the chapter list of one subject (MY_KIM_CONS) as a two-level tree: grades from
''' table NEJ at the root, and the KM rows of each grade as children. tree11 rebuilds the tree from
''' the database and reselects a node by its key, then calls TreeView1_AfterSelect directly to fill
''' the text boxes and buttons. The handlers share state through outer variables: mynej and kim hold
''' the selected grade and chapter text, ID_STR holds the selected KM row ID, ID_STR_loca holds the
''' key to reselect, and MY_addiw tells Save whether to insert or update. Add, Edit and Delete all
''' end in tree11, so the tree is always reread after a change.
''' </summary>
Friend Class MY_KIM
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Doubles each single quote so that a value can sit inside a quoted SQL literal; for example,
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Clears the tree and refills it: one root per NEJ row for the subject, with each KM row of
    ''' that grade and subject under it. It then selects a node by key.
    ''' </summary>
    Private Sub tree11()

        TreeView1.Nodes.Clear()

        my_sql = "SELECT * FROM NEJ WHERE 科目=" & "'" & SqlText(MY_KIM_CONS) & "'"


        ' From here to the end of the sub, a failing statement is skipped and the next one runs.
        On Error Resume Next
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)

        If adonej.Rows.Count <> 0 Then

            For cc As Integer = 0 To adonej.Rows.Count - 1

                ' Str gives a non-negative number a leading space, so row 0 gets the key "tree1_
                ' 0". The key is used only to find this grade node again.
                Dim ID_STR_NAM As String = "tree1_" & Str(cc)
                Dim tree1 As TreeNode

                ' Tracks the key of the last node added, so that the node can be selected when no
                ' other key is set.
                ID_STR_NAME = ID_STR_NAM

                tree1 = TreeView1.Nodes.Add(ID_STR_NAM, Trim(adonej.Rows(cc).Item("年级")))


                Dim a As String = Trim(adonej.Rows(cc).Item("年级"))

                my_sql = "SELECT * FROM KM WHERE 年级=" & "'" & SqlText(a) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"

                On Error Resume Next
                adokm = READTABLE(my_sql, SQLDATACONNSTRING)

                For i As Integer = 0 To adokm.Rows.Count - 1

                    ' The key is "tree_id" plus the trimmed ID, so ID 15 gives "tree_id15".
                    ' AfterSelect and Save build ID_STR_loca in the same format, which lets the
                    ' node be found after a rebuild.
                    ID_STR_NAME = "tree_id" + Trim(Str(adokm.Rows(i).Item("id")))
                    Dim ID_STR_NAME2 As String = "tree_id" + Trim(Str(adokm.Rows(i).Item("id")))

                    ' Finds the grade node just added by its key and adds the chapter under it.
                    tree1 = TreeView1.Nodes.Find(ID_STR_NAM, True)(0).Nodes.Add(ID_STR_NAME2, Trim(adokm.Rows(i).Item("章节")))

                Next

                adokm.Dispose()

            Next

            adonej.Dispose()

        End If

        On Error Resume Next
        ' A key set by AfterSelect, Save or Delete takes priority over the last node added.
        If Trim(ID_STR_loca) <> "" Then

            ID_STR_NAME = ID_STR_loca

        End If

        If ID_STR_NAME <> "" Then

            Dim tre() As TreeNode = TreeView1.Nodes.Find(ID_STR_NAME, True)

            Dim item2 As TreeNode = tre.First


            On Error Resume Next
            ' Expands the ancestors so that the node is visible. On a grade node, Parent is
            ' Nothing and these steps are skipped.
            item2.Parent.Expand()
            item2.Parent.Parent.Expand()
            TreeView1.SelectedNode = item2
            Dim eee As New TreeViewEventArgs(item2, TreeViewAction.Unknown)
            ' Runs the selection handler directly so that the text boxes and buttons match the
            ' chosen node.
            Call TreeView1_AfterSelect(TreeView1, eee)

        Else
            ' With no key, as on an empty tree, only Add is offered.
            Text1.Text = ""
            Text2.Text = ""

            MY_ADD.Enabled = True
            MY_CLEA.Enabled = False

        End If

        ' Cleared so that a later rebuild does not reuse a stale key.
        ID_STR_NAME = ""


    End Sub

    ''' <summary>
    ''' Resets the shared selection state before the first build. With ID_STR_loca empty, tree11
    ''' selects the last node added.
    ''' </summary>
    Private Sub MY_KIM_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        mynej = ""
        kim = ""
        kim_id = 1

        MY_addiw = False

        ID_STR_NAME = ""
        ID_STR_loca = ""

        Call tree11()
    End Sub

    ''' <summary>
    ''' Enters add mode: the chapter box is cleared and enabled, while Text2 keeps the grade shown,
    ''' which Save uses as the new row's grade.
    ''' </summary>
    Private Sub MY_ADD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADD.Click

        Text1.Enabled = True
        MY_SAVE.Enabled = True
        MY_CLEA.Enabled = True

        MY_addiw = True
        MY_EDIT.Enabled = False
        Text1.Text = ""
        MY_ADD.Enabled = False
        MY_DELE.Enabled = False

        MY_CLEA.Enabled = True

    End Sub

    ''' <summary>
    ''' Cancels an add or edit by rereading the KM row for the current mynej and kim and restoring
    ''' the boxes from it.
    ''' </summary>
    Private Sub MY_CLEA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_CLEA.Click


        MY_EDIT.Enabled = False
        MY_CLEA.Enabled = False
        MY_ADD.Enabled = True
        Text1.Enabled = False
        Text2.Enabled = False

        my_sql = "SELECT * FROM KM WHERE 年级=" & "'" & SqlText(mynej) & "' AND 章节=" & "'" & SqlText(kim) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"

        On Error Resume Next
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)

        If adokm.Rows.Count <> 0 Then

            Text2.Text = Trim(adokm.Rows(0).Item("年级"))
            Text1.Text = Trim(adokm.Rows(0).Item("章节"))

            MY_DELE.Enabled = True
            MY_EDIT.Enabled = True

        Else

            Text1.Text = ""
            Text2.Text = ""

            MY_DELE.Enabled = False
            MY_EDIT.Enabled = False
            MY_ADD.Enabled = True
        End If

        MY_SAVE.Enabled = False
        adokm.Dispose()

    End Sub

    ''' <summary>
    ''' Refuses to delete while KIMJX or TQ rows still use this grade, chapter and subject.
    ''' Otherwise, after a confirmation, it deletes the KM row by ID.
    ''' </summary>
    Private Sub MY_DELE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_DELE.Click

        Dim cancel_ID As String

        my_sql = "SELECT * FROM KIMJX where 年级=" & "'" & SqlText(mynej) & "' AND 章节=" & "'" & SqlText(kim) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"
        On Error Resume Next
        adotq = READTABLE(my_sql, SQLDATACONNSTRING)

        If adotq.Rows.Count <> 0 Then

            MsgBox("《" & Trim(mynej) & "  》的章节《" & Trim(kim) & "  》的内容仍然存在,不能删除", MsgBoxStyle.Critical, "提示")
            adotq.Dispose()
            Exit Sub
        End If
        adotq.Dispose()

        my_sql = "SELECT * FROM TQ where 年级=" & "'" & SqlText(mynej) & "' AND 章节=" & "'" & SqlText(kim) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"

        On Error Resume Next
        adotq = READTABLE(my_sql, SQLDATACONNSTRING)

        If adotq.Rows.Count <> 0 Then

            MsgBox("《" & Trim(mynej) & "  》的章节《" & Trim(kim) & "  》的内容仍然存在,不能删除", MsgBoxStyle.Critical, "提示")
            adotq.Dispose()
            Exit Sub
        End If

        adotq.Dispose()

        my_sql = "SELECT * FROM KM WHERE 年级=" & "'" & SqlText(mynej) & "' AND 章节=" & "'" & SqlText(kim) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"

        On Error Resume Next
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)

        If adokm.Rows.Count <> 0 Then

            If MsgBox("是否删除" & Trim(adokm.Rows(0).Item("年级")) & Trim(adokm.Rows(0).Item("章节")) & "记录", MsgBoxStyle.YesNo, "删除") = vbYes Then


                ' ID_STR is the ID stored by the last AfterSelect.
                my_sql = "DELETE FROM KM WHERE ID=" & ID_STR

                If DELETABLE(my_sql, SQLDATACONNSTRING) Then

                    ' The deleted node is still in the tree at this point. Its previous sibling,
                    ' or else its next sibling, becomes the node to reselect. For an only child,
                    ' NextNode is Nothing, the error is skipped, Trim of Nothing gives "", and
                    ' tree11 falls back to the last node added.
                    Dim delNode As TreeNode = TreeView1.Nodes.Find(ID_STR_loca, True)(0)
                    If delNode.PrevNode IsNot Nothing Then cancel_ID = delNode.PrevNode.Name Else cancel_ID = delNode.NextNode.Name

                    ID_STR_loca = Trim(cancel_ID)

                    MsgBox("成功删除", 0, Nothing)
                Else

                    MsgBox("不能删除", 0, Nothing)
                End If

            End If

        End If

        adokm.Dispose()

        ' Runs on every path that reaches here, including when the user answers No.
        Call tree11()

    End Sub

    ''' <summary>
    ''' Enters edit mode. Only the chapter box opens, so the grade in Text2 is not changed.
    ''' </summary>
    Private Sub MY_EDIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_EDIT.Click

        Text1.Enabled = True
        MY_addiw = False

        MY_SAVE.Enabled = True
        MY_ADD.Enabled = False
        MY_CLEA.Enabled = True
        MY_EDIT.Enabled = False
        MY_DELE.Enabled = False
        MY_CLEA.Enabled = True

    End Sub

    Private Sub MY_SAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SAVE.Click

        Text1.Enabled = False

        ' Add mode scans every KM row of the subject and stops if a row with the same trimmed
        ' grade and chapter already exists.
        If MY_addiw Then

            my_sql = "SELECT * FROM KM WHERE 科目=" & "'" & SqlText(MY_KIM_CONS) & "'"
            On Error Resume Next
            adokm = READTABLE(my_sql, SQLDATACONNSTRING)

            For id As Integer = 0 To adokm.Rows.Count - 1

                If Trim(adokm.Rows(id).Item("年级")) = Trim(Text2.Text) And Trim(adokm.Rows(id).Item("章节")) = Trim(Text1.Text) Then

                    MsgBox(Trim(Text2.Text) & Trim(Text1.Text) & "章节已经存在了")
                    adokm.Dispose()
                    Exit Sub

                End If

            Next

            adokm.Dispose()

            my_sql = "INSERT INTO km (科目,年级,章节)VALUES ('" & SqlText(MY_KIM_CONS) & "','" & SqlText(Trim(Text2.Text)) & "','" & SqlText(Trim(Text1.Text)) & "')"

            If INSERTTABLE(my_sql, SQLDATACONNSTRING) Then

                ' Rereads the new row to get its ID, so that tree11 reselects the new chapter.
                my_sql = "SELECT * FROM KM WHERE 年级=" & "'" & SqlText(Trim(Text2.Text)) & "' AND 章节=" & "'" & SqlText(Trim(Text1.Text)) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"

                adokm = READTABLE(my_sql, SQLDATACONNSTRING)

                If adokm.Rows.Count <> 0 Then

                    ID_STR_loca = "tree_id" + Trim(Str(adokm.Rows(0).Item("id")))

                End If

                adokm.Dispose()

                MsgBox("新增数据成功存入远程题库", 0, "成功存库")

            Else

                MsgBox("新增数据不能存入远程题库", 0, "错误")

            End If


        Else

            ' Edit mode renames the chapter by ID.
            my_sql = "UPDATE KM SET  章节=" & "'" & SqlText(Trim(Text1.Text)) & "' " & " WHERE ID=" & ID_STR

            If INSERTTABLE(my_sql, SQLDATACONNSTRING) Then

                ' The units, questions and lesson plans filed under the old name follow the chapter.
                For Each table As String In New String() {"KIMJX", "TQ", "JX"}
                    ' kim still holds the old chapter name from the last selection. This must run
                    ' before tree11, whose call to AfterSelect overwrites kim.
                    INSERTTABLE("UPDATE " & table & " SET 章节='" & SqlText(Trim(Text1.Text)) & "' WHERE 年级='" & SqlText(Trim(Text2.Text)) & "' AND 章节='" & SqlText(kim) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "'", SQLDATACONNSTRING)
                Next

                MsgBox("编辑数据成功更新远程题库", 0, "成功存库")

            Else

                MsgBox("编辑数据不能更新远程题库", 0, "错误")

            End If

        End If

        ' Returns to browse mode. After an edit, ID_STR_loca still holds the chapter's key, so the
        ' same node is reselected.
        MY_addiw = False
        MY_SAVE.Enabled = False
        MY_ADD.Enabled = True
        Call tree11()

    End Sub

    Private Sub TreeView1_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCollapse
        Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node
        Dim str As String

        ' Collapsing any node clears the selected grade.
        mynej = ""
        str = ""

    End Sub

    Private Sub TreeView1_AfterExpand(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterExpand


        Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node

        ' Stores the expanded node's text as the grade and its index in kim_id.
        mynej = Node.Text
        kim_id = Node.Index
        MY_BOOT = True


    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect


        Dim selecttree As TreeNode = e.Node

        ' On a grade node Parent is Nothing, the error is skipped and mynej stays empty,
        ' while kim takes the grade text.
        On Error Resume Next
        ' Cleared first, so that a skipped Parent lookup leaves it empty rather than holding the
        ' previous grade.
        mynej = ""
        mynej = selecttree.Parent.Text
        kim = selecttree.Text

        ' True for grade nodes, so Text2 shows the grade that a following Add will use.
        If Not selecttree.GetNodeCount(False) = 0 Or mynej = "" Then
            Text2.Text = selecttree.Text

        End If

        If e.Node.GetNodeCount(False) Then

            ' Expanding raises AfterExpand, whose handler writes mynej, so mynej can change before
            ' the query below.
            e.Node.Expand()

        End If

        ' On a grade node, the lookup uses the grade text as the chapter. Edit and Delete are
        ' enabled only if a KM row matches.
        my_sql = "SELECT * FROM KM WHERE 年级=" & "'" & SqlText(mynej) & "' AND 章节=" & "'" & SqlText(kim) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"

        On Error Resume Next
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)
        If adokm.Rows.Count <> 0 Then

            ' Records the node key and row ID that Delete, Save and tree11 rely on.
            ID_STR_loca = "tree_id" + Trim(Str(adokm.Rows(0).Item("id")))
            Text2.Text = Trim(adokm.Rows(0).Item("年级"))

            Text1.Text = Trim(adokm.Rows(0).Item("章节"))

            ID_STR = adokm.Rows(0).Item("ID")

            MY_DELE.Enabled = True
            MY_EDIT.Enabled = True
        Else
            Text1.Text = ""

            MY_DELE.Enabled = False
            MY_EDIT.Enabled = False
        End If

        ' A selection always leaves the form in browse mode with Add available.
        MY_SAVE.Enabled = False
        MY_ADD.Enabled = True
        adokm.Dispose()

    End Sub

End Class
