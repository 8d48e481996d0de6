''' <summary>
''' 习题调换年级章节单元: the questions (TQ) of a grade and chapter in a tree unit → question with
''' tick boxes; 调换 moves the ticked ones to the grade, chapter and unit chosen under 调换到 and
''' changes nothing else in their rows.
''' </summary>
Friend Class MY_TQTF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a '...' SQL literal.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' One node per unit (in KIMJX order) that has questions, and under it one node per question,
    ''' shown as type and number (e.g. "选择题3") and keyed "tree_id" &amp; Str(TQ.ID).
    ''' </summary>
    Private Sub tree11()
        Dim i, j As Integer
        Dim TREE_NODES_DAYA As TreeNode
        TreeView1.Nodes.Clear()
        my_sql = "SELECT * FROM KIMJX where 年级='" & SqlText(Trim(CoBKIM.Text)) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(Trim(MY_ZHJA.Text)) & "'"
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)
        For i = 0 To adokm.Rows.Count - 1
            my_sql = "SELECT ID,题目类型,题目号码 FROM TQ where 年级='" & SqlText(Trim(CoBKIM.Text)) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(Trim(MY_ZHJA.Text)) & "' AND 单元='" & SqlText(Trim(adokm.Rows(i).Item("单元"))) & "' ORDER BY 题目类型,题目号码 ASC"
            adotq = READTABLE(my_sql, SQLDATACONNSTRING)
            If adotq.Rows.Count <> 0 Then
                TREE_NODES_DAYA = TreeView1.Nodes.Add(Trim(adokm.Rows(i).Item("单元")))
                For j = 0 To adotq.Rows.Count - 1
                    TREE_NODES_DAYA.Nodes.Add("tree_id" & Str(adotq.Rows(j).Item("ID")), Trim(adotq.Rows(j).Item("题目类型")) & adotq.Rows(j).Item("题目号码"))
                Next
            End If
            adotq.Dispose()
        Next
        adokm.Dispose()
        TreeView1.ExpandAll()
    End Sub

    Private Sub MY_TQTF_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim I As Integer
        my_sql = "SELECT * FROM NEJ WHERE 科目='" & SqlText(MY_KIM_CONS) & "'"
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)
        CoBKIM.Items.Clear()
        ComboBox1.Items.Clear()
        For I = 0 To adonej.Rows.Count - 1
            CoBKIM.Items.Add(Trim(adonej.Rows(I).Item("年级")))
            ComboBox1.Items.Add(Trim(adonej.Rows(I).Item("年级")))
        Next
        adonej.Dispose()
        ' Selecting the first grade fills the chapters (and units), which builds the tree.
        If CoBKIM.Items.Count <> 0 Then
            CoBKIM.SelectedIndex = 0
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub CoBKIM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CoBKIM.SelectedIndexChanged
        FillChapters(CoBKIM, MY_ZHJA)
        If MY_ZHJA.Items.Count = 0 Then tree11()
    End Sub

    Private Sub MY_ZHJA_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ZHJA.SelectedIndexChanged
        tree11()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        FillChapters(ComboBox1, ComboBox2)
        If ComboBox2.Items.Count = 0 Then ComboBox3.Items.Clear()
    End Sub

    ''' <summary>
    ''' The units of the target grade and chapter.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim I As Integer
        ComboBox3.Items.Clear()
        my_sql = "SELECT * FROM KIMJX where 年级='" & SqlText(Trim(ComboBox1.Text)) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(Trim(ComboBox2.Text)) & "'"
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)
        For I = 0 To adokm.Rows.Count - 1
            ComboBox3.Items.Add(Trim(adokm.Rows(I).Item("单元")))
        Next
        adokm.Dispose()
        If ComboBox3.Items.Count <> 0 Then ComboBox3.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fills a chapter list with the KM chapters of the grade in a grade list and selects the
    ''' first, which raises that list's SelectedIndexChanged.
    ''' </summary>
    Private Sub FillChapters(ByVal GradeBox As ComboBox, ByVal ChapterBox As ComboBox)
        Dim I As Integer
        ChapterBox.Items.Clear()
        my_sql = "SELECT * FROM KM where 年级='" & SqlText(Trim(GradeBox.Text)) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "'"
        adokm = READTABLE(my_sql, SQLDATACONNSTRING)
        For I = 0 To adokm.Rows.Count - 1
            ChapterBox.Items.Add(Trim(adokm.Rows(I).Item("章节")))
        Next
        adokm.Dispose()
        If ChapterBox.Items.Count <> 0 Then ChapterBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Ticking a unit ticks (or unticks) all its questions.
    ''' </summary>
    Private Sub TreeView1_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck
        ' Ticks set from code come back here with Action Unknown and are not cascaded again.
        If e.Action = TreeViewAction.Unknown Then Exit Sub
        Dim NodeX As TreeNode
        For Each NodeX In e.Node.Nodes
            NodeX.Checked = e.Node.Checked
        Next
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim NodeX, NodeY As TreeNode
        Dim TQ_ID As New List(Of Integer)
        Dim i, n As Integer
        For Each NodeX In TreeView1.Nodes
            For Each NodeY In NodeX.Nodes
                ' "tree_id 42" gives 42.
                If NodeY.Checked Then TQ_ID.Add(Val(Mid(NodeY.Name, 8)))
            Next
        Next
        If TQ_ID.Count = 0 Then
            MsgBox("没有选定习题")
            Exit Sub
        End If
        If Trim(ComboBox3.Text) = "" Then
            MsgBox("没有选定调换到的年级章节单元")
            Exit Sub
        End If
        n = 0
        For i = 0 To TQ_ID.Count - 1
            my_sql = "UPDATE TQ SET 年级='" & SqlText(Trim(ComboBox1.Text)) & "',章节='" & SqlText(Trim(ComboBox2.Text)) & "',单元='" & SqlText(Trim(ComboBox3.Text)) & "' WHERE ID=" & TQ_ID(i)
            If INSERTTABLE(my_sql, SQLDATACONNSTRING) = True Then n = n + 1
        Next
        MsgBox("成功调换" & n & "题")
        tree11()
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub
End Class
