Imports System.Drawing
Imports System.Web.UI.WebControls

''' <summary>
''' Lists the WJUSER rows in DataGrid1 and lets the user select one, set its permission level,
''' delete it, or upload a Flash file. The user name of the selected row is kept in Session
''' "HU_LOAD_NAME1" between postbacks, and each handler that changes data rebinds the grid itself.
''' </summary>
Public Class myJWGL_LOG
    Inherits System.Web.UI.Page

    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents LinkButton3 As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents LinkButton2 As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents LinkButton4 As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents DataGrid1 As Global.System.Web.UI.WebControls.DataGrid
    Protected WithEvents Webmenu21 As Global.校园资源信息管理系统.Webmenu2
    Protected WithEvents TextBox2 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label9 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Label5 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents TextBox1 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents RadioButtonList1 As Global.System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents EDIT_PI As Global.System.Web.UI.WebControls.Button
    Protected WithEvents SAVE_PI As Global.System.Web.UI.WebControls.Button
    Protected WithEvents CLEA_PI As Global.System.Web.UI.WebControls.Button
    Protected WithEvents DEL_PI As Global.System.Web.UI.WebControls.Button
    Protected WithEvents Webmenu1 As Global.校园资源信息管理系统.Webmenu1
    Protected WithEvents LinkButton1 As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents RadioButtonList2 As Global.System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents Panel2 As Global.System.Web.UI.WebControls.Panel
    Protected WithEvents ltlAlert As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents OBJFILEPOST As Global.System.Web.UI.HtmlControls.HtmlInputFile
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Dim MY_PISF_MEM As String
#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求该调用。
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' The grid is loaded only on the first request. Later postbacks keep it through view state
    ''' until a handler calls MY_GRIDLOCA again.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置初始化页的用户代码

        If Session.Item("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            MY_GRIDLOCA()

        End If

    End Sub

    ''' <summary>
    ''' Puts the buttons into editing state, where only Save and Cancel can be pressed. Delete stays
    ''' disabled until the edit is saved or cancelled.
    ''' </summary>
    Private Sub EDIT_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDIT_PI.Click
        '按编辑按钮首话，                  
        Session.Item("HU_ADDEDIT") = False
        Label1.Text = ""
        EDIT_PI.Enabled = False     '编辑 
        SAVE_PI.Enabled = True      '保存                        
        CLEA_PI.Enabled = True      '取消
        DEL_PI.Enabled = False      '删除 


    End Sub

    ''' <summary>
    ''' Each level maps to a pair of flags. Level 2 sets 用户权限=1 and 系统管理=1, level 1 sets 1 and 0,
    ''' and level 0 clears both. Only level 0 also writes 用户注册, which becomes 9999 or 0 depending on
    ''' RadioButtonList2. The row is matched on the trimmed TextBox1 text, with single quotes
    ''' doubled.
    ''' </summary>
    Private Sub SAVE_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_PI.Click
        Select Case RadioButtonList1.SelectedValue
            Case 0
                If RadioButtonList2.SelectedValue = "9999" Then
                    Session.Item("my_sql") = "UPDATE WJUSER SET 用户权限=0,系统管理=0,用户注册=9999   WHERE 用户呢称='" & Replace(Trim(TextBox1.Text), "'", "''") & "'"
                Else
                    Session.Item("my_sql") = "UPDATE WJUSER SET 用户权限=0,系统管理=0,用户注册=0   WHERE 用户呢称='" & Replace(Trim(TextBox1.Text), "'", "''") & "'"
                End If
            Case 1
                Session.Item("my_sql") = "UPDATE WJUSER SET 用户权限=1,系统管理=0  WHERE 用户呢称='" & Replace(Trim(TextBox1.Text), "'", "''") & "'"
            Case 2
                Session.Item("my_sql") = "UPDATE WJUSER SET 用户权限=1,系统管理=1  WHERE 用户呢称='" & Replace(Trim(TextBox1.Text), "'", "''") & "'"
        End Select
        Try
            ' INasDEL's Boolean result decides the message. An exception is shown through the same
            ' alert instead of being raised.
            If INasDEL(Session.Item("my_sql"), sqlconnid) Then
                MYALLMsgBox("已成功授予权限")
            Else
                MYALLMsgBox("不成功授予权限,重新保存")
            End If
        Catch f As Exception
            MYALLMsgBox(f.Message)
        End Try

        ' Returns the buttons to idle state and rebinds the grid so the new flags appear.
        EDIT_PI.Enabled = True        '编辑 
        SAVE_PI.Enabled = False        '保存                        
        CLEA_PI.Enabled = False        '取消
        DEL_PI.Enabled = True        '删除 
        Label1.Text = ""
        MY_GRIDLOCA()
    End Sub

    ''' <summary>
    ''' Deletes by the name stored when the row was selected, not by TextBox1, so editing the text
    ''' box does not change which row is removed. A user named SYSTEM_ROOT_USER is refused. The
    ''' browser confirm added in Page_PreRender runs first.
    ''' </summary>
    Private Sub DEL_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEL_PI.Click

        If Trim(Session.Item("HU_LOAD_NAME1")) = "SYSTEM_ROOT_USER" Then
            MYALLMsgBox(Session.Item("HU_LOAD_NAME1") + "用户不能删除")
        Else
            Try
                Session.Item("my_sql") = "DELETE FROM wjuser WHERE 用户呢称='" & Replace(Session.Item("HU_LOAD_NAME1"), "'", "''") & "'"
                If INasDEL(Session.Item("my_sql"), sqlconnid) Then
                    MYALLMsgBox(Session.Item("HU_LOAD_NAME1") + "已经删除")
                Else
                    MYALLMsgBox(Session.Item("HU_LOAD_NAME1") + "删除出错")
                End If
            Catch f As Exception
                MYALLMsgBox(f.Message)
            End Try

            EDIT_PI.Enabled = True        '编辑 
            SAVE_PI.Enabled = False        '保存                        
            CLEA_PI.Enabled = False        '取消
            DEL_PI.Enabled = True
            MY_GRIDLOCA()

        End If
    End Sub

    ''' <summary>
    ''' Only resets the buttons. The text boxes and radio lists keep whatever was last shown or
    ''' typed.
    ''' </summary>
    Private Sub CLEA_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLEA_PI.Click
        EDIT_PI.Enabled = True        '编辑 
        SAVE_PI.Enabled = False        '保存                        
        CLEA_PI.Enabled = False        '取消
        DEL_PI.Enabled = True        '删除 
        Label1.Text = ""

    End Sub

    ''' <summary>
    ''' Rows are ordered newest ID first. Binding uses the grid's current page index, so callers
    ''' that change the page must set it before calling this.
    ''' </summary>
    Private Sub MY_GRIDLOCA()
        Session.Item("my_sql") = "SELECT * FROM WJUSER ORDER BY ID DESC"
        DataGrid1.Visible = True
        Dim my_adapte As Data.DataTable
        my_adapte = READ_table(Session.Item("my_sql"), sqlconnid)
        DataGrid1.DataSource = my_adapte
        DataGrid1.DataBind()

    End Sub
    ''' <summary>
    ''' Cells are read by position: 1 is the user name, 2 fills TextBox2, and 4 and 5 hold flags
    ''' rendered as "True" or "False". Cell 5 takes precedence over cell 4. With On Error Resume
    ''' Next, a failing step is skipped and the next one still runs, for example when
    ''' RadioButtonList2 has no item matching the stored value.
    ''' </summary>
    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged

        On Error Resume Next
        Session.Item("HU_LOAD_NAME1") = DataGrid1.SelectedItem.Cells(1).Text
        TextBox1.Text = DataGrid1.SelectedItem.Cells(1).Text
        TextBox2.Text = DataGrid1.SelectedItem.Cells(2).Text
        If DataGrid1.SelectedItem.Cells(5).Text = "True" Then
            RadioButtonList1.SelectedValue = "2"
        ElseIf DataGrid1.SelectedItem.Cells(4).Text = "True" Then
            RadioButtonList1.SelectedValue = "1"
        Else
            RadioButtonList1.SelectedValue = "0"
        End If

        Dim XtextTRM As Label
        Dim XXA As Integer

        XtextTRM = DataGrid1.SelectedItem.Cells(6).FindControl("OBJLABEL6")
        ' Val reads the leading number and gives 0 for text that is not a number. For example,
        ' "9999 " becomes 9999.
        XXA = Val(Trim(XtextTRM.Text))
        RadioButtonList2.SelectedValue = XXA




        ' Panel2 holds the registration choice, which Save reads only for level 0, so it is
        ' visible only at that level.
        Select Case RadioButtonList1.SelectedValue
            Case Is = 0
                Panel2.Visible = True
            Case Is = 1
                Panel2.Visible = False
            Case Is = 2
                Panel2.Visible = False
        End Select


    End Sub

    ''' <summary>
    ''' Backslashes are escaped first so the backslashes added by later replacements are not
    ''' doubled. Line feeds become \n and carriage returns are dropped. For example, a'b becomes
    ''' alert('a\'b'). Each call overwrites ltlAlert, so only the last message in a request is
    ''' shown.
    ''' </summary>
    Private Sub MYALLMsgBox(ByVal message As String)
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" + message + "')"
    End Sub


    ''' <summary>
    ''' The grid keeps no data source between requests, so the new page must be bound again.
    ''' </summary>
    Private Sub DataGrid1_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs) Handles DataGrid1.PageIndexChanged
        DataGrid1.CurrentPageIndex = e.NewPageIndex
        Call MY_GRIDLOCA()

    End Sub

    ''' <summary>
    ''' Server.Transfer runs the target page within the same request, and the browser's address does
    ''' not change.
    ''' </summary>
    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("ADDLYDA.ASPX")
    End Sub

    ''' <summary>
    ''' When the confirm returns false, the browser cancels the postback, so DEL_PI_Click never
    ''' runs.
    ''' </summary>
    Private Sub Page_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.PreRender

        DEL_PI.Attributes("onclick") = "return confirm('是否删除选定的记录 ?' ); "

    End Sub


    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        Server.Transfer("MYJWGL_LOG2.ASPX")

    End Sub

    Private Sub LinkButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton3.Click
        Server.Transfer("MYSCHOOL.ASPX")

    End Sub

    ''' <summary>
    ''' Header, footer and pager items are skipped. A data row has its name cell coloured plum when
    ''' neither flag is "True" and the registration value is not 9999. For example, False, False and
    ''' 0 gives a highlighted row, while False, False and 9999 gives a plain one. On Error Resume
    ''' Next lets rows without OBJLABEL6 pass without colouring.
    ''' </summary>
    Private Sub DataGrid1_ItemDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.DataGridItemEventArgs) Handles DataGrid1.ItemDataBound
        On Error Resume Next
        Dim XtextTRM As Label
        Dim XXA As Integer
        If e.Item.ItemType = ListItemType.Item Or _
                       e.Item.ItemType = ListItemType.AlternatingItem Then
            XtextTRM = e.Item.Cells(6).FindControl("OBJLABEL6")
            XXA = Val(Trim(XtextTRM.Text))
            If XXA <> 9999 And e.Item.Cells(5).Text = "False" And e.Item.Cells(4).Text = "False" Then
                e.Item.Cells(0).BackColor = Color.Plum
                e.Item.Cells(0).ForeColor = Color.White
            End If
        End If


    End Sub




    ''' <summary>
    ''' Requires a non-empty upload whose browser-reported content type is the Flash MIME type. The
    ''' file is written over a fixed path under MY_FILEPATH. The redirect script is appended after
    ''' the alert text so the alert shows before the page navigates.
    ''' </summary>
    Private Sub LinkButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton4.Click

        If filesetect(OBJFILEPOST) Then
            If Not OBJFILEPOST.PostedFile.ContentType = "application/x-shockwave-flash" Then
                MYALLMsgBox("不是FALSH动画文件")
            Else
                OBJFILEPOST.PostedFile.SaveAs(MY_FILEPATH + "\IMGE\AJWFLASH.swf")
                MYALLMsgBox("成功上传,请重新启动IE访问本站")
                ltlAlert.Text = ltlAlert.Text + ";window.location.href='../index.aspx';"
            End If
        End If


    End Sub

    ''' <summary>
    ''' Returns True only when a file was posted and it has at least one byte.
    ''' </summary>
    Private Function filesetect(ByVal filefield As System.Web.UI.HtmlControls.HtmlInputFile) As Boolean
        If filefield.PostedFile Is Nothing Then
            Return False
        ElseIf filefield.PostedFile.ContentLength = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Applies the same level-to-Panel2 rule as row selection, so the panel follows the radio
    ''' choice as it changes.
    ''' </summary>
    Private Sub RadioButtonList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonList1.SelectedIndexChanged
        Select Case RadioButtonList1.SelectedValue
            Case Is = 0
                Panel2.Visible = True
            Case Is = 1
                Panel2.Visible = False
            Case Is = 2
                Panel2.Visible = False
        End Select

    End Sub

    ''' <summary>
    ''' Confirms before the upload postback, in the same way as the delete confirm.
    ''' </summary>
    Protected Sub LinkButton4_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton4.PreRender
        LinkButton4.Attributes("onclick") = "return confirm('是否重新上传FLASH动画文件?' ); "
    End Sub


End Class
