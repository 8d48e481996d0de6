''' <summary>
''' Login dialog that collects a server address and a database name, saves them to sqlserver.txt,
''' and opens USEMA through either a web service or a local SQL Server Express database file. On
''' load it lists the SQL Server instances it can find and restores the last saved server and
''' database from the text file. It then reads the unit name and runs MY_CHECK. MY_CHECK keeps a
''' trial use counter in several encrypted files, or checks a registration file, and disables login
''' when the check fails. The login handler stores its choices in shared globals (server address,
''' subject names, connection strings and mode flags) before hiding this form and showing USEMA
''' modally.
''' </summary>
Friend Class frmLogin
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Only indexes 1 to 5 are used: 1 is the server, 2 and 3 are blank placeholders, 4 is the
    ''' database name and 5 is the port text. They are saved one per line in this order, and the
    ''' load handler reads them back in the same order.
    ''' </summary>
    Dim inbuf(5) As String
    Dim mydirsize As Integer = 4091

    ''' <summary>
    ''' End terminates the whole application, not just this dialog.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        End
    End Sub
    Private Sub cmdLogin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLogin.Click
        Dim SDKBFILENAME As String = "xx"
        Dim i As Integer
        Dim j As Short

        Dim mydbstr As String
        Dim mysqlstr As String = "use"
        If Trim(cobServer.Text) = "" Then
            MsgBox("请输入服务器名称")
            Exit Sub
        End If
        inbuf(1) = Trim(cobServer.Text)
        inbuf(2) = " "
        inbuf(3) = " "
        inbuf(4) = Trim(Combo1.Text)
        inbuf(5) = "1433"

        Dim connstr As String
        connstr = Trim(cobServer.Text)

        ' FreeFile supplies an unused file number, and both branches below use it.
        j = FreeFile()
        '写文件产生服务器设置
        If Dir("sqlserver.txt", FileAttribute.Normal) = "" Then

            ' Append creates the file when it is missing and Output truncates an existing one, so
            ' either way the file ends up holding exactly the five lines of inbuf.
            FileOpen(j, "sqlserver.txt", OpenMode.Append)
            For i = 1 To 5
                mydbstr = inbuf(i)
                PrintLine(j, mydbstr)      ' Write string data.

            Next i
            FileClose(j)
        Else
            FileOpen(j, "sqlserver.txt", OpenMode.Output)
            For i = 1 To 5
                mydbstr = inbuf(i)
                PrintLine(j, mydbstr)      ' Write string data.

            Next i
            FileClose(j)
        End If
        httpsqpip = Trim(cobServer.Text)
        Dim ipaddr As String
        Dim dbname As String
        ipaddr = Trim(cobServer.Text)
        dbname = Trim(Combo1.Text)
        MY_KIM_CONS_NAME = Trim(Combo1.Text)
        ' Takes the first two characters of the database name and appends 科; for example, "数学题库"
        ' gives "数学科".
        MY_KIM_CONS = Mid(Trim(Combo1.Text), 1, 2) + "科"
        Try
            '进入WEB服务的题库
            If WEBButton.Checked = True Then
                If myinteintconn("http://" & httpsqpip & "/sqltqService.asmx") = True Then
                    WEBSERVERorSQLSERVER = True
                    ' ShowDialog blocks until USEMA closes, and this form stays hidden after that.
                    Me.Hide()
                    USEMA.ShowDialog()
                Else
                    MsgBox(httpsqpip & "地址的WEB服务器没有运行")
                End If
            End If
            If SCEButton.Checked = True Then
                Dim sqlConn As System.Data.SqlClient.SqlConnection
                ' Attaches DATA\<database name>.MDF under the startup folder to a local SQLEXPRESS
                ' user instance, so the database text must match an existing file name.
                SQLDATACONNSTRING = "Data Source=.\SQLEXPRESS;AttachDbFilename=" & Application.StartupPath & "\DATA\" & MY_KIM_CONS_NAME & ".MDF;Integrated Security=True;Connect Timeout=130;User Instance=True"
                LINQTOSQLDATACONNSTRING = SQLDATACONNSTRING
                sqlConn = New Data.SqlClient.SqlConnection(SQLDATACONNSTRING)
                Try
                    ' The mode flags are set before the open attempt, so they stay set even if the
                    ' connection fails.
                    WEBSERVERorSQLSERVER = False
                    WEBSERVERorSQLSERVER_SCE = True
                    ' The connection is opened and closed only as a test; on failure the message
                    ' is shown and the login form stays visible.
                    sqlConn.Open()
                    sqlConn.Close()
                    Me.Hide()
                    USEMA.ShowDialog()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try




            End If
        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub
    Private Sub frmLogin_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load

        Dim oSqlDSEnum As System.Data.Sql.SqlDataSourceEnumerator

        oSqlDSEnum = System.Data.Sql.SqlDataSourceEnumerator.Instance

        Dim dtable As DataTable
        Dim drow As DataRow

        'Get the datatable of DataSource available
        Try
        ' Any failure while enumerating servers is swallowed, so the form still loads with an
        ' empty or partial list.
        dtable = oSqlDSEnum.GetDataSources

        cobServer.Items.Clear()

        ' Column 0 holds the server name and column 1 the instance name. A default instance has
        ' DBNull there and is listed by server alone, while a named instance becomes
        ' server\instance.
        For Each drow In dtable.Rows
            If TypeOf (drow.Item(1)) Is DBNull Then
                cobServer.Items.Add(drow.Item(0))
            Else
                cobServer.Items.Add(drow.Item(0) & "\" & drow.Item(1))
            End If
        Next
        Catch ex As Exception
        End Try
        Dim i As Integer
        Dim j As Short
        ' Cleared first so that slots missing from a short file read as empty strings.
        For i = 1 To 5
            inbuf(i) = ""

        Next i
        '设置数据库连接
        If Dir("sqlserver.txt", FileAttribute.Normal) <> "" Then
            j = FreeFile()
            FileOpen(j, "sqlserver.txt", OpenMode.Input)
            i = 1
            Do While Not EOF(j)
                inbuf(i) = LineInput(j)
                i = i + 1
            Loop
            FileClose(j)
            ' Only the server (slot 1) and the database (slot 4) are restored into the form.
            cobServer.Text = Trim(inbuf(1))
            '其他两个作废SA和PASSWD
            Combo1.Text = Trim(inbuf(4))
        End If
        Me.Height = 194
        fraLogin.Height = 161
        lblServer.Text = "WEB地址:(http://)"
        If Dir(Application.StartupPath & "\单位名称.JWGL", FileAttribute.Normal) <> "" Then
            MY_MAIN_school = READTEXT(Application.StartupPath & "\单位名称.JWGL")

        End If
        ' Runs last, after the form is set up, so that it can disable the buttons.
        MY_CHECK()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFileDialog1.DefaultExt = "RTF"
        OpenFileDialog1.Filter = "RTF文件|*.RTF"

        ' The list form is shown before the file dialog, and the chosen RTF loads into its RTextTQ
        ' box; on cancel it stays open without the file.
        MY_TQ_LIST111.Show()
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            MY_TQ_LIST111.RTextTQ.LoadFile(OpenFileDialog1.FileName, RichTextBoxStreamType.RichText)
        End If
    End Sub
    Private Sub MY_CHECK()


        Dim mycodestring As String = ""
        Dim findval2str As String = ""
        Dim findval2 As Short = 0
        Dim MY_MEM_STR As String = ""
        Dim MY_FINDVAL As Short = 0
        Dim MY_FIND_WIN_WIN As String = ""
        Dim MY_FIND_SON As Short = 0
        Dim MY_FIND_WINVFP As String = ""
        Dim MY_FIND_WINSER As String = ""
        Dim MY_FIND_WINVFPMIN As Short = 0
        Dim MY_WENJIAN_VAL As Short = 0
        Dim MY_WINVFP_VAL As String = ""
        Dim MY_WINSER_VAL As String = ""
        Dim MY_FIND_WINVFPIN As String = ""
        Dim MY_FIND_WINSERIN As Short = 0

        Dim myreadstr As String
        Dim mywritestr As String
        MY_FILEPATH = Application.StartupPath
        ' Drive letter of the startup path; for example, a path starting with "D:" gives "D:".
        myreadstr = Mid(MY_FILEPATH, 1, 1) + ":"
        Try
            getval = getdriveserial(myreadstr)
        Catch exval As Exception
            getval = 0
        End Try
        ' When no drive serial is available, a substitute number is generated once and stored
        ' encrypted in jwgl.998, so later runs reuse the same value.
        If getval = 0 Then
            If Dir(MY_FILEPATH & "\jwgl.998", FileAttribute.Normal) = "" Then

                Dim ba As Long
                Dim bb As Long
                Dim bc As String
                ba = 30 * getrandomnumbr(1, 99) + 235
                bb = 40 * getrandomnumbr(1, 99) + 134
                ' For example, random values 2 and 3 give ba = 295 and bb = 254, so bc = "295254";
                ' Trim removes the leading space that Str adds.
                bc = Trim(Str(ba)) + Trim(Str(bb))
                If Len(bc) >= 9 Then
                    MY_MEM_STR = Mid(bc, 1, 9)
                Else
                    MY_MEM_STR = bc
                End If
                getval = Val(MY_MEM_STR)
                mywritestr = MY_MEM_STR
                EncryptFile1(mywritestr, MY_FILEPATH & "\jwgl.998", "opr78g3e")

            Else
                findval2str = DecryptFile1(MY_FILEPATH & "\jwgl.998", "opr78g3e")
                getval = Val(findval2str)
            End If

        End If
        ' A missing registration file means trial mode, where each launch increments the use
        ' counter.
        If Dir(MY_FILEPATH & "\教学平台注册码.JWGL", FileAttribute.Normal) = "" Then

            MY_WINVFP_VAL = MY_FILEPATH + "\WINVFP.DLL"
            MY_WINSER_VAL = Environment.GetFolderPath(Environment.SpecialFolder.System) + "\WINSERVER.DLL"
            Dim ffin As Integer = 0
            Dim MY_FILE_C As String
            ' Picks the second logical drive for the third counter copy. With only one drive,
            ' MY_FIND_WIN_WIN stays empty and is never written below.
            For Each MY_FILE_C In Environment.GetLogicalDrives
                If ffin = 1 Then
                    MY_FIND_WIN_WIN = MY_FILE_C + "\WINBOOT.DLL"
                    Exit For
                End If
                ffin = ffin + 1
            Next
            If Dir(MY_WINVFP_VAL, FileAttribute.Normal) <> "" Then
                MY_FIND_WINVFP = DecryptFile1(MY_WINVFP_VAL, "jwglsong")
            End If
            If Dir(MY_WINSER_VAL, FileAttribute.Normal) <> "" Then
                MY_FIND_WINSER = DecryptFile1(MY_WINSER_VAL, "jwglsong")
            End If
            If Dir(MY_FIND_WIN_WIN, FileAttribute.Normal) <> "" Then
                MY_FIND_WINVFPIN = DecryptFile1(MY_FIND_WIN_WIN, "jwglsong")
            End If
            ' The counter is the largest of the three stored values, and an unreadable or missing
            ' copy counts as 0; for example, values 5, 7 and 6 give 7.
            If Val(MY_FIND_WINVFP) >= Val(MY_FIND_WINSER) Then
                MY_FIND_WINVFPMIN = Val(MY_FIND_WINVFP)
            Else
                MY_FIND_WINVFPMIN = Val(MY_FIND_WINSER)
            End If
            If (MY_FIND_WINVFPMIN < Val(MY_FIND_WINVFPIN)) Then
                MY_FIND_WINVFPMIN = Val(MY_FIND_WINVFPIN)
            End If
            MY_MEM_STR = Trim(Str(MY_FIND_WINVFPMIN + 1))
            ' At 100 or more, the first two copies are still incremented, both buttons are
            ' disabled, Dialog is shown and the application ends.
            If MY_FIND_WINVFPMIN >= 100 Then
                Button1.Enabled = False
                cmdLogin.Enabled = False
                EncryptFile1(MY_MEM_STR, MY_WINVFP_VAL, "jwglsong")
                EncryptFile1(MY_MEM_STR, MY_WINSER_VAL, "jwglsong")
                Dialog.ShowDialog()
                End
            End If
            ' Below the limit, counter + 1 is written to every copy; for a counter of 7, the
            ' message reports 93 uses left.
            MY_MEM_STR = Trim(Str(MY_FIND_WINVFPMIN + 1))
            EncryptFile1(MY_MEM_STR, MY_WINVFP_VAL, "jwglsong")
            EncryptFile1(MY_MEM_STR, MY_WINSER_VAL, "jwglsong")
            If MY_FIND_WIN_WIN <> "" Then
                EncryptFile1(MY_MEM_STR, MY_FIND_WIN_WIN, "jwglsong")
            End If

            MsgBox("你还有" + Str(100 - MY_FIND_WINVFPMIN) + "次试使用次数,请注册")
        Else
            ' In registered mode, the decrypted value must equal a number derived from getval. On
            ' a mismatch only the buttons are disabled and Dialog is shown, and unlike the trial
            ' branch the application keeps running.
            MY_FIND_WINSER = DecryptFile1(MY_FILEPATH & "\教学平台注册码.JWGL", "bghdsong")
            If Math.Abs(Int((getval - 1034678) / 4)) + 324 <> Val(MY_FIND_WINSER) Then
                Button1.Enabled = False
                cmdLogin.Enabled = False
                Dialog.ShowDialog()
            End If
        End If

    End Sub

    Private Sub SCEButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCEButton.CheckedChanged
        ' Tracks the selected mode; cmdLogin_Click sets the flag again for whichever mode it
        ' actually connects with.
        WEBSERVERorSQLSERVER = False
    End Sub

    Private Sub WEBButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WEBButton.CheckedChanged
        WEBSERVERorSQLSERVER = True
    End Sub
End Class
