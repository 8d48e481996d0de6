Partial Friend Class MY_USE
    ''' <summary>
    ''' Rebuilds TreeView1 as a flat list with one root node per USEM row, keyed "tree_id" plus the
    ''' row's id and labelled with the trimmed NAME. It then reselects a node and runs the selection
    ''' handler so the text boxes and buttons follow it. Load, cancel, delete and save all end by
    ''' calling it.
    ''' </summary>
    Private Sub tree11()

        Dim im As Integer, juan As Boolean, tj As TreeNode
        juan = True
        TreeView1.Nodes.Clear()
        my_sql = "SELECT * FROM USEM "
        adots = READTABLE(my_sql, SQLDATACONNSTRING)
        For im = 0 To adots.Rows.Count - 1

            ' Str puts a leading space before a non-negative number, so Trim is needed. For
            ' example, id 7 gives the key "tree_id7", the same form that TreeView1_AfterSelect and
            ' MY_SAVE_Click store in ID_STR_loca.
            ID_STR_NAME = "tree_id" & Trim(Str(adots.Rows(im).Item("id")))
            '弹出记录集合的数据在窗口
            tj = TreeView1.Nodes.Add(ID_STR_NAME, Trim(adots.Rows(im).Item("NAME")))
        Next
        adots.Dispose()
        ' From here on, a runtime error moves on to the next statement instead of leaving the
        ' method.
        On Error Resume Next
        ' A remembered key in ID_STR_loca takes priority over the key left by the loop, which is
        ' the last row's. With no rows and nothing remembered, both are empty and the Else branch
        ' clears the editor.
        If Trim(ID_STR_loca) <> "" Then
            ID_STR_NAME = ID_STR_loca
        End If
        If ID_STR_NAME <> "" Then
            Dim riet() As TreeNode
            Dim top As TreeNode
            ' Find searches the whole tree by node key. If nothing matches, the array is empty,
            ' First raises an error, and execution carries on at the following statements.
            riet = TreeView1.Nodes.Find(ID_STR_NAME, True)
            top = riet.First()
            On Error Resume Next
            top.Parent.Expand()
            top.Parent.Parent.Expand()
            'be visible
            TreeView1.SelectedNode = top
            Dim TreeViewActive As New System.Windows.Forms.TreeViewEventArgs(top, TreeViewAction.Unknown)
            ' Calling the handler directly with a TreeViewEventArgs for top loads that record into
            ' the text boxes and radio buttons and sets the button states.
            TreeView1_AfterSelect(TreeView1, TreeViewActive)
        Else
            Text2.Text = ""
            Text1.Text = ""
            MY_ADD.Enabled = True
            MY_CLEA.Enabled = False
        End If
        ' Only ID_STR_NAME is cleared. ID_STR_loca stays set, so later rebuilds reselect the same
        ' node.
        ID_STR_NAME = ""
    End Sub
    ''' <summary>
    ''' Resets the shared selection and mode fields before the first build, so tree11 falls back to
    ''' the last row's key.
    ''' </summary>
    Private Sub MY_USE_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ID_STR_loca = ""
        mynej = ""
        kim = ""
        kim_id = 1
        MY_BOOT = False
        MY_addiw = False
        tree11()
    End Sub
    Private Sub MY_ADD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADD.Click
        Text2.Enabled = True
        Text1.Enabled = True
        ' MY_addiw = True tells MY_SAVE_Click to insert a new row rather than update the one in
        ' ID_STR.
        MY_addiw = True
        '保存记录
        MY_SAVE.Enabled = True
        '编辑记录
        MY_ETID.Enabled = False
        '增加记录
        MY_ADD.Enabled = False
        '删除记录
        MY_DELE.Enabled = False
        '取消
        MY_CLEA.Enabled = True
        Text2.Text = ""
        Text1.Text = ""
    End Sub
    Private Sub MY_CLEA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_CLEA.Click
        '编辑记录
        MY_ETID.Enabled = False
        '增加记录
        MY_ADD.Enabled = True
        '取消
        MY_CLEA.Enabled = False
        Text2.Enabled = False
        Text1.Enabled = False
        '保存记录
        MY_SAVE.Enabled = False
        ' Cancel rereads the record named by mynej, the last selected node's text, which restores
        ' the stored values over any edits. Doubling single quotes keeps a name such as O'Neil
        ' inside the SQL literal as O''Neil.
        my_sql = "SELECT * FROM USEM WHERE NAME='" & Replace(mynej, "'", "''") & "'"
        On Error Resume Next
        adots = READTABLE(my_sql, SQLDATACONNSTRING)
        If adots.Rows.Count <> 0 Then
            Text2.Text = Trim(adots.Rows(0).Item("NAME"))
            Text1.Text = Trim(adots.Rows(0).Item("PASSE"))
            ID_STR = adots.Rows(0).Item("ID")
            '编辑记录
            MY_ETID.Enabled = True
            '删除记录
            MY_DELE.Enabled = True
        Else
            Text2.Text = ""
            Text1.Text = ""
            '编辑记录
            MY_ETID.Enabled = False
            '增加记录
            MY_ADD.Enabled = True
            '删除记录
            MY_DELE.Enabled = False
        End If
        adots.Dispose()
        ' The rebuild reselects ID_STR_loca and reruns the selection handler, which sets the
        ' buttons once more.
        tree11()
    End Sub
    Private Sub MY_DELE_ChangeUICues(ByVal sender As System.Object, ByVal e As System.Windows.Forms.UICuesEventArgs) Handles MY_DELE.ChangeUICues

    End Sub
    Private Sub MY_DELE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_DELE.Click
        On Error Resume Next
        ' Choosing No skips the delete, but the tree is still rebuilt.
        If MsgBox("是否删除" & mynej & "本记录", MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            my_sql = "DELETE FROM USEM WHERE ID=" & ID_STR & ""
            If DELETABLE(my_sql, SQLDATACONNSTRING) = True Then
                ' The node is looked up by key among the root nodes. Its previous sibling, or else
                ' its next one, becomes ID_STR_loca, so the rebuilt tree selects a neighbour of
                ' the removed row.
                Dim delNode As TreeNode = TreeView1.Nodes.Item(ID_STR_loca)
                Dim neid = If(delNode.PrevNode IsNot Nothing, delNode.PrevNode.Name, delNode.NextNode.Name)
                ID_STR_loca = Trim(neid)
                MsgBox("成功删除")
            Else
                MsgBox("不能删除")
            End If
            Text2.Text = ""
        End If
        tree11()
    End Sub
    Private Sub MY_ETID_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ETID.Click
        Text2.Enabled = True
        Text1.Enabled = True
        ' MY_addiw = False makes MY_SAVE_Click build an UPDATE for the row whose ID is in ID_STR.
        MY_addiw = False
        '保存记录
        MY_SAVE.Enabled = True
        '增加记录
        MY_ADD.Enabled = False
        '编辑记录
        MY_ETID.Enabled = False
        '删除记录
        MY_DELE.Enabled = False
        '取消
        MY_CLEA.Enabled = True
    End Sub

    Private Sub MY_SAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SAVE.Click
        Text2.Enabled = False
        Text1.Enabled = False
        '保存记录

        Dim CHECKRS = 1
        ' RadioButton1 maps to USECHECK 1 and every other state to 0, mirroring how AfterSelect
        ' sets the radios from USECHECK.
        If RadioButton1.Checked = True Then
            CHECKRS = 1
        Else
            CHECKRS = 0
        End If


        ' Adding first looks for a row with the same trimmed name and stops with a message if one
        ' exists. In that case the text boxes stay disabled and Save stays enabled.
        If MY_addiw = True Then
            my_sql = "SELECT * FROM USEM WHERE NAME='" & Replace(Trim(Text2.Text), "'", "''") & "'"
            adonej = READTABLE(my_sql, SQLDATACONNSTRING)
            If adonej.Rows.Count <> 0 Then
                If Trim(adonej.Rows(0).Item("NAME")) = Trim(Text2.Text) Then
                    MsgBox(Trim(Text2.Text) & "已经存在了")
                    adonej.Dispose()
                    Exit Sub
                End If
            End If
            adonej.Dispose()
            my_sql = "INSERT INTO USEM (PASSE,NAME,USECHECK)VALUES ('" & Replace(Trim(Text1.Text), "'", "''") & "','" & Replace(Trim(Text2.Text), "'", "''") & "'," & CHECKRS & ")"

            If INSERTTABLE(my_sql, SQLDATACONNSTRING) = True Then
                ' The new row is found by matching both password and name so its id can become
                ' ID_STR_loca. For example, id 12 gives "tree_id12", and the rebuilt tree then
                ' selects the new entry.
                my_sql = "SELECT * FROM USEM WHERE PASSE='" & Replace(Trim(Text1.Text), "'", "''") & "'AND NAME='" & Replace(Trim(Text2.Text), "'", "''") & "'"
                adokm = READTABLE(my_sql, SQLDATACONNSTRING)
                If adokm.Rows.Count <> 0 Then

                    ID_STR_loca = "tree_id" & Trim(Str(adokm.Rows(0).Item("id")))
                End If
                adokm.Dispose()
                MsgBox("新增数据成功存入远程题库", 0, "成功存库")
            Else
                MsgBox("新增数据不能存入远程题库", 0, "错误")
            End If
        Else
            ' Editing overwrites NAME, PASSE and USECHECK of the row whose ID AfterSelect stored
            ' in ID_STR. INSERTTABLE also runs this UPDATE.
            my_sql = "UPDATE USEM SET NAME='" & Replace(Trim(Text2.Text), "'", "''") & "', PASSE='" & Replace(Trim(Text1.Text), "'", "''") & "', USECHECK=" & CHECKRS & " WHERE ID=" & ID_STR
            If INSERTTABLE(my_sql, SQLDATACONNSTRING) = True Then
                MsgBox("编辑数据成功更新远程题库", 0, "成功存库")
            Else
                MsgBox("编辑数据不能更新远程题库", 0, "错误")
            End If
        End If
        MY_SAVE.Enabled = False
        tree11()
    End Sub

    ''' <summary>
    ''' Finds the record by the node's displayed name rather than its key, so when names repeat, the
    ''' first returned row is shown.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim p As TreeNode
        p = e.Node
        mynej = p.Text
        my_sql = "SELECT * FROM USEM WHERE NAME='" & Replace(mynej, "'", "''") & "'"
        adots = READTABLE(my_sql, SQLDATACONNSTRING)
        If adots.Rows.Count <> 0 Then
            ' Storing the key here lets later rebuilds reselect this record.
            ID_STR_loca = "tree_id" & Trim(Str(adots.Rows(0).Item("id")))
            Text2.Text = Trim(adots.Rows(0).Item("NAME"))
            Text1.Text = Trim(adots.Rows(0).Item("PASSE"))
            ID_STR = adots.Rows(0).Item("ID")
            If adots.Rows(0).Item("USECHECK") = True Then
                RadioButton1.Checked = True
                RadioButton2.Checked = False
            Else
                RadioButton2.Checked = True
                RadioButton1.Checked = False
            End If
            MY_ETID.Enabled = True
            '删除记录
            MY_DELE.Enabled = True
        Else
            Text2.Text = ""
            MY_ETID.Enabled = False
            '删除记录
            MY_DELE.Enabled = False
        End If
        MY_ADD.Enabled = True
        adots.Dispose()
        ' A second query counts all rows. With one row or none, Delete is disabled whatever the
        ' branch above decided, so the last remaining entry cannot be removed.
        my_sql = "SELECT * FROM USEM "
        adots = READTABLE(my_sql, SQLDATACONNSTRING)
        If adots.Rows.Count <= 1 Then
            MY_DELE.Enabled = False
        Else
            MY_DELE.Enabled = True
        End If
        adots.Dispose()
    End Sub
End Class
