''' <summary>
''' Edits the question types (题型) stored in table TS for the current subject MY_KIM_CONS, shown as
''' one root node per row in TreeView1. tree11 rebuilds the tree, reselects a node and calls
''' TreeView1_AfterSelect, which loads the chosen row into Text2, ID_STR (row ID), mynej (type text)
''' and ID_STR_loca (node key). The Add, Edit, Save, Cancel and Delete buttons switch an entry mode
''' on and off. MY_addiw decides whether Save inserts or updates. Save and Delete change the table
''' and then call tree11 again, so ID_STR_loca picks the node that is selected afterwards.
''' </summary>
Friend Class MY_SH
	Inherits System.Windows.Forms.Form
    '引用模块就子过程
    Private Sub tree11()
        ' error0 only exits, but the later On Error Resume Next statements replace this handler,
        ' so from there on a failing line is skipped.
        On Error GoTo error0
        '初始化树,构造一个树
        Dim k As Short
        Dim G As Short
        Dim MY_XUNHUANLIANG As Boolean
        MY_XUNHUANLIANG = True
        Dim tree As System.Windows.Forms.TreeNode
        TreeView1.Nodes.Clear() '清空树控件
        '------------------------------------------------------------------------------------科目父树节点
        my_sql = "SELECT * FROM TS WHERE 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
        On Error Resume Next  '发生例外时，继续运行错误语句的下一行。
        adots = READTABLE(my_sql, SQLDATACONNSTRING)
        For k = 0 To adots.Rows.Count - 1
            ' Str(7) gives " 7", so Trim makes the key "tree_id7". After the loop ID_STR_NAME
            ' holds the last row's key, which is selected when no location is stored.
            ID_STR_NAME = "tree_id" & Trim(Str(adots.Rows(k).Item("id")))
            tree = Me.TreeView1.Nodes.Add(ID_STR_NAME, Trim(CStr(adots.Rows(k).Item("题型"))))
        Next
        adots.Dispose()
        '--------------------------------------------------------------------------------------
        On Error Resume Next  '发生例外时，继续运行错误语句的下一行。
        ' A stored location (from a select, insert or delete) takes precedence over the last row's
        ' key.
        If Trim(ID_STR_loca) <> "" Then
            ID_STR_NAME = ID_STR_loca
        End If

        If ID_STR_NAME <> "" Then
            Dim myquus() As System.Windows.Forms.TreeNode
            myquus = TreeView1.Nodes.Find(ID_STR_NAME, True)
            Dim wyfink As System.Windows.Forms.TreeNode
            wyfink = myquus.First()
            On Error Resume Next  '发生例外时，继续运行错误语句的下一行。
            wyfink.Parent.Expand()
            wyfink.Parent.Parent.Expand()
            Me.TreeView1.SelectedNode = wyfink
            ' The handler is called directly so Text2, ID_STR and the buttons follow the
            ' reselected row.
            Dim e1 As New System.Windows.Forms.TreeViewEventArgs(wyfink, TreeViewAction.Unknown)
            TreeView1_AfterSelect(Me.TreeView1, e1)
        Else
            Me.Text2.Text = ""
            Me.MY_ADD.Enabled = True
            Me.MY_CLEA.Enabled = False
        End If
        ' Reset so the next rebuild starts only from its own rows or ID_STR_loca.
        ID_STR_NAME = ""
        Exit Sub
