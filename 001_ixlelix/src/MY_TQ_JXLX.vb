' Lets the user pick a grade and a chapter for the subject in MY_KIM_CONS. It builds a tree of
' question types, units and numbered questions from TQ, and ticks the questions already linked to
' lesson MYLOCAJXTQID in JX_TQ. On load the grade list is filled, and the grade handler then fills
' the chapter list and calls ALLLOCAtree; changing the chapter rebuilds the tree too. Selecting a
' question shows its difficulty figures and its decrypted question and answer RTF. Ticking or
' unticking nodes cascades the check state, rewrites the lesson's links for the chapter, and keeps
' the selected count in LOCA_TQ_INTEGER and Label1. Module-level state such as my_sql, ID_STR_loca
' and MY_word carries values between these handlers.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Friend Class MY_TQ_JXLX
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'该调用是 Windows 窗体设计器所必需的。
		InitializeComponent()
	End Sub

	''' <summary>
	''' Doubles each single quote so a value can sit inside the quoted string literals of the SQL
	''' built here; for example O'Neil becomes O''Neil.
	''' </summary>
	Private Function SqlText(ByVal value As String) As String
		Return Replace(value, "'", "''")
	End Function
	
	''' <summary>
	''' Refills the chapter list from KM for the chosen grade and subject, then rebuilds the tree.
	''' The question selection held in ID_STR_NAME and ID_STR_loca is cleared first so it does not
	''' survive a grade change.
	''' </summary>
	Private Sub CoBKIM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CoBKIM.SelectedIndexChanged
		MY_ZHJA.Items.Clear()
		ID_STR_NAME = ""
		ID_STR_loca = ""
		Dim i As Integer
		my_sql = "SELECT * FROM KM where 年级='" & SqlText(VB.Trim(CoBKIM.Text)) & "'AND 科目='" & SqlText(MY_KIM_CONS) & "'"
		' From here on any runtime error is skipped and the next statement runs, so a failed or
		' empty query still reaches ALLLOCAtree.
		On Error Resume Next
		adokm = READTABLE(my_sql, SQLDATACONNSTRING)
		If adokm.Rows.Count <> 0 Then
			' The first chapter goes into the text box because ALLLOCAtree reads MY_ZHJA.Text, not
			' the selected item.
			MY_ZHJA.Text = VB.Trim(adokm.Rows(0)("章节"))
		End If
		For i = 0 To adokm.Rows.Count - 1
			MY_ZHJA.Items.Add(VB.Trim(adokm.Rows(i)("章节")))
		Next i
		adokm.Dispose()
		ALLLOCAtree()
	End Sub
	
	''' <summary>
	''' Fills the grade list from NEJ for the subject and puts the first grade in the text box.
	''' </summary>
	Private Sub MY_TQ_JXLX_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		my_sql = "SELECT * FROM NEJ WHERE 科目='" & SqlText(MY_KIM_CONS) & "'"
		adonej = READTABLE(my_sql, SQLDATACONNSTRING)
		If adonej.Rows.Count <> 0 Then
			CoBKIM.Text = VB.Trim(adonej.Rows(0)("年级"))
		End If
		Dim i As Integer
		For i = 0 To adonej.Rows.Count - 1
			CoBKIM.Items.Add(VB.Trim(adonej.Rows(i)("年级")))
		Next i
		adonej.Dispose()
		my_sql = "SELECT * FROM TS WHERE 科目='" & SqlText(MY_KIM_CONS) & "'"
		adonej = READTABLE(my_sql, SQLDATACONNSTRING)
		If adonej.Rows.Count <> 0 Then
			
		End If
		Dim j As Integer
		For j = 0 To adonej.Rows.Count - 1
			
		Next j
		adonej.Dispose()
		' Called directly so the chapter list and tree are built for the grade just placed in
		' CoBKIM.Text.
		CoBKIM_SelectedIndexChanged(CoBKIM, New System.EventArgs())
		
	End Sub
	
	
	''' <summary>
	''' One handler serves three tool buttons, told apart by Name. The first prints the selection of
	''' the question viewer when MY_word is True and the answer viewer otherwise. The second opens
	''' MY_TQ_LIST121. The third toggles the answer viewer, using its own caption as the on/off
	''' state.
	''' </summary>
	Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SELFONT3.Click, MY_SELFONT2.Click, MY_SELFONT1.Click
		Dim eventButton As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
		Select Case eventButton.Name
			Case "MY_SELFONT1"
				If MY_word = True Then
					MY_LYSH.SelPrint()
				Else
					
					MY_TAOW.SelPrint()
				End If
			Case "MY_SELFONT2"
				MY_TQ_LIST121.Show()
			Case "MY_SELFONT3"
				If eventButton.Text = "显示答案区" Then
					MY_TAOW.Visible = True
					eventButton.Text = "关闭答案区"
				Else
					MY_TAOW.Visible = False
					eventButton.Text = "显示答案区"
				End If
		End Select
	End Sub
	
	Private Sub TreeView1_AfterCheck(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck
		Dim eventNode As System.Windows.Forms.TreeNode = eventArgs.Node
		' Checks set from code, in this handler and in ALLLOCAtree, raise AfterCheck with Action
		' Unknown. Returning here stops the cascade below from running again for every node it
		' changes.
		If eventArgs.Action = System.Windows.Forms.TreeViewAction.Unknown Then
			Exit Sub
		End If
		Dim i, j, k, l, m, n As Integer
		Dim node1, node2, node3, node4, node5 As System.Windows.Forms.TreeNode
		node1 = Nothing
		node2 = Nothing
		node3 = Nothing
		node4 = Nothing
		node5 = Nothing
		On Error Resume Next
		' A ticked leaf is a question: its StateImageKey goes into ID_STR_NAME, and AfterSelect is
		' called to show that question.
		If eventNode.Checked And eventNode.GetNodeCount(CType(False, Boolean)) = 0 Then
			ID_STR_NAME = eventNode.StateImageKey
			TreeView1_AfterSelect(TreeView1, New System.Windows.Forms.TreeViewEventArgs(eventNode, System.Windows.Forms.TreeViewAction.Unknown))
		End If
		' Ticking climbs up to four ancestors. On a shallower node the missing Parent raises
		' errors that are skipped, so each ancestor that exists ends up checked.
		If eventNode.Checked = True Then
			eventNode.Parent.Checked = True
			eventNode.Parent.Parent.Checked = True
			eventNode.Parent.Parent.Parent.Checked = True
			eventNode.Parent.Parent.Parent.Parent.Checked = True
		End If
		' Walks up to four levels of descendants through FirstNode and NextNode, ticking each one.
		' The loop counts come from GetNodeCount(False), which counts only direct children.
		If eventNode.Checked And eventNode.GetNodeCount(CType(False, Boolean)) <> 0 Then
			node1 = eventNode.FirstNode
			For i = 1 To eventNode.GetNodeCount(CType(False, Boolean))
				node1.Checked = True
				If node1.GetNodeCount(CType(False, Boolean)) <> 0 Then
					node2 = node1.FirstNode
					For j = 1 To node1.GetNodeCount(CType(False, Boolean))
						node2.Checked = True
						If node2.GetNodeCount(CType(False, Boolean)) <> 0 Then
							node3 = node2.FirstNode
							For k = 1 To node2.GetNodeCount(CType(False, Boolean))
								node3.Checked = True
								If node3.GetNodeCount(CType(False, Boolean)) <> 0 Then
									node4 = node3.FirstNode
									For l = 1 To node3.GetNodeCount(CType(False, Boolean))
										node4.Checked = True
										node4 = node4.NextNode
									Next l
								End If
								node3 = node3.NextNode
							Next k
						End If
						node2 = node2.NextNode
					Next j
				End If
				node1 = node1.NextNode
			Next i
		End If
		' Unticking clears the same four levels of descendants; ancestors keep their state.
		If eventNode.Checked = False And eventNode.GetNodeCount(CType(False, Boolean)) <> 0 Then
			node1 = eventNode.FirstNode
			For i = 1 To eventNode.GetNodeCount(CType(False, Boolean))
				node1.Checked = False
				If node1.GetNodeCount(CType(False, Boolean)) <> 0 Then
					node2 = node1.FirstNode
					For j = 1 To node1.GetNodeCount(CType(False, Boolean))
						node2.Checked = False
						If node2.GetNodeCount(CType(False, Boolean)) <> 0 Then
							node3 = node2.FirstNode
							For k = 1 To node2.GetNodeCount(CType(False, Boolean))
								node3.Checked = False
								If node3.GetNodeCount(CType(False, Boolean)) <> 0 Then
									node4 = node3.FirstNode
									For l = 1 To node3.GetNodeCount(CType(False, Boolean))
										node4.Checked = False
										node4 = node4.NextNode
									Next l
								End If
								node3 = node3.NextNode
							Next k
						End If
						node2 = node2.NextNode
					Next j
				End If
				node1 = node1.NextNode
			Next i
		End If
		' Counts only checked third-level leaves (type, then unit, then question) under checked
		' top-level nodes. For example, two units with 3 and 2 checked questions give 5. The ticks
		' are the questions of the lesson MYLOCAJXTQID: its JX_TQ links to this chapter's questions
		' are written again, one per leaf counted.
		DELETABLE("DELETE FROM JX_TQ where JXID=" & MYLOCAJXTQID & " AND TQID IN (SELECT ID FROM TQ where 年级='" & SqlText(VB.Trim(CoBKIM.Text)) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(VB.Trim(MY_ZHJA.Text)) & "')", SQLDATACONNSTRING)
		m = 0
		For i = 0 To TreeView1.Nodes.Count - 1
			On Error Resume Next
			If TreeView1.Nodes.Item(i).Checked Then
				If TreeView1.Nodes.Item(i).GetNodeCount(CType(False, Boolean)) <> 0 Then
					node2 = TreeView1.Nodes.Item(i).FirstNode
					For j = 1 To TreeView1.Nodes.Item(i).GetNodeCount(CType(False, Boolean))
						If node2.GetNodeCount(CType(False, Boolean)) <> 0 Then
							node3 = node2.FirstNode
							For k = 1 To node2.GetNodeCount(CType(False, Boolean))
								If node3.Checked And node3.GetNodeCount(CType(False, Boolean)) = 0 Then
									m = m + 1
									' The question id is parsed from the node key. For example,
									' "tree_id 42" (Str puts a space before positive numbers)
									' loses its first seven characters to become " 42", and Val
									' reads 42.
									INSERTTABLE("INSERT INTO JX_TQ (JXID,TQID) VALUES (" & MYLOCAJXTQID & "," & Val(Mid(node3.Name, 8)) & ")", SQLDATACONNSTRING)
								End If
								node3 = node3.NextNode
							Next k
						End If
						node2 = node2.NextNode
					Next j
				End If
			End If
		Next i
		' The count is kept in LOCA_TQ_INTEGER as well as shown in the label.
		LOCA_TQ_INTEGER = m
		Label1.Text = "配套习题检索： 已选(" & Trim(Str(m)) & ")题"
	End Sub
	
	''' <summary>
	''' Expects a question leaf three levels deep: node1 is the question, node2 its unit and node3
	''' its type. On a type or unit node the missing parents raise errors that are skipped, so the
	''' unit and type strings are not filled from the tree.
	''' </summary>
	Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
		If e.Node.GetNodeCount(CType(False, Boolean)) <> 0 Then
			e.Node.Expand()
		End If
		On Error Resume Next
		Dim l_str_zhja, l_str_nj As String
		Dim node1, node2, node3 As System.Windows.Forms.TreeNode
		node1 = e.Node
		node2 = e.Node.Parent
		node3 = node2.Parent
		Dim l_str_tmlx As String
		l_str_tmlx = ""
		Dim l_int_tmhm As Integer
		' The node text holds 题目号码 as set by ALLLOCAtree, so Val turns "12" into 12.
		l_int_tmhm = CInt(Val(node1.Text))
		l_str_nj = VB.Trim(CoBKIM.Text)
		my_zhja_ja = VB.Trim(MY_ZHJA.Text)
		l_str_zhja = VB.Trim(node2.Text)
		l_str_tmlx = VB.Trim(node3.Text)
		' Ticking a leaf also ticks its unit and type without going through AfterCheck's cascade.
		If e.Node.GetNodeCount(CType(False, Boolean)) = 0 Then
			If node1.Checked = True Then
				node2.Checked = True
				node3.Checked = True
			End If
		End If
		ProgressBar1.Value = 10
		On Error Resume Next
		' Grade, subject, chapter, unit, type and number together pick the question; only the
		' first matching row is used.
		my_sql = "SELECT * FROM TQ where 年级='" & SqlText(l_str_nj) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(my_zhja_ja) & "' AND 单元='" & SqlText(l_str_zhja) & "' AND 题目类型='" & SqlText(l_str_tmlx) & "'AND 题目号码=" & l_int_tmhm
		adotq = READTABLE(my_sql, SQLDATACONNSTRING)
		If adotq.Rows.Count <> 0 Then
			' Built the same way as the tree's leaf keys, "tree_id" & Str(id).
			ID_STR_loca = "tree_id" & Str(adotq.Rows(0)("id"))
			MY_TAYN.Text = VB.Trim(adotq.Rows(0)("单元"))
			ProgressBar1.Value = 50
			MY_NATO.Text = adotq.Rows(0)("题目难度").ToString
			MY_XYTO.Text = adotq.Rows(0)("题目信度").ToString
			MY_XATO.Text = adotq.Rows(0)("题目效度").ToString
			' Question and answer are stored as bytes; each is passed through Decrypt with a fixed
			' key and the result is loaded as RTF.
			MY_LYSH.Rtf = Decrypt(CType(adotq.Rows(0)("题目内容"), Byte()), "KEY_HERE")
			MY_TAOW.Rtf = Decrypt(CType(adotq.Rows(0)("题目答案"), Byte()), "KEY_HERE")
			ProgressBar1.Value = 100
			
		Else
			' With no match, every field and both viewers are cleared so no earlier question stays
			' on screen.
			ID_STR_loca = ""
			MY_NATO.Text = ""
			MY_XYTO.Text = ""
			MY_XATO.Text = ""
			MY_LYSH.Rtf = ""
			MY_TAOW.Rtf = ""
			MY_LYSH.Text = ""
			MY_TAOW.Text = ""
			ProgressBar1.Value = 100
		End If
		adotq.Dispose()
		MY_Boolean_NAME_LIST = "MY_TQ_001"
		
		
	End Sub
	''' <summary>
	''' Rebuilds the tree in three levels. For each type in TS that has questions in this chapter,
	''' it adds a top node "tree2_" &amp; n. Under it goes a unit node for each KIMJX unit with
	''' questions of that type, and under that a leaf per question keyed "tree_id" &amp; id, showing
	''' its number. Type and unit nodes start checked and are unchecked when no question below them
	''' is linked in JX_TQ. kmy_zhja tracks this per unit and fmy_zhja per type, and l_int_int
	''' counts the linked questions.
	''' </summary>
	Private Sub ALLLOCAtree()
		Dim i, j, K, omy_zhja, nmy_zhja, kmy_zhja, fmy_zhja As Integer
		Dim l_str_nj, l_str_tq As String
		Dim l_int_int As Integer
		Dim a_rest1, a_rest2, a_rest3, a_rest4 As New DataTable
		l_int_int = 0
		ProgressBar1.Value = 0
		TreeView1.Nodes.Clear()
		Dim str_tree1 As String
		Dim tree_ID1, tree_ID2, tree_id3 As String
		Dim node1, node2, node3 As System.Windows.Forms.TreeNode
		str_tree1 = ""
		tree_ID1 = ""
		tree_ID2 = ""
		omy_zhja = 0
		nmy_zhja = 0
		kmy_zhja = 0
		fmy_zhja = 0
		i = 0
		j = 0
		l_str_nj = VB.Trim(CoBKIM.Text)
		my_zhja_ja = VB.Trim(MY_ZHJA.Text)
		my_sql = "SELECT * FROM TS WHERE 科目='" & SqlText(MY_KIM_CONS) & "'"
		a_rest3 = READTABLE(my_sql, SQLDATACONNSTRING)
		ProgressBar1.Value = 20
		For i = 0 To a_rest3.Rows.Count - 1
			l_str_tq = VB.Trim(a_rest3.Rows(i)("题型"))
			my_sql = "SELECT 题目类型,科目,章节 FROM TQ where 年级='" & SqlText(l_str_nj) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(my_zhja_ja) & "' AND 题目类型='" & SqlText(l_str_tq) & "'"
			a_rest4 = READTABLE(my_sql, SQLDATACONNSTRING)
			If a_rest4.Rows.Count <> 0 Then
				omy_zhja = omy_zhja + 1
				' omy_zhja and nmy_zhja run over the whole build, so each key is unique, and
				' Find(key, True)(0) returns the node just added.
				str_tree1 = "tree2_" & Str(omy_zhja)
				node2 = TreeView1.Nodes.Add(str_tree1, l_str_tq)
				node2.Checked = True
				a_rest4.Dispose()
				my_sql = "SELECT * FROM KIMJX where 年级='" & SqlText(l_str_nj) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(my_zhja_ja) & "'"
				a_REST1 = READTABLE(my_sql, SQLDATACONNSTRING)
				For j = 0 To a_REST1.Rows.Count - 1
					my_daya = VB.Trim(a_REST1.Rows(j)("单元"))
					my_sql = "SELECT 年级,题目类型,科目,章节,单元,题目类型,题目号码,ID  FROM TQ where 年级='" & SqlText(l_str_nj) & "' AND 科目='" & SqlText(MY_KIM_CONS) & "' AND 章节='" & SqlText(my_zhja_ja) & "' AND 单元='" & SqlText(my_daya) & "' AND 题目类型='" & SqlText(l_str_tq) & "' ORDER BY 题目号码 ASC"
					a_rest2 = READTABLE(my_sql, SQLDATACONNSTRING)
					If a_rest2.Rows.Count <> 0 Then
						nmy_zhja = nmy_zhja + 1
						tree_ID2 = "tree3_" & Str(nmy_zhja)
						node3 = TreeView1.Nodes.Find(str_tree1, True)(0).Nodes.Add(tree_ID2, my_daya)
						node3.Checked = True
						For K = 0 To a_rest2.Rows.Count - 1
							ID_STR_NAME = "tree_id" & Str(a_rest2.Rows(K)("id"))
							tree_id3 = "tree_id" & Str(a_rest2.Rows(K)("id"))
							node1 = TreeView1.Nodes.Find(tree_ID2, True)(0).Nodes.Add(tree_id3, a_rest2.Rows(K)("题目号码"))
							
							' One query per question checks whether it is linked to the lesson; a
							' hit ticks the leaf and marks its unit and type as used.
							my_sql = "SELECT * FROM JX_TQ where TQID=" & a_rest2.Rows(K)("id") & " and JXID=" & MYLOCAJXTQID
							adotq = READTABLE(my_sql, SQLDATACONNSTRING)
							If adotq.Rows.Count <> 0 Then
								node1.Checked = True
								kmy_zhja = 1
								fmy_zhja = 1
								l_int_int = l_int_int + 1
							End If
							adotq.Dispose()
						Next K
						a_rest2.Dispose()
						If kmy_zhja = 0 Then
							TreeView1.Nodes.Find(tree_ID2, True)(0).Checked = False
						End If
						kmy_zhja = 0
					End If
				Next j
				a_REST1.Dispose()
				If fmy_zhja = 0 Then
					TreeView1.Nodes.Find(str_tree1, True)(0).Checked = False
				End If
				fmy_zhja = 0
			End If
			' Progress is the share of types already done; for example, type index 1 of 4 gives
			' 25. The bar is set to 100 after the loop.
			ProgressBar1.Value = (i / a_rest3.Rows.Count) * 100
		Next i
		a_rest3.Dispose()
		ProgressBar1.Value = 100
		Label1.Text = "配套习题检索： 已选(" & Trim(Str(l_int_int)) & ")题"
		LOCA_TQ_INTEGER = l_int_int
	End Sub
	
	''' <summary>
	''' Changing the chapter rebuilds the tree for the same grade.
	''' </summary>
	Private Sub MY_ZHJA_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ZHJA.SelectedIndexChanged
		ALLLOCAtree()
	End Sub
	
	''' <summary>
	''' MY_word = True makes the first print button print the question viewer.
	''' </summary>
	Private Sub MY_LYSH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		MY_word = True
	End Sub
	
	''' <summary>
	''' MY_word = False makes the first print button print the answer viewer.
	''' </summary>
	Private Sub MY_TAOW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		MY_word = False
	End Sub
End Class
