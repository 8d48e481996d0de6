' Keeps the rows of the 考试类型 table editable through a form: each row appears as a root node in
' TreeView1, and Text2 shows the selected row's 考试级别 value. Selecting a node runs
' TreeView1_AfterSelect, which stores the row's ID in ID_STR and its node key in ID_STR_loca.
' Edit, Save and Delete then use that ID. The add and edit buttons set MY_addiw, which tells Save
' whether to INSERT or UPDATE. After any change, tree11 rebuilds the tree and reselects the node
' whose key is in ID_STR_loca.
Imports System.Windows.Forms 
Imports System.Data.OleDb
Friend Class MY_KSRH
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the tree from every row. A row with id 7 gets the key "tree_id7", because Trim
    ''' strips the leading space that Str puts before a positive number.
    ''' </summary>
    Private Sub tree11()
        Dim mynej_C As Integer
        Dim stralias As String
        Dim imllen As Boolean
        Dim ms_str As String
        Dim NodeX As TreeNode
        imllen = True
        TreeView1.Nodes.Clear()
        my_sql = "SELECT * FROM 考试类型"
        On Error Resume Next
        adots = READTABLE(my_sql, SQLDATACONNSTRING)


        For mynej_C = 0 To adots.Rows.Count - 1
            stralias = "tree_id" & Trim(Str(adots.Rows(mynej_C).Item("id")))
            ' After the loop this holds the last row's key, so the last node is selected when no
            ' earlier key was saved.
            ID_STR_NAME = stralias
            ms_str = Trim(adots.Rows(mynej_C).Item("考试级别"))
            NodeX = TreeView1.Nodes.Add(stralias, ms_str)

        Next
        adots.Dispose()
        On Error Resume Next 
        ' A key saved by a select, save or delete takes precedence over the last-row fallback.
        If Trim(ID_STR_loca) <> "" Then
            ID_STR_NAME = ID_STR_loca
        End If
        If ID_STR_NAME <> "" Then
            Dim nodes() As TreeNode = TreeView1.Nodes.Find(ID_STR_NAME, True)
            Dim NodeX1 As TreeNode = nodes.First
            If (NodeX1 Is Nothing) Then
                MsgBox("未找到:" & ID_STR_NAME)
            Else
                On Error Resume Next
                NodeX1.Parent.Expand()
                NodeX1.Parent.Parent.Expand()
                TreeView1.SelectedNode = NodeX1
                ' Calling the handler directly refreshes Text2 and the buttons whether or not the
                ' SelectedNode assignment raised AfterSelect.
                Dim tvw1 As TreeViewEventArgs = New TreeViewEventArgs(NodeX1, TreeViewAction.Unknown)
                TreeView1_AfterSelect(TreeView1, tvw1)
            End If
        Else
            ' With no key to select, the form is left ready only for adding.
            Text2.Text = ""
            MY_ADD.Enabled = True
            MY_CLEA.Enabled = False
        End If
        ' Cleared so the next rebuild falls back to the last row again unless a new key is saved.
        ID_STR_NAME = ""
    End Sub

    ''' <summary>
    ''' ID_STR_loca is emptied before the first build, so the last row ends up selected.
    ''' </summary>
    Private Sub MY_SH_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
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
        ' True makes Save run an INSERT instead of an UPDATE.
        MY_addiw = True
        MY_SAVE.Enabled = True
        MY_ETID.Enabled = False
        MY_ADD.Enabled = False
        MY_DELE.Enabled = False
        MY_CLEA.Enabled = True
        Text2.Text = ""
    End Sub

    ''' <summary>
    ''' Cancels add or edit mode by reloading the row whose text is in mynej, which restores Text2
    ''' and the button states.
    ''' </summary>
    Private Sub MY_CLEA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_CLEA.Click
        MY_ETID.Enabled = False
        MY_ADD.Enabled = True
        MY_CLEA.Enabled = False
        Text2.Enabled = False
        MY_SAVE.Enabled = False
        ' Doubling quotes keeps the value a valid SQL literal: A'B is sent as 'A''B'.
        my_sql = "SELECT * FROM 考试类型 WHERE 考试级别='" & Replace(mynej, "'", "''") & "'"
        On Error Resume Next
        adots = READTABLE(my_sql, SQLDATACONNSTRING)


        If adots.Rows.Count <> 0 Then
            Text2.Text = Trim(adots.Rows(0).Item("考试级别"))
            ID_STR = adots.Rows(0).Item("ID")
            MY_ETID.Enabled = True
            MY_DELE.Enabled = True
        Else
            Text2.Text = ""
            MY_ETID.Enabled = False
            MY_ADD.Enabled = True
            MY_DELE.Enabled = False
        End If
        adots.Dispose()
    End Sub

    ''' <summary>
    ''' Deletes the row with ID ID_STR after the user confirms.
    ''' </summary>
    Private Sub MY_DELE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_DELE.Click
        my_sql = "SELECT * FROM 考试类型 WHERE ID=" & ID_STR
        On Error Resume Next
        If MsgBox("是否删除" & mynej & "本记录", MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            my_sql = "DELETE FROM  考试类型 WHERE ID=" & ID_STR
            If DELETABLE(my_sql, SQLDATACONNSTRING) = True Then
                Dim NAMEX As String
                ' Keeps the previous sibling selected after the rebuild, or the next one if the first
                ' node was deleted.
                Dim delNode As TreeNode = TreeView1.Nodes.Item(ID_STR_loca)
                If delNode.PrevNode IsNot Nothing Then NAMEX = delNode.PrevNode.Name Else NAMEX = delNode.NextNode.Name
                ' tree11 reselects this neighbour after the rebuild.
                ID_STR_loca = Trim(NAMEX)
                MsgBox("成功删除")
            Else
                MsgBox("不能删除")
            End If
            Text2.Text = ""

        End If
        ' The tree is rebuilt even when the user declines the deletion.
        tree11()

    End Sub

    Private Sub MY_ETID_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ETID.Click
        Text2.Enabled = True
        ' False makes Save update the row whose ID is in ID_STR.
        MY_addiw = False
        MY_SAVE.Enabled = True
        MY_ADD.Enabled = False
        MY_ETID.Enabled = False
        MY_DELE.Enabled = False
        MY_CLEA.Enabled = True
    End Sub

    Private Sub MY_SAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SAVE.Click
        Dim NEJ_C As Integer
        Text2.Enabled = False
        my_sql = "SELECT * FROM 考试类型 "
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)

        ' Names are compared after trimming against every row, including the row being edited.
        ' Saving an unchanged name therefore stops here and skips the rebuild.
        For NEJ_C = 0 To adonej.Rows.Count - 1
            If Trim(adonej.Rows(NEJ_C).Item("考试级别")) = Trim(Text2.Text) Then
                MsgBox(Trim(Text2.Text) & "已经存在了")
                adonej.Dispose()
                Exit Sub
            End If
        Next
        adonej.Dispose()
        If MY_addiw = True Then

            my_sql = "INSERT INTO 考试类型 (考试级别)VALUES ('" & Replace(Trim(Text2.Text), "'", "''") & "')"
            If INSERTTABLE(my_sql, SQLDATACONNSTRING) = True Then
                ' Duplicates were rejected above, so looking the new row up by name finds only it.
                ' Its key lets tree11 select the new node.
                my_sql = "SELECT * FROM 考试类型 WHERE  考试级别='" & Replace(Trim(Text2.Text), "'", "''") & "'"
                adokm = READTABLE(my_sql, SQLDATACONNSTRING)

                If adokm.Rows.Count() <> 0 Then
                    ID_STR_loca = "tree_id" & Trim(Str(adokm.Rows(0).Item("id")))
                End If
                adokm.Dispose()
                MsgBox("新增数据成功存入远程题库", 0, "成功存库")
            Else
                MsgBox("新增数据不能存入远程题库", 0, "错误")
            End If

        Else
            my_sql = "UPDATE 考试类型 SET  考试级别='" & Replace(Trim(Text2.Text), "'", "''") & "'" & "  WHERE ID=" & ID_STR
            ' The UPDATE statement is also run through INSERTTABLE.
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
    ''' Looks the row up by the node's text and stores its key and ID. Edit, Delete and Save depend
    ''' on these values.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim Node As TreeNode
        Node = e.Node
        If e.Node.GetNodeCount(False) <> 0 Then e.Node.Expand()
        mynej = Node.Text

        my_sql = "SELECT * FROM 考试类型 WHERE  考试级别='" & Replace(mynej, "'", "''") & "'"
        On Error Resume Next
        adots = READTABLE(my_sql, SQLDATACONNSTRING)


        If (adots.Rows.Count <> 0) Then
            ID_STR_loca = "tree_id" & Trim(Str(adots.Rows(0).Item("id")))
            Text2.Text = Trim(adots.Rows(0).Item("考试级别"))
            ID_STR = adots.Rows(0).Item("ID")
            MY_ETID.Enabled = True
            MY_DELE.Enabled = True
        Else
            Text2.Text = ""
            MY_ETID.Enabled = False
            MY_DELE.Enabled = False
        End If
        ' Adding is allowed after any selection, whether or not a row matched.
        MY_ADD.Enabled = True
        adots.Dispose()
    End Sub

End Class
