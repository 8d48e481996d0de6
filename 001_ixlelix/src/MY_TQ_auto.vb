''' <summary>
''' Lets the user pick stored questions of one question type from a four-level tree and attach them
''' to a section of the exam paper identified by MY_DATA3_ID. Load fills the grade, question-type
''' and section combo boxes and then builds the tree through tree12, which is rebuilt whenever the
''' grade or type changes. Ticking nodes in TreeView1 cascades the ticks and writes the count of
''' ticked question leaves into Text4, and a click on a single question shows its details through
''' TreeView1_AfterSelect. Command1 then fills the chosen 大题描述 row, inserts one 试题库 row per ticked
''' question and updates that question's usage in TQ. The methods share state through module-level
''' values such as ID_STR_NAME, ID_STR_loca, my_zhja_ja and my_daya.
''' </summary>
Friend Class MY_TQ_auto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns an empty string for Nothing or DBNull, and otherwise doubles each single quote so
    ''' the value can sit inside a quoted SQL literal; for example O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Rebuilds TreeView1 with four levels: 年级 from NEJ, then 章节 from km, then 单元 from kimJX, then
    ''' one leaf per TQ question of the type in MY_LECH. A chapter or unit appears only when TQ
    ''' holds at least one question of that type under it.
    ''' </summary>
    Private Sub tree12()
        Dim i, j, k, p1, p2, p3, j2 As Integer
        Dim txt1 As String
        Dim tx13 As String
        Dim rd, rd2, rd3, rd4, rd5 As DataTable
        Dim node1, NODE2, NODE3 As TreeNode
        Dim KEY1 As String
        Dim KEY2 As String
        Dim KEY3 As String
        Dim KEY4 As String
        KEY2 = ""
        KEY1 = ""
        KEY3 = ""
        KEY4 = ""
        p1 = 0 : p2 = 0 : p3 = 0
        p1 = 0 : p2 = 0 : p3 = 0
        ProgressBar1.Value = 0
        TreeView1.Nodes.Clear()
        my_sql = "SELECT * FROM NEJ WHERE 科目='" & SqlText(MY_KIM_CONS) & "'"
        ' From here on, any statement that raises an error is skipped and execution goes on at the
        ' next line, so a failed read or a missing node does not stop the build.
        On Error Resume Next
        rd = READTABLE(my_sql, SQLDATACONNSTRING)

        If rd.Rows.Count <> 0 Then
            For j = 0 To rd.Rows.Count - 1
                txt1 = Trim(rd.Rows(j)("年级"))
                ' When a single grade is chosen rather than 全部年级, the combo text replaces the
                ' row's grade and j jumps to the last index, so the outer loop runs exactly once.
                If Trim(CoBKIM.Text) <> "全部年级" Then
                    txt1 = Trim(CoBKIM.Text)
                    j = rd.Rows.Count - 1
                End If
                ' With 3 grades the bar reads 33, 66, then 99 (Int(100/3) is 33), and it is only
                ' set to 100 after the loop ends.
                ProgressBar1.Value = Int(100 / rd.Rows.Count) * (j + 1)
                p1 = p1 + 1
                ' Str puts a leading space before a positive number, so the key is "tree1_ 1". The
                ' p counters are never reset during a build, which keeps every key unique across
                ' the whole tree.
                KEY1 = "tree1_" & Str(p1)
                node1 = TreeView1.Nodes.Add(KEY1, txt1)

                my_sql = "SELECT * FROM km where 年级='" & SqlText(txt1) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"
                rd2 = READTABLE(my_sql, SQLDATACONNSTRING)
                If rd2.Rows.Count <> 0 Then
                    For j2 = 0 To rd2.Rows.Count - 1
                        tx13 = Trim(rd2.Rows(j2)("章节"))

                        my_sql = "SELECT * FROM kimJX where 年级='" & SqlText(txt1) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(tx13) & "'"
                        rd3 = READTABLE(my_sql, SQLDATACONNSTRING)
                        my_sql = "SELECT * FROM TQ where 年级='" & SqlText(txt1) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(tx13) & "'AND 题目类型='" & SqlText(Trim(MY_LECH.Text)) & "'"
                        rd5 = READTABLE(my_sql, SQLDATACONNSTRING)

                        ' A chapter node is added only when the chapter has units in kimJX and TQ
                        ' holds questions of the current type for it. Otherwise execution jumps
                        ' past the add.
                        If rd3.Rows.Count = 0 Or rd5.Rows.Count = 0 Then GoTo sxh3
                        With node1

                            p2 = p2 + 1
                            KEY2 = "tree2_" & Str(p2)
                            ' node1 is reused here to hold the new chapter node, so the grade node
                            ' is located again through its key KEY1.
                            node1 = TreeView1.Nodes.Find(KEY1, True)(0).Nodes.Add(KEY2, tx13)
                        End With
