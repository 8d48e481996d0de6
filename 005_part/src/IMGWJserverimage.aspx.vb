' Shows a paged list of IMGWJ records, twelve per page, and passes the chosen record on to an edit
' page or a view page. The list of IDs comes from the query held in Session("my_sql").
' connecttodata reruns that query on every request to recompute the row and page counts.
' MYLOAD_PAGE then copies one page of IDs, fetches each full record by its ID, binds short
' summaries to DataList1 and stores each slot's file data in numbered session keys. ASP.NET builds
' a new page object for each request, so the current page and starting row are kept in
' Session("currentpage") and Session("recno"), and each navigation handler sets them before it
' calls MYLOAD_PAGE.
Imports System.Web.UI.WebControls
Public Class IMGWJserverimage
    Inherits System.Web.UI.Page
    '把所有的小图片都修改放在数据库里
    Dim I_COUN As Integer, IT As Integer
    ''' <summary>
    ''' Result of the Session("my_sql") query. connecttodata fills it, and MYLOAD_PAGE reads only
    ''' its ID column and then disposes it, so connecttodata must run again before each load.
    ''' </summary>
    Dim my_dataset As DataTable
    ''' <summary>
    ''' Rows per page. connecttodata sets it to 12, and that is the value the page math and the slot
    ''' loop use.
    ''' </summary>
    Dim pagesize As Integer
    ''' <summary>
    ''' Number of pages. It stays 0 when the query returns no rows, because connecttodata exits
    ''' before it computes this value.
    ''' </summary>
    Dim pagecount As Integer
    ''' <summary>
    ''' Total row count of the ID query.
    ''' </summary>
    Dim maxrec As Integer

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    ''' <summary>
    ''' Designer hook that only calls the empty InitializeComponent.
    ''' </summary>
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '将所有用户定义的代码置于下面的 InitializeComponent() 方法中。
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under VB's late-bound comparison, a session entry that was never set also compares equal
        ' to False, so visitors who have not logged in are stopped here.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            ' Response.End stops the request, so nothing below runs for such visitors.
            Response.End()
        End If
        ' Only the first request loads page one. Postbacks leave the work to the clicked control's
        ' event handler.
        If Not Page.IsPostBack Then
        Else
            Exit Sub
        End If
        ' This value is overwritten when connecttodata sets pagesize to 12.
        pagesize = 10

        ' Reuses the "first page" handler so the initial view and the first-page button follow the
        ' same path.
        LinkButton1_Click("LinkButton1", EventArgs.Empty)
    End Sub
    Sub connecttodata()

        ' Runs again on every navigation because fields do not survive between requests.
        my_dataset = Module1.READ_table(Session("my_sql"), Module1.sqlconnid)
        pagesize = 12
        maxrec = my_dataset.Rows.Count

        ' With no rows, pagecount and I_COUN keep their defaults and Label1 is not set.
        If my_dataset.Rows.Count = 0 Then
            Exit Sub
        End If
        I_COUN = maxrec
        ' Integer division counts the full pages. For example, 30 rows give 30\12 = 2, and the
        ' remainder of 6 adds a third page. 5 rows give 0, which is raised to 1, and no page is
        ' added. 24 rows give exactly 2.
        pagecount = maxrec \ pagesize
        If pagecount < 1 Then pagecount = 1
        If maxrec Mod pagesize > 0 And maxrec \ pagesize >= 1 Then
            pagecount = pagecount + 1
        End If
        Label1.Text = Session("HU_JXTX")

    End Sub
    ''' <summary>
    ''' Builds one page starting at row Session("recno"). It stops at maxrec on the last page,
    ''' otherwise at pagesize*currentpage. For example, page 2 with 30 rows reads rows 12 to 23.
    ''' </summary>
    Private Sub MYLOAD_PAGE()
        '具体数据显示

        If my_dataset.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer
        Dim end_num As Integer

        Dim our_data As DataTable
        Dim newrow As DataRow
        Dim our_sql As String
        Dim MYCOUNT As Integer = 0
        Dim MY_INT As Integer = 0
        Dim MYDATA As New DataTable
        MYDATA.Columns.Add("相片路径")
        MYDATA.Columns.Add("相片内容")
        MYDATA.Columns.Add("ID")
        MYDATA.Columns.Add("文件标题")

        '在指定的页码读取数据
        If Session("currentpage") = pagecount Then
            end_num = maxrec
        Else
            end_num = pagesize * Session("currentpage")
        End If


        '先读取注定页面的信息ID号到数据集合
        Dim I_START_MIn As Integer = Session("recno")
        ' The array bound makes pagesize+1 elements. Slots after the last copied row stay 0 on a
        ' short last page.
        Dim IO_ID(pagesize) As Integer
        MY_INT = 0
        For i = I_START_MIn To end_num - 1
            IO_ID(MY_INT) = my_dataset.Rows(i).Item("ID")
            MY_INT = MY_INT + 1
        Next i
        my_dataset.Dispose()

        ' This loop always runs pagesize times. Slots past the copied IDs look up ID 0, and a slot
        ' is added only when its lookup returns exactly one row.
        For MY_INT = 0 To pagesize - 1
            ' MYCOUNT goes up for every slot, found or not, so the link number and the session key
            ' number always match the slot's position (1 to 12).
            MYCOUNT = MYCOUNT + 1
            '再根据ID号循环加载数据
            our_sql = "select * from IMGWJ WHERE ID=" & IO_ID(MY_INT)
            our_data = Module1.READ_table(our_sql, Module1.sqlconnid)
            If our_data.Rows.Count = 1 Then


                '数据放入临时数据集等待导入：
                newrow = MYDATA.NewRow
                ' Str gives a leading space for positive numbers and Trim removes it. Slot 3
                ' therefore links to IMAGELIST3.ASPX.
                newrow("相片路径") = "IMAGELIST" & Trim(Str(MYCOUNT)) & ".ASPX"
                ' Keeps the first 30 characters of the summary and always appends "....", even
                ' when the text is shorter.
                newrow("相片内容") = Mid(our_data.Rows(0).Item("内容题要"), 1, 30) & "...."
                newrow("ID") = our_data.Rows(0).Item("ID")
                newrow("文件标题") = our_data.Rows(0).Item("文件标题")
                MYDATA.Rows.Add(newrow)
                '加载小文件直接到SQL节点
                Select Case MYCOUNT
                    Case 1
                        ' Each case stores the slot's file content, format, length and name under
                        ' keys ending in the slot number. The numbered keys keep the values from
                        ' earlier loads until that slot is filled again.
                        Session("MYFILEDATA1") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE1") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN1") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME1") = our_data.Rows(0).Item("文件名称")

                    Case 2
                        Session("MYFILEDATA2") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE2") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN2") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME2") = our_data.Rows(0).Item("文件名称")
                    Case 3
                        Session("MYFILEDATA3") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE3") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN3") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME3") = our_data.Rows(0).Item("文件名称")
                    Case 4
                        Session("MYFILEDATA4") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE4") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN4") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME4") = our_data.Rows(0).Item("文件名称")
                    Case 5
                        Session("MYFILEDATA5") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE5") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN5") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME5") = our_data.Rows(0).Item("文件名称")
                    Case 6
                        Session("MYFILEDATA6") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE6") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN6") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME6") = our_data.Rows(0).Item("文件名称")
                    Case 7
                        Session("MYFILEDATA7") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE7") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN7") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME7") = our_data.Rows(0).Item("文件名称")
                    Case 8
                        Session("MYFILEDATA8") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE8") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN8") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME8") = our_data.Rows(0).Item("文件名称")
                    Case 9
                        Session("MYFILEDATA9") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE9") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN9") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME9") = our_data.Rows(0).Item("文件名称")
                    Case 10
                        Session("MYFILEDATA10") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE10") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN10") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME10") = our_data.Rows(0).Item("文件名称")
                    Case 11
                        Session("MYFILEDATA11") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE11") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN11") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME11") = our_data.Rows(0).Item("文件名称")
                    Case 12
                        Session("MYFILEDATA12") = our_data.Rows(0).Item("文件内容")
                        Session("MYFILETYPE12") = our_data.Rows(0).Item("文件格式")
                        Session("MYFILELEN12") = our_data.Rows(0).Item("文件长度")
                        Session("MYFILENAME12") = our_data.Rows(0).Item("文件名称")

                End Select
            End If
            our_data.Dispose()
        Next MY_INT

        '绑定数据
        DataList1.DataSource = MYDATA
        DataList1.DataBind()

        '是否为管理员
        If Session("SYSTEMADMIN") = True Then

            ' The edit checkbox is shown only to administrators. DataList1_SelectedIndexChanged
            ' reads it to choose the target page.
            CheckBox1.Visible = True '系统管理员，可编辑
        Else
            CheckBox1.Visible = False
        End If
        ' Str(I_COUN) adds a leading space before the picture count.
        Label3.Text = "第 " & Session("currentpage").ToString & "页 / 共 " & pagecount.ToString & "页(共有 " & Str(I_COUN) & "  图片)"
    End Sub
    ''' <summary>
    ''' This routine has no Handles clause, so nothing shown here calls it.
    ''' </summary>
    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Server.Transfer("MYQSLIST.aspx")
    End Sub

    Private Sub LinkButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton4.Click
        connecttodata()
        ' Exits without reloading when the starting row equals the total row count.
        If Session("recno") = maxrec Then
            Exit Sub
        End If
        Session("currentpage") = pagecount
        ' The start of the last page. For example, 30 rows give pagecount 3 and recno 24, so rows
        ' 24 to 29 are shown.
        Session("recno") = pagesize * (Session("currentpage") - 1)
        MYLOAD_PAGE()

    End Sub

    Private Sub LinkButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton3.Click
        connecttodata()
        ' Past the last page, currentpage is clamped back to pagecount and the last page is
        ' reloaded, unless recno equals maxrec.
        Session("currentpage") = Session("currentpage") + 1
        If Session("currentpage") > pagecount Then
            Session("currentpage") = pagecount
            If Session("recno") = maxrec Then Exit Sub
        End If
        Session("recno") = pagesize * (Session("currentpage") - 1)
        MYLOAD_PAGE()
    End Sub
    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        connecttodata()
        If Session("currentpage") = pagecount Then
            ' This value is overwritten further down unless the page number falls below 1.
            Session("recno") = pagesize * (Session("currentpage") - 2)
        End If
        Session("currentpage") = Session("currentpage") - 1
        If Session("currentpage") < 1 Then
            Session("currentpage") = 1
            ' On page 1 it stays on page 1 and skips the reload, so the grid is left as it was.
            Exit Sub
        End If
        Session("recno") = pagesize * (Session("currentpage") - 1)
        MYLOAD_PAGE()
    End Sub

    ''' <summary>
    ''' Resets the position to page 1, row 0 before loading, so the load always starts from the top
    ''' of the query result.
    ''' </summary>
    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        '加载第一页图片
        Session("currentpage") = 1
        Session("recno") = 0
        connecttodata()
        MYLOAD_PAGE()

    End Sub

    Private Sub DataList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataList1.SelectedIndexChanged
        ' Label4 in the item template holds the record ID. Its text must be numeric, or the
        ' conversion throws.
        Dim LAB2 As Label = CType(DataList1.SelectedItem.FindControl("Label4"), Label)

        ' This local IT hides the class field of the same name. The Int64 result is narrowed to
        ' Integer.
        Dim IT As Integer = Convert.ToInt64(LAB2.Text)
        ' Builds the query for the chosen record as SQL text. The target pages read it from
        ' Session("LOCAPAGE").
        Session("LOCAPAGE") = "select * from IMGWJ WHERE ID=" & IT
        Session("MYSQLDATANAME") = "IMGWJ" '设置编辑的数据库名称（即系统表）,在editsql_adno.aspx.vb 校对
        ' A checked box opens the record for editing on addbwwj.ASPX. Otherwise the record opens
        ' for viewing on LISTIMGWJ.ASPX. Server.Transfer keeps the same request, and the session
        ' keeps the flags that were just set.
        If Me.CheckBox1.Checked = True Then
            Session("CheckEditORaddi") = True '编辑状态
            Server.Transfer("addbwwj.ASPX")
        Else
            Session("CheckEditORaddi") = False '非编辑状态
            Server.Transfer("LISTIMGWJ.ASPX")

        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub
End Class
