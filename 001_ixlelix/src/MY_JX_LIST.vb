''' <summary>
''' 教学演示: lesson plans (JX) of a grade and chapter in a tree unit → topic; the selected plan's
''' content shows in MY_LYSH and its ID goes to MYLOCAJXTQID, so 习题演示 then ticks the questions
''' linked to it. MY_CHARE and addtable insert into MY_LYSH while MY_Boolean_NAME is
''' "MY_WORD_JX_LIST".
''' </summary>
Friend Class MY_JX_LIST
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a '...' SQL literal.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Rebuilds the tree for the chosen grade and chapter: one node per unit (in KIMJX order) that
    ''' has plans, and under it one node per plan, keyed "tree_id" &amp; Str(JX.ID).
    ''' </summary>
    Private Sub tree11()
        Dim i, j As Integer
        Dim TREE_NODES_DAYA As TreeNode
        TreeView1.Nodes.Clear()
        MY_LYSH.Text = ""
        my_sql = "SELECT * FROM KIMJX where 年级='" & SqlText(Trim(CoBKIM.Text)) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(Trim(MY_ZHJA.Text)) & "'"
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)
        For i = 0 To adokm.Rows.Count - 1
            my_sql = "SELECT ID,课题名称 FROM JX where 年级='" & SqlText(Trim(CoBKIM.Text)) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(Trim(MY_ZHJA.Text)) & "' AND 单元='" & SqlText(Trim(adokm.Rows(i).Item("单元"))) & "' ORDER BY ID ASC"
            adotq = READTABLE(my_sql, SQLDATACONNSTRING)
            If adotq.Rows.Count <> 0 Then
                TREE_NODES_DAYA = TreeView1.Nodes.Add(Trim(adokm.Rows(i).Item("单元")))
                For j = 0 To adotq.Rows.Count - 1
                    TREE_NODES_DAYA.Nodes.Add("tree_id" & Str(adotq.Rows(j).Item("ID")), Trim(adotq.Rows(j).Item("课题名称")))
                Next
            End If
            adotq.Dispose()
        Next
        adokm.Dispose()
        TreeView1.ExpandAll()
    End Sub

    Private Sub MY_JX_LIST_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim I As Integer
        MY_Boolean_NAME = "MY_WORD_JX_LIST"
        my_sql = "SELECT * FROM NEJ WHERE 科目='" & SqlText(MY_KIM_CONS) & "'"
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)
        CoBKIM.Items.Clear()
        For I = 0 To adonej.Rows.Count - 1
            CoBKIM.Items.Add(Trim(adonej.Rows(I).Item("年级")))
        Next
        adonej.Dispose()
        ' Selecting the first grade fills the chapters, and the first chapter builds the tree.
        If CoBKIM.Items.Count <> 0 Then CoBKIM.SelectedIndex = 0
    End Sub

    Private Sub CoBKIM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CoBKIM.SelectedIndexChanged
        Dim I As Integer
        MY_ZHJA.Items.Clear()
        my_sql = "SELECT * FROM KM where 年级='" & SqlText(Trim(CoBKIM.Text)) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "'"
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)
        For I = 0 To adokm.Rows.Count - 1
            MY_ZHJA.Items.Add(Trim(adokm.Rows(I).Item("章节")))
        Next
        adokm.Dispose()
        If MY_ZHJA.Items.Count <> 0 Then
            MY_ZHJA.SelectedIndex = 0
        Else
            tree11()
        End If
    End Sub

    Private Sub MY_ZHJA_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ZHJA.SelectedIndexChanged
        tree11()
    End Sub

    ''' <summary>
    ''' Unit nodes have no key; a plan node's key gives the JX.ID, e.g. "tree_id 17" gives 17.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If e.Node.Name = "" Then Exit Sub
        my_sql = "SELECT * FROM JX WHERE ID=" & Val(Mid(e.Node.Name, 8))
        adotq = READTABLE(my_sql, SQLDATACONNSTRING)
        If adotq.Rows.Count <> 0 Then
            MYLOCAJXTQID = adotq.Rows(0).Item("ID")
            ' Same key as MY_JX writes 内容 with.
            MY_LYSH.Rtf = Decrypt(adotq.Rows(0).Item("内容"), "YOUR_KEY")
        End If
        adotq.Dispose()
    End Sub

    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SELFONT2.Click, MY_SELFONT1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        ' Another editor may have taken MY_Boolean_NAME since Load, so the tool opened here is
        ' pointed back at this window.
        MY_Boolean_NAME = "MY_WORD_JX_LIST"
        Select Case Button.Name
            Case "MY_SELFONT1"
                MY_CHARE.Show()
            Case "MY_SELFONT2"
                addtable.ShowDialog()
        End Select
    End Sub
End Class
