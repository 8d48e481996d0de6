''' <summary>
''' Shows the KIM table in a grid and lets a signed-in user change the four score thresholds of one
''' subject at a time. Page_Load and the edit, update and cancel handlers each end in connecttodata,
''' which rereads the table and sets the editing row from Session("qseditid"). That session value
''' must therefore be set before each call, and -1 means no row is in edit mode. Results are
''' reported through MYALLMsgBox, which writes an alert script into ltlAlert. objpytelocakim gathers
''' the ticked rows into comma-separated session strings, and LinkButton1 passes the request on to
''' MYMAIN.aspx.
''' </summary>
Public Class myqslistcheck
    Inherits System.Web.UI.Page
    Dim MY_EDITYEAR As Integer
    Dim MY_EDITYEARSTR As String
    Dim MY_EDITYEARSTR1 As String
    Dim MY_EDITYEARSTR2 As String

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '在此处放置初始化页的用户代码
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        '在此处放置用户代码以初始化页面
        ' A missing session value also compares equal to "" here, so a visitor who is not
        ' signed in is stopped as well.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            ' Response.End stops the request here, so nothing below runs for a visitor who is not
            ' signed in.
            Response.End()
        End If
        If Page.IsPostBack = False Then
            ' Only the first request starts with no row in edit mode; on postbacks the grid
            ' command handlers set the index.
            Session("qseditid") = -1
            Call connecttodata()
        End If
    End Sub

    Private Sub DataGrid1_EditCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DataGrid1.EditCommand
        ' The clicked row's position among the grid's items becomes the edit row, and the rebind
        ' shows that row as text boxes.
        Session("qseditid") = e.Item.ItemIndex
        Call connecttodata()
    End Sub

    Private Sub DataGrid1_UpdateCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DataGrid1.UpdateCommand
        ' Under On Error Resume Next, a failed step does not stop the handler; a threshold text
        ' that is not numeric ends the update without writing the row.
        On Error Resume Next
        Dim objkim1, objkim2, objkim3, objkim4 As Double
        Dim objkim As String
        Dim obj As Label
        Dim strSql As String
        Dim objedit As TextBox
        ' Cells 3 to 6 hold the 优分, 良分, 合分 and 差分 boxes in that order, matching the column order
        ' in the UPDATE below. Each conversion runs before its numeric check, and a failed
        ' conversion is passed over by the error handler rather than raised.
        objedit = CType(e.Item.Cells(3).FindControl("TextBox2"), TextBox)
        objkim1 = CType(objedit.Text, Double)
        If Not IsNumeric(objedit.Text) Then Call MYALLMsgBox("数据编辑失败，重试") : Exit Sub
        objedit = CType(e.Item.Cells(4).FindControl("TextBox3"), TextBox)
        objkim2 = CType(objedit.Text, Double)
        If Not IsNumeric(objedit.Text) Then Call MYALLMsgBox("数据编辑失败，重试") : Exit Sub
        objedit = CType(e.Item.Cells(5).FindControl("TextBox4"), TextBox)
        objkim3 = CType(objedit.Text, Double)
        If Not IsNumeric(objedit.Text) Then Call MYALLMsgBox("数据编辑失败，重试") : Exit Sub
        objedit = CType(e.Item.Cells(6).FindControl("TextBox5"), TextBox)
        objkim4 = CType(objedit.Text, Double)
        If Not IsNumeric(objedit.Text) Then Call MYALLMsgBox("数据编辑失败，重试") : Exit Sub
        obj = CType(e.Item.Cells(2).FindControl("objkimname"), Label)
        objkim = Trim(obj.Text)
        ' Each value is rounded to an integer with banker's rounding, so 85.5 is written as 86 and
        ' 84.5 as 84. Single quotes in the subject name are doubled so the name stays one SQL
        ' string literal. The row is matched by subject name, not by grid position.
        strSql = "update  kim set 优分=" + CType(objkim1, Integer).ToString + ",良分=" + CType(objkim2, Integer).ToString + ",合分=" + CType(objkim3, Integer).ToString + ",差分=" + CType(objkim4, Integer).ToString + " WHERE 科目='" + objkim.Replace("'", "''") + "'"
        If INasDEL(strSql, sqlconnid) = True Then
            Call MYALLMsgBox("数据编辑成功")
        Else
            Call MYALLMsgBox("数据编辑失败，重试")
        End If
        If Session("qseditid") < DataGrid1.Items.Count - 1 Then
            Session("qseditid") = Session("qseditid") + 1
        End If
        ' After the database call, whether it succeeds or fails, the index is reset so the rebind
        ' shows every row read-only. The early exits above skip this step and leave the row in
        ' edit mode.
        Session("qseditid") = -1
        Call connecttodata()
    End Sub

    Private Sub DataGrid1_CancelCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DataGrid1.CancelCommand
        Session("qseditid") = -1
        Call connecttodata()
    End Sub

    Private Sub connecttodata()
        Session("my_sql") = "SELECT * FROM KIM"
        Dim dt As DataTable = READ_table(CType(Session("my_sql"), String), sqlconnid)
        DataGrid1.DataSource = dt
        ' -1 leaves every row read-only; any other value has to be a valid index into the bound
        ' rows.
        DataGrid1.EditItemIndex = CType(Session("qseditid"), Integer)
        DataGrid1.DataBind()
    End Sub

    Private Sub objpytelocakim()
        ' The count and the lists are cleared first, so rows from an earlier call are not appended
        ' to them.
        Session("qs_kim_coun") = 0
        Session("MY_hu_sql") = ""
        Session("MY_hu_sqlkim1") = ""
        Session("MY_hu_sqlkim2") = ""
        Session("MY_hu_sqlkim3") = ""
        Session("MY_hu_sqlkim4") = ""

        On Error Resume Next
        Dim i As Integer = 1
        Dim objitem As DataGridItem
        Dim objBO As Boolean
        Dim objkimname As String
        Dim objkim1, objkim2, objkim3, objkim4 As Double
        Dim objlab As Label
        For Each objitem In DataGrid1.Items
            If objitem.ItemType <> ListItemType.Header And objitem.ItemType <> ListItemType.Footer And objitem.ItemType <> ListItemType.Pager Then
                ' Cell 0 holds the selection checkbox, and only ticked rows are gathered.
                objBO = CType(objitem.Cells(0).FindControl("CHKSELECT"), CheckBox).Checked
                If objBO = True Then
                    objlab = CType(objitem.Cells(2).FindControl("objkimname"), Label)
                    objkimname = Trim(objlab.Text)
                    objlab = CType(objitem.Cells(3).FindControl("OBJLABK1"), Label)
                    objkim1 = CType(objlab.Text, Double)
                    objlab = CType(objitem.Cells(4).FindControl("OBJLABK2"), Label)
                    objkim2 = CType(objlab.Text, Double)
                    objlab = CType(objitem.Cells(5).FindControl("OBJLABK3"), Label)
                    objkim3 = CType(objlab.Text, Double)
                    objlab = CType(objitem.Cells(6).FindControl("OBJLABK4"), Label)
                    objkim4 = CType(objlab.Text, Double)
                    ' The first ticked row starts each list and later rows are appended after a
                    ' comma, so the five lists stay aligned by position. For example, ticked
                    ' subjects A and B with 优分 90 and 85 give "A,B" and "90,85". Str puts a
                    ' leading space before positive numbers, which Trim removes.
                    If i = 1 Then
                        Session("MY_hu_sql") = objkimname
                        Session("MY_hu_sqlkim1") = Trim(Str(objkim1))
                        Session("MY_hu_sqlkim2") = Trim(Str(objkim2))
                        Session("MY_hu_sqlkim3") = Trim(Str(objkim3))
                        Session("MY_hu_sqlkim4") = Trim(Str(objkim4))

                    Else
                        Session("MY_hu_sql") = Session("MY_hu_sql") + "," + objkimname
                        Session("MY_hu_sqlkim1") = Session("MY_hu_sqlkim1") + "," + Trim(Str(objkim1))
                        Session("MY_hu_sqlkim2") = Session("MY_hu_sqlkim2") + "," + Trim(Str(objkim2))
                        Session("MY_hu_sqlkim3") = Session("MY_hu_sqlkim3") + "," + Trim(Str(objkim3))
                        Session("MY_hu_sqlkim4") = Session("MY_hu_sqlkim4") + "," + Trim(Str(objkim4))
                    End If
                    i = i + 1

                    ' This ends equal to the number of entries in each list.
                    Session("qs_kim_coun") = Session("qs_kim_coun") + 1
                End If
            End If
        Next

    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub


    ''' <summary>
    ''' Backslashes are escaped first so the ones added by the later replacements are not doubled.
    ''' For example, it's becomes it\'s, a line feed becomes \n and a carriage return is dropped,
    ''' which keeps the text one JavaScript string literal inside alert('...').
    ''' </summary>
    Private Sub MYALLMsgBox(ByVal message As String)
        '把各种影响的字符处理
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")

        ' ltlAlert holds one message per response, so a later call in the same request replaces an
        ' earlier one.
        ltlAlert.Text = "alert('" + message + "')"
    End Sub

End Class