sxh3:
                        rd5.Dispose()
                        ' Units are still read even when no chapter node was added in this pass.
                        If rd3.Rows.Count = 0 Then GoTo sxh2
                        For i = 0 To rd3.Rows.Count - 1
                            tx13 = Trim(rd3.Rows(i)("单元"))
                            my_sql = "SELECT * FROM TQ where 年级='" & SqlText(txt1) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(Trim(rd2.Rows(j2)("章节"))) & "' AND 单元='" & SqlText(tx13) & "' AND 题目类型='" & SqlText(Trim(MY_LECH.Text)) & "' ORDER BY 题目号码 ASC"
                            On Error Resume Next
                            rd4 = READTABLE(my_sql, SQLDATACONNSTRING)
                            If rd4.Rows.Count = 0 Then GoTo sxh
                            p3 = p3 + 1
                            KEY3 = "tree3_" & Str(p3)
                            ' The unit goes under whichever node carries KEY2, which is the
                            ' chapter node added most recently.
                            NODE2 = TreeView1.Nodes.Find(KEY2, True)(0).Nodes.Add(KEY3, tx13)

                            For k = 0 To rd4.Rows.Count - 1
                                ID_STR_NAME = "tree_id" & Str(rd4.Rows(k)("id"))
                                KEY4 = "tree_id" & Str(rd4.Rows(k)("id"))
                                ' The leaf text is the question type followed by its number, for
                                ' example "abc12". Command1_Click and TreeView1_AfterSelect strip
                                ' the type's length from the front to get the number back, so this
                                ' format must stay in step with them.
                                NODE3 = TreeView1.Nodes.Find(KEY3, True)(0).Nodes.Add(KEY4, Trim(rd4.Rows(k)("题目类型")) & rd4.Rows(k)("题目号码"))
                            Next

sxh:
                            rd4.Dispose()
                        Next