error0:
    End Sub
    Private Sub MY_SH_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' With no stored location the first build selects the last row.
        ID_STR_loca = ""
        mynej = "" '传送报表当前题型
        kim = ""
        kim_id = 1 '科目ID号
        MY_BOOT = False
        MY_addiw = False
        tree11()
    End Sub

    ''' <summary>
    ''' Only Save and Cancel stay active; MY_addiw = True makes Save insert a new row.
    ''' </summary>
    Private Sub MY_ADD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADD.Click
        '增加题型
        Text2.Enabled = True
        MY_addiw = True
        MY_SAVE.Enabled = True
        MY_ETID.Enabled = False
        MY_ADD.Enabled = False
        MY_DELE.Enabled = False
        MY_CLEA.Enabled = True
        Text2.Text = ""
    End Sub

    Private Sub MY_CLEA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_CLEA.Click
        '取消
        MY_ETID.Enabled = False
        MY_ADD.Enabled = True
        MY_CLEA.Enabled = False
        Text2.Enabled = False
        MY_SAVE.Enabled = False

        ' Cancel re-reads the last selected type (mynej) to restore Text2, ID_STR and the
        ' Edit/Delete buttons.
        my_sql = "SELECT * FROM TS WHERE 题型='" & Replace(mynej, "'", "''") & "'AND 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"


        On Error Resume Next  '发生例外时，继续运行错误语句的下一行。

        adots = READTABLE(my_sql, SQLDATACONNSTRING)

        If adots.Rows.Count <> 0 Then
            Text2.Text = Trim(CStr(adots.Rows(0).Item("题型")))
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
    Private Sub MY_DELE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_DELE.Click
        '删除题型
        Dim MyyD As Short

        my_sql = "SELECT * FROM TS WHERE ID=" & ID_STR
        On Error Resume Next  '发生例外时，继续运行错误语句的下一行。

        ' OkOnly is zero, so the box shows Yes and No only.
        MyyD = MsgBox("是否删除" & mynej & "本记录", MsgBoxStyle.YesNo + MsgBoxStyle.OkOnly, "删除")
        If MyyD = MsgBoxResult.Yes Then  '7是否决

            my_sql = "DELETE FROM  TS" & " WHERE ID=" & ID_STR
            If DELETABLE(my_sql, SQLDATACONNSTRING) = True Then
                ' Moves the stored location to the previous sibling, or to the next one for the
                ' first node, before tree11 rebuilds the tree, so a neighbour is selected after the delete.
                Dim wyfinkNode As System.Windows.Forms.TreeNode = Me.TreeView1.Nodes.Item(ID_STR_loca)
                Dim wyfink = If(wyfinkNode.PrevNode IsNot Nothing, wyfinkNode.PrevNode.Name, wyfinkNode.NextNode.Name)
                ID_STR_loca = Trim(wyfink)
                MsgBox("成功删除")
            Else
                MsgBox("不能删除")
            End If

            Text2.Text = ""
        End If
        ' The tree is rebuilt whether or not the delete was confirmed or succeeded.
        tree11()
    End Sub

    Private Sub MY_ETID_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ETID.Click
        '编辑
        Text2.Enabled = True
        ' MY_addiw = False makes Save update row ID_STR instead of inserting.
        MY_addiw = False
        MY_SAVE.Enabled = True
        MY_ADD.Enabled = False
        MY_ETID.Enabled = False
        MY_DELE.Enabled = False
        MY_CLEA.Enabled = True
    End Sub

    Private Sub MY_SAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SAVE.Click
        Dim k As Integer
        Text2.Enabled = False
        my_sql = "SELECT * FROM ts WHERE 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"

        adonej = READTABLE(my_sql, SQLDATACONNSTRING)

        ' A type whose trimmed text matches any existing type of the subject is refused; the exit
        ' leaves Save enabled and Text2 disabled. An unchanged edit also matches its own row.
        For k = 0 To adonej.Rows.Count - 1
            If Trim(CStr(adonej.Rows(k).Item("题型"))) = Trim(Text2.Text) Then
                MsgBox(Trim(Text2.Text) & "已经存在了")
                adonej.Dispose()
                Exit Sub
            End If
        Next
        adonej.Dispose()
        If MY_addiw Then
            my_sql = "INSERT INTO TS (科目,题型)" & "VALUES ('" & Replace(MY_KIM_CONS, "'", "''") & "','" & Replace(Trim(Text2.Text), "'", "''") & "')"
            If INSERTTABLE(my_sql, SQLDATACONNSTRING) = True Then
                ' The new row is re-read by subject and type to get its id, so tree11 selects the
                ' new node.
                my_sql = "SELECT * FROM TS WHERE 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'AND 题型='" & Replace(Trim(Text2.Text), "'", "''") & "'"

                adokm = READTABLE(my_sql, SQLDATACONNSTRING)

                If adokm.Rows.Count <> 0 Then
                    ID_STR_loca = "tree_id" & Trim(Str(adokm.Rows(0).Item("id")))
                End If
                adokm.Dispose()
                MsgBox("新增数据成功存入远程题库", MsgBoxStyle.OkOnly, "成功存库")
            Else
                MsgBox("新增数据不能存入远程题库", MsgBoxStyle.OkOnly, "错误")
            End If
        Else
            ' Updates the row whose ID was stored by the last selection or Cancel; INSERTTABLE
            ' also runs this UPDATE.
            my_sql = "UPDATE TS SET " & "题型='" & Replace(Trim(Text2.Text), "'", "''") & "'" & "  WHERE ID=" & ID_STR

            If INSERTTABLE(my_sql, SQLDATACONNSTRING) = True Then
                MsgBox("编辑数据成功更新远程题库", MsgBoxStyle.OkOnly, "成功存库")
            Else
                MsgBox("编辑数据不能更新远程题库", MsgBoxStyle.OkOnly, "错误")
            End If
        End If
        MY_SAVE.Enabled = False
        ' ID_STR_loca still holds the edited or new node's key, so that node stays selected.
        tree11()
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim KSTREE As System.Windows.Forms.TreeNode
        KSTREE = e.Node
        If e.Node.GetNodeCount(False) <> 0 Then
            e.Node.Expand()
        End If
        '选中某一个题目出现的事件
        mynej = KSTREE.Text
        ' Looks the row up by the node text and subject; the first match supplies the id, key and
        ' text.
        my_sql = "SELECT * FROM TS WHERE 题型='" & Replace(mynej, "'", "''") & "'AND 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"

        On Error Resume Next  '发生例外时，继续运行错误语句的下一行。

        adots = READTABLE(my_sql, SQLDATACONNSTRING)

        If adots.Rows.Count <> 0 Then
            ID_STR_loca = "tree_id" & Trim(Str(adots.Rows(0).Item("id")))
            Text2.Text = Trim(CStr(adots.Rows(0).Item("题型")))
            ID_STR = adots.Rows(0).Item("ID")
            MY_ETID.Enabled = True
            MY_DELE.Enabled = True
        Else
            Text2.Text = ""
            MY_ETID.Enabled = False
            MY_DELE.Enabled = False
        End If
        ' Add stays available after any selection, found or not.
        MY_ADD.Enabled = True
        adots.Dispose()
    End Sub
End Class
