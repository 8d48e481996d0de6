' Shows the rows returned by the query text in Session("my_sql") as an image list, twelve per
' page, with first, previous, next and last links. Page fields live only for one request, so each
' link handler first calls connecttodata to reload the full result and recompute the counts. It
' then sets Session("currentpage") and Session("recno") (the zero-based start row) and calls
' MYLOAD_PAGE. MYLOAD_PAGE fetches each row of the page by ID, binds the list, and stores each
' image's data in session keys numbered 1 to 12. Those numbers match the IMAGELIST path in the
' same list row.
Option Strict Off
Imports System.Data.SqlClient
Partial Public Class csdserverimageTEACHER
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Total row count for the label in MYLOAD_PAGE; it is set only when the result has rows.
    ''' </summary>
    Dim I_COUN As Integer
    Dim IT As Integer


#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '不要使用代码编辑器修改此方法！
        '可使用代码编辑器修改此方法的内容。
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' These fields are rebuilt on every request by connecttodata, because only the session keeps
    ''' the paging position between requests.
    ''' </summary>
    Private my_dataset As DataTable
    Dim pagesize As Integer
    Dim pagecount As Integer, maxrec As Integer
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pages opened without the login flag set by the index page stop here, and Response.End
        ' halts the rest of the request.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Me.Page.IsPostBack = False Then

            ' The 10 set here is replaced by 12 in connecttodata before any paging math uses
            ' pagesize.
            pagesize = 10
            Call Me.LinkButton1_Click("LinkButton1", System.EventArgs.Empty)
        End If

    End Sub
    Sub connecttodata()

        ' Reloads the whole result on each click so that maxrec and pagecount match the current
        ' data.
        my_dataset = READ_table(Session("my_sql"), sqlconnid)

        pagesize = 12
        maxrec = my_dataset.Rows.Count
        ' On an empty result pagecount stays 0, and MYLOAD_PAGE returns at its own empty check.
        If my_dataset.Rows.Count = 0 Then
            Exit Sub
        End If
        I_COUN = maxrec
        ' Rounds up to whole pages. For example, 30 rows gives 30 \ 12 = 2 plus 1 for the
        ' remainder 6, so 3 pages; 5 rows gives 0, raised to 1, with no extra page; 24 rows gives
        ' exactly 2.
        pagecount = maxrec \ pagesize
        If pagecount < 1 Then pagecount = 1
        If maxrec Mod pagesize > 0 And maxrec \ pagesize >= 1 Then
            pagecount = pagecount + 1
        End If
    End Sub
    Private Sub MYLOAD_PAGE()
        If my_dataset.Rows.Count = 0 Then Exit Sub
        Dim WW_ID As Integer
        Dim SQL_STR As String
        Dim r As DataRow
        Dim dat As DataTable, dth, WW_INTEGER, ID, IT As Integer
        IT = 0
        WW_INTEGER = 0
        dat = New DataTable
        dat.Columns.Add("相片路径")
        dat.Columns.Add("ID")
        dat.Columns.Add("姓名")

        ' dth is the exclusive end row of the page: the last page ends at maxrec, and any other
        ' page ends at pagesize times the page number.
        If Session("currentpage") = pagecount Then


            dth = maxrec


        Else

            dth = pagesize * (Session("currentpage"))
        End If


        ID = Session("recno")
        ' A VB array bound of pagesize gives 13 slots, 0 to 12. Slots past the page's last row
        ' keep the value 0.
        Dim ID_LIST(pagesize) As Integer
        WW_INTEGER = 0
        ' For example, page 3 of 30 rows copies rows 24 to 29, filling six slots.
        For WW_ID = ID To dth - 1

            ID_LIST(WW_INTEGER) = my_dataset.Rows(WW_ID).Item("ID")
            WW_INTEGER = WW_INTEGER + 1
        Next
        ' The full result is no longer needed once the page's IDs are copied out.
        my_dataset.Dispose()
        ' Walks all twelve slots even on a short last page. IT counts every slot, whether or not a
        ' row is found, so slot n always pairs IMAGELIST n with session keys ending in n.
        For WW_INTEGER = 0 To pagesize - 1
            IT = IT + 1
            SQL_STR = "select ID,姓名,相片,相片长度,相片格式,相片名称,科组 from CSD WHERE ID=" & ID_LIST(WW_INTEGER)

            Dim MY_DATA As DataTable
            MY_DATA = READ_table(SQL_STR, sqlconnid)
            ' A row is added only when the ID matches exactly one record, so the zero-valued
            ' unused slots add rows only if a record has ID 0.
            If MY_DATA.Rows.Count = 1 Then

                r = dat.NewRow

                r("相片路径") = "IMAGELIST" & Trim(Str(IT)) & ".ASPX"
                r("ID") = MY_DATA.Rows(0).Item("ID")
                ' The shown name is the name and the group joined by a space.
                r("姓名") = MY_DATA.Rows(0).Item("姓名") & " " & MY_DATA.Rows(0).Item("科组")
                dat.Rows.Add(r)
                Select Case IT
                    Case 1
                        Session("MYFILEDATA1") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE1") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN1") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME1") = MY_DATA.Rows(0).Item("相片名称")
                    Case 2
                        Session("MYFILEDATA2") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE2") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN2") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME2") = MY_DATA.Rows(0).Item("相片名称")
                    Case 3
                        Session("MYFILEDATA3") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE3") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN3") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME3") = MY_DATA.Rows(0).Item("相片名称")
                    Case 4
                        Session("MYFILEDATA4") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE4") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN4") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME4") = MY_DATA.Rows(0).Item("相片名称")
                    Case 5
                        Session("MYFILEDATA5") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE5") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN5") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME5") = MY_DATA.Rows(0).Item("相片名称")
                    Case 6
                        Session("MYFILEDATA6") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE6") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN6") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME6") = MY_DATA.Rows(0).Item("相片名称")
                    Case 7
                        Session("MYFILEDATA7") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE7") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN7") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME7") = MY_DATA.Rows(0).Item("相片名称")
                    Case 8
                        Session("MYFILEDATA8") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE8") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN8") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME8") = MY_DATA.Rows(0).Item("相片名称")
                    Case 9
                        Session("MYFILEDATA9") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE9") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN9") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME9") = MY_DATA.Rows(0).Item("相片名称")
                    Case 10
                        Session("MYFILEDATA10") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE10") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN10") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME10") = MY_DATA.Rows(0).Item("相片名称")
                    Case 11
                        Session("MYFILEDATA11") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE11") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN11") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME11") = MY_DATA.Rows(0).Item("相片名称")
                    Case 12
                        Session("MYFILEDATA12") = MY_DATA.Rows(0).Item("相片")
                        Session("MYFILETYPE12") = MY_DATA.Rows(0).Item("相片格式")
                        Session("MYFILELEN12") = MY_DATA.Rows(0).Item("相片长度")
                        Session("MYFILENAME12") = MY_DATA.Rows(0).Item("相片名称")
                End Select
            End If
        Next
        DataList1.DataSource = dat
        DataList1.DataBind()
        ' Shows the current page, the page count and the total row count.
        Label3.Text = "第 " & Session("currentpage").ToString & "页 / 共 " & pagecount.ToString & "页(共有 " & Str(I_COUN) & "  图片)"

    End Sub

    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Server.Transfer hands the request to MYQSLIST.aspx without a round trip to the browser.
        Server.Transfer("MYQSLIST.aspx")
    End Sub


    Private Sub LinkButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton4.Click
        Call connecttodata()
        ' When the start row already equals the row count, the handler returns without rebinding.
        If Session("recno") = maxrec Then Exit Sub
        Session("currentpage") = pagecount
        ' For example, 30 rows gives last page 3 and start row 12 * 2 = 24.
        Session("recno") = pagesize * (Session("currentpage") - 1)
        Call MYLOAD_PAGE()
    End Sub

    Private Sub LinkButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton3.Click
        Call connecttodata()
        ' Moving past the last page is clamped back to pagecount, and the start row is recomputed
        ' from the page number.
        Session("currentpage") = Session("currentpage") + 1
        If Session("currentpage") > pagecount Then
            Session("currentpage") = pagecount
            If Session("recno") = maxrec Then Exit Sub
        End If
        Session("recno") = pagesize * (Session("currentpage") - 1)
        Call MYLOAD_PAGE()
    End Sub

    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        Call connecttodata()
        If Session("currentpage") = pagecount Then
            ' This start row is replaced further down unless the page drops below 1.
            Session("recno") = pagesize * (Session("currentpage") - 2)
        End If
        Session("currentpage") = Session("currentpage") - 1
        ' On page 1 the page number is held at 1 and the list is not rebound.
        If Session("currentpage") < 1 Then
            Session("currentpage") = 1
            Exit Sub
        End If
        Session("recno") = pagesize * (Session("currentpage") - 1)
        Call MYLOAD_PAGE()
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        ' Resetting both session values before loading makes this handler the entry point used by
        ' Page_Load on first display.
        Session("currentpage") = 1
        Session("recno") = 0
        Call connecttodata()
        Call MYLOAD_PAGE()
    End Sub

    Private Sub DataList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataList1.SelectedIndexChanged
        Dim txtid As Label
        Dim WW_ID As Integer
        ' Label4 in each list item holds the record's ID bound from the "ID" column.
        txtid = DataList1.SelectedItem.FindControl("Label4")
        ' The Int64 result is narrowed into an Integer variable.
        WW_ID = Convert.ToInt64(txtid.Text)


        ' Passes a single-record query through the session to LISTTEACHERIMAGE.ASPX, which
        ' receives it by Server.Transfer.
        Session("LOCAPAGE") = " select ID,姓名,相片,相片长度,相片格式,相片名称,备注,科组 from CSD WHERE ID=" & WW_ID
        Server.Transfer("LISTTEACHERIMAGE.ASPX")
    End Sub
End Class
