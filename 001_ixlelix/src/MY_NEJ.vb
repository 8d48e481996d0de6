' Keeps the NEJ rows whose 科目 equals MY_KIM_CONS and shows each row's 年级 as a root tree node whose
' key is "tree_id" plus the row id. tree11 rebuilds the tree, then reselects the node named by
' ID_STR_loca and calls TreeView1_AfterSelect itself, so the text box, ID_STR and the buttons
' follow the selection. MY_ADD or MY_EDIT sets MY_addiw, and MY_SAVE then inserts or updates
' before redrawing. Module-level variables carry state between handlers: AfterSelect sets mynej,
' ID_STR and ID_STR_loca, which clear, delete and save later read.
Option Strict Off
Option Explicit On
Partial Friend Class MY_NEJ
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Rebuilds the tree from the database and restores the selection. Callers set ID_STR_loca
	''' beforehand to choose which node is selected after the redraw.
	''' </summary>
	Private Sub tree11()
		'树状目录DRAW
		TreeView1.Nodes.Clear()
		my_sql = "SELECT * FROM NEJ where 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
		adonej = READTABLE(my_sql, SQLDATACONNSTRING)
		Dim i As Integer
		For i = 0 To adonej.Rows.Count - 1
			Dim mynode As TreeNode
			' Str puts a leading space before a positive number, and Trim removes it, so id 7
			' gives the key "tree_id7". After the loop, this variable holds the last row's key.
			ID_STR_NAME = "tree_id" & Trim(Str(adonej.Rows(i).Item("id")))
			Dim temp_nodename As String = "tree_id" & Trim(Str(adonej.Rows(i).Item("id")))
			mynode = TreeView1.Nodes.Add(temp_nodename, Trim(adonej.Rows(i).Item("年级")))
		Next 
		adonej.Dispose()
		On Error Resume Next
		
		' A saved location takes priority. Without one, the last node added is selected.
		If Trim(ID_STR_loca) <> "" Then ID_STR_NAME = ID_STR_loca
		If ID_STR_NAME <> "" Then
			Dim tmpFNodes() As TreeNode
			
			tmpFNodes = TreeView1.Nodes.Find(ID_STR_NAME, True)
			Dim tmpNode As TreeNode = tmpFNodes.First
			On Error Resume Next
			
			' Every node is added at root level, so Parent is Nothing. On Error Resume Next lets
			' the selection and the AfterSelect call still run.
			tmpNode.Parent.Expand()
			tmpNode.Parent.Parent.Expand()
			TreeView1.SelectedNode = tmpNode
			Dim useretr As New TreeViewEventArgs(tmpNode, TreeViewAction.Unknown)
			' Setting SelectedNode may not raise AfterSelect when that node is already selected.
			' Calling the handler directly makes sure the editor is refreshed.
			TreeView1_AfterSelect(TreeView1, useretr)
		Else
			Text2.Text = ""
			MY_ADD.Enabled = True
			MY_CLEA.Enabled = False
		End If
		ID_STR_NAME = ""
	End Sub
	
	Private Sub MY_NEJ_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Clears the shared state before the first draw. An empty ID_STR_loca makes tree11 select
		' the last node.
		mynej = ""
		kim = ""
		kim_id = 1
		MY_BOOT = False
		ID_STR_loca = ""
		'树状目录DRAW
		tree11()
	End Sub
	
	Private Sub MY_ADD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_ADD.Click
		Text2.Enabled = True
		MY_addiw = True
		MY_SAVE.Enabled = True
		MY_EDIT.Enabled = False
		MY_ADD.Enabled = False
		MY_DELE.Enabled = False
		MY_CLEA.Enabled = True
		Text2.Text = ""
	End Sub
	
	''' <summary>
	''' Cancels an add or edit and reloads the currently selected 年级 from the database, bringing
	''' back its text and ID_STR.
	''' </summary>
	Private Sub MY_CLEA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_CLEA.Click
		MY_EDIT.Enabled = False
		MY_CLEA.Enabled = False
		MY_ADD.Enabled = True
		Text2.Enabled = False
		MY_SAVE.Enabled = False
		'CLEAR
		my_sql = "SELECT * FROM NEJ WHERE 年级='" & Replace(mynej, "'", "''") & "'AND 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
		On Error Resume Next
		adonej = READTABLE(my_sql, SQLDATACONNSTRING)
		If adonej.Rows.Count = 0 Then
			Text2.Text = ""
			MY_EDIT.Enabled = False
			MY_ADD.Enabled = True
			MY_DELE.Enabled = False
		Else
			Text2.Text = Trim(adonej.Rows(0).Item("年级"))
			ID_STR = adonej.Rows(0).Item("ID")
			MY_EDIT.Enabled = True
			MY_DELE.Enabled = True
		End If
		adonej.Dispose()
	End Sub
	
	Private Sub MY_DELE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_DELE.Click
		Dim loc_id As Object
		' Deletion is refused while KM still has rows with the same 年级 and 科目.
		my_sql = "SELECT * FROM KM WHERE 年级='" & Replace(mynej, "'", "''") & "'AND 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
		On Error Resume Next
		adokm = READTABLE(my_sql, SQLDATACONNSTRING)
		If adokm.Rows.Count <> 0 Then
			MsgBox("《" & Trim(mynej) & "  》的内容仍然存在,不能删除", MsgBoxStyle.Critical, "提示")
			adokm.Dispose()
			Exit Sub
		End If
		adokm.Dispose()
		my_sql = "SELECT * FROM NEJ WHERE 年级='" & Replace(mynej, "'", "''") & "'AND 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
		On Error Resume Next
		adonej = READTABLE(my_sql, SQLDATACONNSTRING)
		If MsgBox("是否删除" & mynej & "本记录", MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
			
			my_sql = "DELETE FROM NEJ WHERE 年级='" & Replace(mynej, "'", "''") & "'AND 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
			If DELETABLE(my_sql, SQLDATACONNSTRING) Then
				' The key of the previous node (or the next one for the first grade) must be read
				' before tree11 clears the tree, so that the redraw selects the neighbour of the deleted grade.
				Dim delNode As TreeNode = TreeView1.Nodes.Item(ID_STR_loca)
				If delNode.PrevNode IsNot Nothing Then loc_id = delNode.PrevNode.Name Else loc_id = delNode.NextNode.Name
				' The neighbour's key becomes the selection that tree11 restores.
				ID_STR_loca = Trim(loc_id)
				MsgBox("成功删除")
				
			Else
				
				MsgBox("不能删除")
			End If
		End If
		adonej.Dispose()
		' The tree is redrawn whether or not the delete was confirmed or succeeded.
		tree11()
		Text2.Text = ""
	End Sub
	
	Private Sub MY_EDIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_EDIT.Click
		
		Text2.Enabled = True
		MY_addiw = False
		MY_SAVE.Enabled = True
		MY_ADD.Enabled = False
		MY_EDIT.Enabled = False
		MY_DELE.Enabled = False
		MY_CLEA.Enabled = True
		
	End Sub
	
	Private Sub MY_SAVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MY_SAVE.Click
		Dim i As Integer
		
		If Trim(Text2.Text) = "" Then
			MsgBox("没有输入年级")
			Exit Sub
		End If
		my_sql = "SELECT * FROM NEJ WHERE 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
		adonej = READTABLE(my_sql, SQLDATACONNSTRING)
		For i = 0 To adonej.Rows.Count - 1
			' Blocks a save when the trimmed name matches any existing 年级 for this subject.
			If Trim(adonej.Rows(i).Item("年级")) = Trim(Text2.Text) Then
				MsgBox(Trim(Text2.Text) & "已经存在了")
				adonej.Dispose()
				Exit Sub
			End If
		Next 
		adonej.Dispose()
		Text2.Enabled = False
		
		If MY_addiw = True Then
			my_sql = "INSERT INTO NEJ (科目,年级)VALUES ('" & Replace(MY_KIM_CONS, "'", "''") & "','" & Replace(Trim(Text2.Text), "'", "''") & "')"
			If (INSERTTABLE(my_sql, SQLDATACONNSTRING)) Then
				' Reads the new row back to get its id, so the redraw selects the node just added.
				my_sql = "SELECT * FROM NEJ WHERE 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'AND 年级='" & Replace(Trim(Text2.Text), "'", "''") & "'"
				On Error Resume Next
				adokm = READTABLE(my_sql, SQLDATACONNSTRING)
				If adokm.Rows.Count <> 0 Then
					ID_STR_loca = "tree_id" & Trim(Str(adokm.Rows(0).Item("id")))
				End If
				adokm.Dispose()
				
				MsgBox("新增数据成功存入远程题库", , "成功存库")
			Else
				MsgBox("新增数据不能存入远程题库", , "错误")
			End If
			
		Else
			' ID_STR is the id saved by the last selection or clear, so the edit changes that row.
			my_sql = "UPDATE NEJ SET 年级='" & Replace(Trim(Text2.Text), "'", "''") & "'  WHERE ID=" & ID_STR & ""
			
			If INSERTTABLE(my_sql, SQLDATACONNSTRING) Then
				
				MsgBox("编辑数据成功更新远程题库", , "成功存库")
			Else
				
				MsgBox("编辑数据不能更新远程题库", , "错误")
			End If
		End If
		MY_SAVE.Enabled = False
		'树状目录DRAW
		tree11()
	End Sub
	
	Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
		Dim selectnode As TreeNode
		selectnode = e.Node
		
		' mynej is the name that the clear, delete and AfterSelect queries filter on.
		mynej = selectnode.Text
		my_sql = "SELECT * FROM NEJ WHERE 年级='" & Replace(mynej, "'", "''") & "'AND 科目='" & Replace(MY_KIM_CONS, "'", "''") & "'"
		On Error Resume Next
		adonej = READTABLE(my_sql, SQLDATACONNSTRING)
		If adonej.Rows.Count = 0 Then
			Text2.Text = ""
			MY_EDIT.Enabled = False
			MY_DELE.Enabled = False
		Else
			Text2.Text = Trim(adonej.Rows(0).Item("年级"))
			' Saves this node's key so that later redraws reselect it.
			ID_STR_loca = "tree_id" & Trim(Str(adonej.Rows(0).Item("id")))
			ID_STR = adonej.Rows(0).Item("ID")
			MY_EDIT.Enabled = True
			MY_DELE.Enabled = True
		End If
		MY_ADD.Enabled = True
		adonej.Dispose()
	End Sub

End Class