sxh2:

                        rd3.Dispose()
                    Next
                End If
                rd2.Dispose()
            Next
        End If
        rd.Dispose()
        ProgressBar1.Value = 100
        MY_LYSH.Text = ""
        MY_TAOW.Text = ""
        ' ID_STR_loca, set by TreeView1_AfterSelect, takes precedence over the id of the last leaf
        ' built. The detail fields are cleared only when neither value is set.
        If Trim(ID_STR_loca) <> "" Then ID_STR_NAME = ID_STR_loca
        If ID_STR_NAME <> "" Then
        Else
            MY_NATO.Text = ""
            MY_XYTO.Text = "" : MY_XATO.Text = ""
            MY_LYSH.Text = ""
            MY_TAOW.Text = ""
        End If
        ID_STR_NAME = ""
    End Sub


    Private Sub CoBKIM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CoBKIM.SelectedIndexChanged
        ' Both remembered ids are cleared so that tree12 ends by clearing the detail fields for
        ' the new grade.
        ID_STR_NAME = ""
        ID_STR_loca = ""
        tree12()

    End Sub

    '使用方法：加入新题
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Needs a non-zero count in Text4, a 大题描述 row for this paper whose 题目说明 matches Combo1,
        ' and that row still empty: blank type, zero count and zero score.
        ProgressBar1.Value = 0

        Dim i, j, k, l, h, i2, k2, myzhj As Integer
        Dim sql As String
        Dim ainser As Integer

        Dim node1, NODE2, NODE3, NODE4 As TreeNode

        Dim myzhj_ja As String
        myzhj = 1

        ainser = 0
        If Val(Trim(Text4.Text)) = 0 Then
            MsgBox("试卷没有选定考试知识点")
            Exit Sub
        End If

        sql = "SELECT * FROM 大题描述 WHERE 试卷ID=" & MY_DATA3_ID & " AND 题目说明='" & SqlText(Trim(Combo1.Text)) & "'"
        accesnej = READTABLE(sql, SQLDATACONNSTRING)
        If accesnej.Rows.Count <> 0 Then
            ' From here to the end of the sub, failing statements are skipped rather than stopping
            ' the handler.
            On Error Resume Next
            If Trim(accesnej.Rows(0)("题目类型")) = "" And accesnej.Rows(0)("题目数量") = 0 And accesnej.Rows(0)("大题分数") = 0 Then
                ' The section score is the per-question score times the count, so 5 questions at 2
                ' points each store 大题分数 = 10.
                my_sql = "UPDATE 大题描述 SET 题目类型='" & SqlText(Trim(Text3.Text)) & "', 题目数量= " & Val(Trim(Text4.Text)) & " ,大题分数=" & Val(Trim(Text5.Text)) * Val(Trim(Text4.Text)) & " WHERE 试卷ID=" & MY_DATA3_ID & " AND 题目说明='" & SqlText(Trim(Combo1.Text)) & "'"
                INSERTTABLE(my_sql, SQLDATACONNSTRING)
                ' The section row's ID is kept in ainser and written as 试题ID on every 试题库 row
                ' inserted below. A value of 0 means no matching section was found.
                ainser = accesnej.Rows(0)("ID")
                Label21.Text = Label21.Text & "  " & Trim(Combo1.Text) & "(" & Trim(Text3.Text) & ")"
            Else
                MsgBox(Trim(Combo1.Text) & "(" & accesnej.Rows(0)("题目类型") & ")" & "已经选题", MsgBoxStyle.OkOnly, "提示")
                accesnej.Dispose()
                Exit Sub
            End If
        End If
        accesnej.Dispose()
        If ainser = 0 Then
            MsgBox("错误!,没有原试卷")
            Exit Sub
        End If
        ' Sums 大题分数 over every section of the paper, including the one just updated, and shows the
        ' total in Text8.
        sql = "SELECT * FROM 大题描述 WHERE 试卷ID=" & MY_DATA3_ID
        accesnej = READTABLE(sql, SQLDATACONNSTRING)
        Text8.Text = 0
        For i2 = 0 To accesnej.Rows.Count - 1

            Text8.Text = Val(Text8.Text) + accesnej.Rows(i2)("大题分数")
        Next
        accesnej.Dispose()

        ' Walks the tree with FirstNode/NextNode. A question is taken only when its grade, chapter
        ' and unit nodes and the leaf itself are all ticked.
        For i = 0 To TreeView1.Nodes.Count - 1

            ProgressBar1.Value = Int(100 / TreeView1.Nodes.Count) * (i)
            node1 = TreeView1.Nodes.Item(i)
            myzhj_ja = Trim(node1.Text)
            If node1.Checked And node1.GetNodeCount(False) <> 0 Then
                NODE2 = node1.FirstNode
                For j = 0 To node1.GetNodeCount(False) - 1

                    my_zhja_ja = Trim(NODE2.Text)
                    If NODE2.Checked And NODE2.GetNodeCount(False) <> 0 Then

                        NODE3 = NODE2.FirstNode

                        For k = 0 To NODE2.GetNodeCount(False) - 1

                            my_daya = Trim(NODE3.Text)
                            If NODE3.Checked And NODE3.GetNodeCount(False) <> 0 Then

                                NODE4 = NODE3.FirstNode

                                For l = 0 To NODE3.GetNodeCount(False) - 1

                                    If NODE4.Checked And NODE4.GetNodeCount(False) = 0 Then
                                        k2 = Len(NODE4.Text)
                                        h = Len(Trim(MY_LECH.Text))
                                        ' Strips the type prefix from the leaf text: with the type
                                        ' "abc" and the text "abc12", h is 3, k2 is 5, and
                                        ' Mid(text, 4, 2) gives 12.
                                        ID_STR = Val(Mid(NODE4.Text, h + 1, k2 - h))
                                        my_sql = "SELECT * FROM TQ where 年级='" & SqlText(myzhj_ja) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(my_zhja_ja) & "' AND 单元='" & SqlText(my_daya) & "' AND 题目类型='" & SqlText(Trim(MY_LECH.Text)) & "' AND 题目号码= " & ID_STR
                                        adotq = READTABLE(my_sql, SQLDATACONNSTRING)
                                        If adotq.Rows.Count <> 0 Then

                                            ' One 试题库 row per ticked question, copying the grade,
                                            ' chapter, unit, type and quality fields from its TQ
                                            ' row, with 题库ID set to the TQ row's ID.
                                            sql = "INSERT INTO 试题库 ( 试卷ID,试题ID,科目,年级,章节,单元,题目类型,题目难度,题目信度,题目效度,题库ID )  VALUES  (" & MY_DATA3_ID & "," & ainser & ",'" & SqlText(MY_KIM_CONS) & "','" & SqlText(adotq.Rows(0)("年级")) & "','" & SqlText(adotq.Rows(0)("章节")) & "','" & SqlText(adotq.Rows(0)("单元")) & "','" & SqlText(adotq.Rows(0)("题目类型")) & "','" & SqlText(adotq.Rows(0)("题目难度")) & "'," & adotq.Rows(0)("题目信度") & "," & adotq.Rows(0)("题目效度") & "," & adotq.Rows(0)("ID") & ")"
                                            INSERTTABLE(sql, SQLDATACONNSTRING)
                                            ' Increments 用题次数 by one and sets 用题时间 to today's date
                                            ' for the same question.
                                            my_sql = "UPDATE TQ SET 用题次数=" & adotq.Rows(0)("用题次数") + 1 & ",用题时间='" & Today & "'  where 年级='" & SqlText(myzhj_ja) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(my_zhja_ja) & "' AND 单元='" & SqlText(my_daya) & "' AND 题目类型='" & SqlText(Trim(MY_LECH.Text)) & "' AND 题目号码= " & ID_STR
                                            INSERTTABLE(my_sql, SQLDATACONNSTRING)

                                        End If
                                        adotq.Dispose()
                                    End If
                                    NODE4 = NODE4.NextNode
                                Next
                            End If
                            NODE3 = NODE3.NextNode
                        Next
                    End If
                    NODE2 = NODE2.NextNode
                Next
            End If

        Next
        ProgressBar1.Value = 100
        ' The button stays disabled until Text4 or Text5 changes, so the same selection cannot be
        ' added twice without editing.
        Command1.Enabled = False

    End Sub

    '关闭
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click

        ' Hides the form, then closes it.
        Me.Hide()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the grade, question-type and section combo boxes, loads the paper's header fields, and
    ''' then builds the tree.
    ''' </summary>
    Private Sub MY_TQ_auto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Dim sz1 As Boolean
        Dim sz2 As Boolean
        sz1 = True
        sz2 = True

        my_sql = "SELECT * FROM NEJ WHERE 科目='" & SqlText(MY_KIM_CONS) & "'"
        adonej = READTABLE(my_sql, SQLDATACONNSTRING)
        CoBKIM.Text = mynej
        For i = 0 To adonej.Rows.Count - 1
            CoBKIM.Items.Add(Trim(adonej.Rows(i)("年级")))
        Next
        adonej.Dispose()
        ' 全部年级 is added as an extra choice, which tree12 treats as "show every grade".
        CoBKIM.Items.Add("全部年级")
        my_sql = "SELECT * FROM TS WHERE 科目='" & SqlText(MY_KIM_CONS) & "'"
        adots = READTABLE(my_sql, SQLDATACONNSTRING)
        If adots.Rows.Count <> 0 Then
            ' The first question type from TS becomes the current type and is copied into Text3,
            ' which Command1 writes as the section's 题目类型.
            MY_LECH.Text = Trim(adots.Rows(0)("题型"))
            Text3.Text = Trim(MY_LECH.Text)
            For i = 0 To adots.Rows.Count - 1
                MY_LECH.Items.Add(Trim(adots.Rows(i)("题型")))
            Next
        End If
        adots.Dispose()

        my_sql = "SELECT * FROM 试卷 WHERE ID=" & MY_DATA3_ID
        acceskm = READTABLE(my_sql, SQLDATACONNSTRING)
        If acceskm.Rows.Count <> 0 Then
            Text1.Text = acceskm.Rows(0)("试卷名称")
            Text2.Text = acceskm.Rows(0)("考试类型")
            Text6.Text = acceskm.Rows(0)("试卷难度")
            Text7.Text = acceskm.Rows(0)("试卷总分")
        End If
        acceskm.Dispose()
        my_sql = "SELECT * FROM 大题描述 WHERE 试卷ID=" & MY_DATA3_ID & " ORDER BY ID ASC"
        accesnej = READTABLE(my_sql, SQLDATACONNSTRING)
        For i = 0 To accesnej.Rows.Count - 1
            ' Sections are listed in ID order, and the first one is preselected in Combo1.
            If i = 0 Then Combo1.Text = accesnej.Rows(i)("题目说明")
            Combo1.Items.Add(accesnej.Rows(i)("题目说明"))
        Next
        accesnej.Dispose()

        ' Builds the initial tree through the same path as a change of grade.
        CoBKIM_SelectedIndexChanged(CoBKIM, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Command1 is enabled only while both the question count and the per-question score are
    ''' non-zero.
    ''' </summary>
    Private Sub Text4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text4.TextChanged

        If Val(Trim(Text4.Text)) <> 0 And Val(Trim(Text5.Text)) <> 0 Then
            Command1.Enabled = True
        Else
            Command1.Enabled = False
        End If

    End Sub

    Private Sub Text5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text5.TextChanged
        If Val(Trim(Text4.Text)) <> 0 And Val(Trim(Text5.Text)) <> 0 Then
            Command1.Enabled = True
        Else
            Command1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Changing the question type rebuilds the tree. Resetting Text4 and Text5 to 0 clears the
    ''' previous selection's count and score, and their TextChanged handlers keep the button
    ''' disabled.
    ''' </summary>
    Private Sub MY_LECH_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MY_LECH.SelectedIndexChanged
        tree12()
        Text3.Text = Trim(MY_LECH.Text)
        ProgressBar1.Value = 0
        Text4.Text = 0
        Text5.Text = 0
        Command1.Enabled = False
    End Sub

    Private Sub TreeView1_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck

        ' Changes made by code, including the cascading ticks set below, arrive with Action
        ' Unknown and are ignored, so only user ticks run this logic and it does not call itself
        ' again.
        If e.Action = TreeViewAction.Unknown Then Exit Sub
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim s As Integer
        Dim tn As TreeNode = e.Node

        Dim node1, node2, node3, node4, node5 As TreeNode
        node1 = Nothing : node2 = Nothing : node3 = Nothing
        node4 = Nothing : node5 = Nothing

        On Error Resume Next
        ' Ticking a question leaf also shows its details by calling TreeView1_AfterSelect
        ' directly.
        If tn.Checked = True And tn.GetNodeCount(False) = 0 Then
            ID_STR_NAME = tn.StateImageKey
            TreeView1_AfterSelect(TreeView1, New TreeViewEventArgs(tn, TreeViewAction.Unknown))
        End If

        ' Ticking a node ticks its ancestors up to four levels. At the root, Parent is Nothing and
        ' the resulting errors are skipped.
        If tn.Checked = True Then
            tn.Parent.Checked = True
            tn.Parent.Parent.Checked = True
            tn.Parent.Parent.Parent.Checked = True
            tn.Parent.Parent.Parent.Parent.Checked = True
        End If

        ' Ticking a node ticks all its descendants up to four levels below it.
        If tn.Checked = True And tn.GetNodeCount(False) <> 0 Then
            node1 = tn.FirstNode

            For i = 1 To tn.GetNodeCount(False)
                node1.Checked = True

                If node1.GetNodeCount(False) <> 0 Then
                    node2 = node1.FirstNode
                    For j = 1 To node1.GetNodeCount(False)
                        node2.Checked = True

                        If node2.GetNodeCount(False) <> 0 Then
                            node3 = node2.FirstNode
                            For k = 1 To node2.GetNodeCount(False)
                                node3.Checked = True
                                If node3.GetNodeCount(False) <> 0 Then
                                    node4 = node3.FirstNode
                                    For l = 1 To node3.GetNodeCount(False)
                                        node4.Checked = True
                                        node4 = node4.NextNode
                                    Next
                                End If
                                node3 = node3.NextNode
                            Next
                        End If
                        node2 = node2.NextNode
                    Next
                End If
                node1 = node1.NextNode

            Next
        End If

        ' Unticking clears the descendants only, so the ancestors stay ticked.
        If tn.Checked = False And tn.GetNodeCount(False) <> 0 Then
            node1 = tn.FirstNode

            For i = 1 To tn.GetNodeCount(False)
                node1.Checked = False

                If node1.GetNodeCount(False) <> 0 Then
                    node2 = node1.FirstNode
                    For j = 1 To node1.GetNodeCount(False)
                        node2.Checked = False

                        If node2.GetNodeCount(False) <> 0 Then
                            node3 = node2.FirstNode
                            For k = 1 To node2.GetNodeCount(False)
                                node3.Checked = False
                                If node3.GetNodeCount(False) <> 0 Then
                                    node4 = node3.FirstNode
                                    For l = 1 To node3.GetNodeCount(False)
                                        node4.Checked = False
                                        node4 = node4.NextNode
                                    Next
                                End If
                                node3 = node3.NextNode
                            Next
                        End If
                        node2 = node2.NextNode
                    Next
                End If
                node1 = node1.NextNode

            Next
        End If

        ' Counts ticked leaves at the fourth level under ticked grade nodes. The chapter and unit
        ' ticks are not checked here, and the total goes to Text4, which enables or disables
        ' Command1.
        s = 0
        For i = 0 To TreeView1.Nodes.Count - 1

            On Error Resume Next
            If TreeView1.Nodes(i).Checked = True Then

                If TreeView1.Nodes(i).GetNodeCount(False) <> 0 Then
                    node2 = TreeView1.Nodes(i).FirstNode
                    For j = 1 To TreeView1.Nodes(i).GetNodeCount(False)

                        If node2.GetNodeCount(False) <> 0 Then
                            node3 = node2.FirstNode
                            For k = 1 To node2.GetNodeCount(False)
                                If node3.GetNodeCount(False) <> 0 Then

                                    node4 = node3.FirstNode
                                    For l = 1 To node3.GetNodeCount(False)
                                        If node4.Checked = True And node4.GetNodeCount(False) = 0 Then s = s + 1
                                        node4 = node4.NextNode
                                    Next
                                End If
                                node3 = node3.NextNode
                            Next
                        End If

                        node2 = node2.NextNode
                    Next
                End If
            End If
        Next

        Text4.Text = Trim(Str(s))

    End Sub

    ''' <summary>
    ''' Rebuilds the grade, chapter and unit names from the node's ancestors, reads the matching TQ
    ''' row, and shows its fields in the detail controls.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim l2 As Integer
        Dim l As Integer
        Dim txt1 As String
        Dim Node As TreeNode = e.Node

        txt1 = ""
        my_zhja_ja = ""
        my_daya = ""
        l2 = Len(Node.Text)
        l = Len(Trim(MY_LECH.Text))
        On Error Resume Next
        ' For nodes above the question level some ancestors are Nothing, so those assignments fail
        ' and their names stay as empty strings.
        my_daya = Trim(Node.Parent.Text)
        my_zhja_ja = Trim(Node.Parent.Parent.Text)
        txt1 = Trim(Node.Parent.Parent.Parent.Text)
        ID_STR = Val(Mid(Node.Text, l + 1, l2 - l))
        my_sql = "SELECT * FROM TQ where 年级='" & SqlText(txt1) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(my_zhja_ja) & "' AND 单元='" & SqlText(my_daya) & "' AND 题目类型='" & SqlText(Trim(MY_LECH.Text)) & "' AND 题目号码= " & ID_STR
        adotq = READTABLE(my_sql, SQLDATACONNSTRING)

        If adotq.Rows.Count <> 0 Then
            ' Remembers this question's key so that tree12 keeps the details in place after a
            ' rebuild.
            ID_STR_loca = "tree_id" & Str(adotq.Rows(0)("id"))
            MY_ZHJA.Text = Trim(adotq.Rows(0)("章节"))
            MY_TAYN.Text = Trim(adotq.Rows(0)("单元"))
            MY_NATO.Text = Trim(adotq.Rows(0)("题目难度"))
            MY_XYTO.Text = Str(adotq.Rows(0)("题目信度"))
            MY_XATO.Text = Str(adotq.Rows(0)("题目效度"))
            ' The question body and the answer are stored in encoded form and pass through Decrypt
            ' before being shown as RTF.
            MY_LYSH.Rtf = Decrypt(adotq.Rows(0)("题目内容"), "KEY_HERE")
            MY_TAOW.Rtf = Decrypt(adotq.Rows(0)("题目答案"), "KEY_HERE")
            ' These fields are cleared first, so if assigning a DBNull value fails below, they
            ' show nothing instead of the previous question's values.
            Text9.Text = ""
            Text11.Text = ""
            Text10.Text = ""

            Text9.Text = adotq.Rows(0)("用题时间")
            Text10.Text = Str(adotq.Rows(0)("用题次数"))
            Text11.Text = adotq.Rows(0)("输入时间")

        Else
            ID_STR_loca = ""
            MY_NATO.Text = ""
            MY_XYTO.Text = "" : MY_XATO.Text = ""
            MY_LYSH.Text = ""
            MY_TAOW.Text = ""
            Text9.Text = ""
            Text10.Text = ""
        End If
        adotq.Dispose()
    End Sub

End Class
