Imports System.Data.OleDb
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Image
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls


''' <summary>
''' Shared helpers for an ASP.NET site. They choose and store database connection strings, read and
''' save tables through ADO.NET, handle uploaded files and downloads, DES-encrypt strings and files,
''' draw GDI+ charts, and write HTML or Excel-typed exports and printable pages. All state lives in
''' module-level fields, so every request in the process shares it, and each loader routine
''' overwrites it in place. checknemeschool chains the main path: it points the connection fields at
''' the attached SQL Express file, reads the school name through READ_table, and ends in MY_CHECK.
''' MY_CHECK compares a decrypted file value with a number derived from the disk serial and may call
''' MY_CHECKnew12_sql, which advances an encrypted counter through Encrypt and Decrypt. The
''' page-writing routines clear the response, write their own output and end it, so nothing the
''' calling page would render reaches the browser.
''' </summary>
Public Module Module1
    ''' <summary>
    ''' Connection strings filled by the loader routines below. ODEDBSQL_2005, ODEDBSQL_2000,
    ''' ACC_pageload and ACCvsVFP_pageload each set adoconnid, sqlconnid, vfpadoconnid and
    ''' VfpSqlConnectionString, and only ODEDBSQL_2005 sets linqsqlconnid. checknemeschool and
    ''' MY_CHECKnew12_sql read sqlconnid. As module fields they hold a single value for the whole
    ''' process, so the loader called last decides the target for every request.
    ''' </summary>
    Public adoconnid As String = ""
    Public sqlconnid As String
    Public linqsqlconnid As String
    Public vfpadoconnid As String
    Public VfpSqlConnectionString As String
    Public MYID
    ''' <summary>
    ''' Line buffer for ODEDBSQL_2000. Index 0 is never used, and indexes 1 to 5 receive the first
    ''' five lines of sqlserver.txt in order.
    ''' </summary>
    Public inbuf(5) As String
    Public RDOSERVER As String
    Public MY_SERVERDATA As String
    Public RDOSERVER_TG As String
    Public SFWVILISBN As String = "V7.0"
    ''' <summary>
    ''' Set to True only by ACCvsVFP_pageload, once VFPserver.txt was found and the FoxPro
    ''' connection string was built. Nothing in this module sets it back.
    ''' </summary>
    Public setsqlorvfpboot As Boolean = False
    ''' <summary>
    ''' Filled by checknemeschool from the first row of the SCHOOLNAME table. It keeps its previous
    ''' value when that table is empty or cannot be read.
    ''' </summary>
    Public SCHOOL_NAME As String
    Public SqlPassword As String
    Public UID As String
    Public FILEPATH_LEN As Integer
    ''' <summary>
    ''' Folder prefix for the text and data files that ODEDBSQL_2000, ACCvsVFP_pageload and MY_CHECK
    ''' look up. The first two append a bare file name such as sqlserver.txt, while MY_CHECK appends
    ''' paths that begin with a backslash. ACC_pageload and ODEDBSQL_2005 declare a local variable
    ''' of the same name, so they never change this field.
    ''' </summary>
    Public MY_FILEPATH As String
    Public ADOCONNERRCHAR As String
    ''' <summary>
    ''' Number set by MY_CHECK, either from the volume serial or from its fallback file when the
    ''' serial can't be read. MY_CHECK compares a value derived from it with the decrypted
    ''' registration number.
    ''' </summary>
    Public getval As Integer
    ''' <summary>
    ''' True after ACC_pageload or ACCvsVFP_pageload point the connection fields at an Access (Jet)
    ''' file. Nothing here resets it to False.
    ''' </summary>
    Public SETSQLasACCES As Boolean = False
    ''' <summary>
    ''' Entry check for a page. It points the connection fields at the attached SQL Express file,
    ''' loads the school name, and returns whatever MY_CHECK decides. An empty SCHOOLNAME table
    ''' marks the session as a first run and transfers to the setup page. Because READ_table returns
    ''' an empty table instead of raising, a failed query takes the same path.
    ''' </summary>
    Public Function checknemeschool(ByVal mypage As System.Web.UI.Page) As Boolean
        ' Must run before the query, because it is what puts the SQL Express string into
        ' sqlconnid. Any value set earlier by another loader is overwritten here.
        ODEDBSQL_2005(mypage)
        Try
            ' The query text is stored under the session key my_sql and read back from there for
            ' the call below, so it stays in the session after this request.
            mypage.Session("my_sql") = "SELECT * FROM SCHOOLNAME "
            Dim tabtab As DataTable
            ' READ_table swallows failures during open and fill and returns an empty table, so a
            ' database that can't be reached falls into the Else branch. A connection string
            ' SqlClient can't parse throws before READ_table's Try; the Catch below swallows it,
            ' and SCHOOL_NAME stays unchanged.
            tabtab = READ_table(mypage.Session("my_sql"), sqlconnid)
            If tabtab.Rows.Count <> 0 Then
                ' Only the first row is used, and the column name must match the table exactly.
                SCHOOL_NAME = (tabtab.Rows(0)("学校名称"))
            Else
                ' Session flag for the page the request is handed to. Server.Transfer runs that
                ' page in place of this one.
                mypage.Session("jwgl_log_user") = "第一次运行"
                mypage.Server.Transfer("aspfile/myschool.ASPX")
            End If
        Catch ex As Exception
        End Try
        ' Reached on the paths that do not transfer, whether or not the name was found. MY_CHECK's
        ' Boolean becomes this function's result.
        checknemeschool = MY_CHECK(mypage)
    End Function
    ''' <summary>
    ''' Switches every connection field to an Access database in the site's data folder, through the
    ''' Jet 4.0 OLE DB provider, and sets SETSQLasACCES. The string is in OLE DB form, with a
    ''' Provider keyword. It therefore suits the OleDb-based WJBM_UPDATE and CSDJFZJ_UPDATE rather
    ''' than the SqlClient-based READ_table, INasDEL and WJNAME_UPDATE.
    ''' </summary>
    Private Sub ACC_pageload(ByVal MYPAGE As System.Web.UI.Page)

        ' Local variable that hides the module field of the same name. The field is left
        ' untouched.
        Dim MY_FILEPATH As String
        ' A relative path passed to MapPath is resolved against the folder of the page currently
        ' executing, so the physical file depends on which page calls this.
        MY_FILEPATH = MYPAGE.Server.MapPath("data/webdata51.Mdb")
        ' Persist Security Info=True keeps the password readable in the connection's
        ' ConnectionString after it has been opened.
        adoconnid = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + MY_FILEPATH + ";Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        ' The same text goes into every field, so whichever field a caller reads, it reaches this
        ' one file.
        sqlconnid = adoconnid
        vfpadoconnid = adoconnid
        VfpSqlConnectionString = adoconnid
        SETSQLasACCES = True
    End Sub

    ''' <summary>
    ''' Points all five connection fields at the SQL Server data file in data/. The local SQLEXPRESS
    ''' instance attaches the file as a user instance under Windows authentication. SETSQLasACCES
    ''' and setsqlorvfpboot keep whatever values they had.
    ''' </summary>
    Private Sub ODEDBSQL_2005(ByVal MYPAGE1 As Page)
        Dim MY_FILEPATH As String

        MY_FILEPATH = MYPAGE1.Server.MapPath("data/sqldata2011.MDF")
        ' With AttachDbFilename and User Instance=True, the express engine attaches the .MDF when
        ' the first connection opens. Connect Timeout=60 gives that first open up to 60 seconds.
        linqsqlconnid = "Data Source=.\SQLEXPRESS;AttachDbFilename=" + MY_FILEPATH + ";Integrated Security=True;Connect Timeout=60;User Instance=True"
        adoconnid = linqsqlconnid
        sqlconnid = adoconnid
        vfpadoconnid = adoconnid
        VfpSqlConnectionString = sqlconnid


    End Sub
    ''' <summary>
    ''' Builds an OLE DB-style SQL Server connection string from the five-line text file at
    ''' MY_FILEPATH + sqlserver.txt. The lines hold the server, the user, the password, the database
    ''' and a number, in that order. When the file is absent the response is cleared and ended, so
    ''' the client receives an empty page.
    ''' </summary>
    Private Sub ODEDBSQL_2000(ByVal MYPAGE As System.Web.UI.Page)
        Dim X As Integer
        Dim FHANDLE As Short

        ' Blanks the old values first, so a file with fewer than five lines leaves the missing
        ' entries empty rather than keeping those from an earlier call.
        For X = 1 To 5
            inbuf(X) = ""
        Next
        ' Dir returns the file name when the file exists and an empty string when it does not.
        If Dir(MY_FILEPATH + "sqlserver.txt") <> "" Then
            ' FreeFile supplies an unused file number for the VB runtime file functions. The
            ' number stays taken until FileClose releases it.
            FHANDLE = FreeFile()
            FileOpen(FHANDLE, MY_FILEPATH + "sqlserver.txt", OpenMode.Input)
            X = 1
            ' Copies lines into inbuf starting at index 1. The file may hold at most five lines,
            ' because inbuf's upper bound is 5 and a sixth line would index past it.
            Do Until EOF(FHANDLE)
                inbuf(X) = LineInput(FHANDLE)
                X = X + 1
            Loop
            FileClose(FHANDLE)
            RDOSERVER = Trim(inbuf(1))
            UID = Trim(inbuf(2))
            SqlPassword = Trim(inbuf(3))
            MY_SERVERDATA = Trim(inbuf(4))
            ' Val parses the leading number, and the Double it returns is stored in a String
            ' field. Example: a line ' 12 ' becomes Val('12') = 12, so RDOSERVER_TG holds '12'.
            RDOSERVER_TG = Val(Trim(inbuf(5)))
            ' The values are inserted unquoted, so none of the five lines may contain a semicolon.
            ' A semicolon would start a new keyword in the string.
            adoconnid = "DRIVER=SQL Server;SERVER=" + RDOSERVER + ";UID=" + UID + ";PWD=" + SqlPassword + ";DATABASE=" + MY_SERVERDATA + ";Provider='SQLOLEDB'"
            sqlconnid = adoconnid
            vfpadoconnid = adoconnid
            VfpSqlConnectionString = sqlconnid
        Else
            ' Clear drops anything already buffered, and End stops the request, so the caller's
            ' page renders nothing.
            MYPAGE.Response.Clear()
            MYPAGE.Response.End()
        End If

    End Sub

    ''' <summary>
    ''' Sets the main connection fields to an Access file (webdata40.Mdb). If VFPserver.txt exists
    ''' under MY_FILEPATH, it then points vfpadoconnid and VfpSqlConnectionString at the Visual
    ''' FoxPro database container jwgl31.dbc, in the folder named by that file's first line. Without
    ''' the file it transfers to a page for entering the FoxPro path.
    ''' </summary>
    Private Sub ACCvsVFP_pageload(ByVal mypage As System.Web.UI.Page)
        Dim FHANDLE As Short
        Dim mdbfilepath As String
        Dim vfpdatapath As String
        mdbfilepath = mypage.Server.MapPath("data/webdata40.Mdb")
        adoconnid = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + mdbfilepath + ";Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        sqlconnid = adoconnid
        vfpadoconnid = adoconnid
        VfpSqlConnectionString = adoconnid
        SETSQLasACCES = True
        FHANDLE = 0
        vfpdatapath = ""
        ' Until this branch runs, the FoxPro fields hold the Jet string set just above; they are
        ' replaced only when the text file exists.
        If Dir(MY_FILEPATH + "VFPserver.txt") <> "" Then
            FHANDLE = FreeFile()
            FileOpen(FHANDLE, MY_FILEPATH + "VFPserver.txt", OpenMode.Input)
            ' An empty file leaves vfpdatapath empty, and the driver then gets jwgl31.dbc with no
            ' folder in front of it.
            If Not EOF(FHANDLE) Then
                ' Only the first line is read. The DBC name is appended directly, so the folder
                ' must end with a path separator, e.g. 'D:\vfp\' + 'jwgl31.dbc'.
                vfpdatapath = Trim(LineInput(FHANDLE))
            End If
            FileClose(FHANDLE)
            ' Keywords for the FoxPro ODBC driver. Exclusive=No opens the tables shared, Null=Yes
            ' allows null values, and Deleted=Yes leaves out records marked as deleted.
            vfpadoconnid = "Driver={Microsoft Visual FoxPro Driver};UID=;PWD=;SourceDB=" + vfpdatapath + "jwgl31.dbc;SourceType=DBC;Exclusive=No;BackgroundFetch=Yes;Collate=Machine;Null=Yes;Deleted=Yes;Provider =MSDataShape"
            VfpSqlConnectionString = vfpadoconnid
            setsqlorvfpboot = True
        Else
            ' Server.Transfer hands the request over to the named page.
            mypage.Server.Transfer("aspfile/vfpdatapath.ASPX")
        End If

    End Sub
    Public Sub MYCONNADO()

    End Sub
    Public Sub MYCONNADOvfp()

    End Sub
    ''' <summary>
    ''' Copies the file posted through an HtmlInputFile into a byte array. ReDim takes an upper
    ''' bound, so the array is one element longer than the content: one zero byte when nothing was
    ''' posted, otherwise ContentLength + 1 bytes with the last one left zero. Use filefideldlength
    ''' for the real size, for example as deliverfile's length argument.
    ''' </summary>
    Public Function getbytearrayfromfilefield(ByVal filefield As HtmlInputFile) As Byte()
        Dim data() As Byte
        Dim filelen As Integer
        ReDim data(filelen)
        ' Make sure a file has been uploaded.
        If Not filefield.PostedFile Is Nothing Then
            ' Get size in bytes of file field
            filelen = filefield.PostedFile.ContentLength
            ' Make array large enough to hold entire file
            ReDim data(filelen)
            ' Get a Stream object so data can be read
            Dim filestream As Stream = filefield.PostedFile.InputStream
            ' Read file into byte array
            filestream.Read(data, 0, filelen)
        End If
        ' Return file as byte array
        Return data
    End Function
    ''' <summary>
    ''' Returns the MIME type the browser reported for the upload, or an empty string when no file
    ''' was posted. The value comes from the client and is passed on unchanged.
    ''' </summary>
    Public Function filefideldtype(ByVal filefield As HtmlInputFile) As String
        Dim type As String = ""
        If Not filefield.PostedFile Is Nothing Then
            ' Get content type of file field
            type = filefield.PostedFile.ContentType
        End If
        Return type
    End Function
    ''' <summary>
    ''' Drops any client folder from the posted name by taking what follows the last backslash.
    ''' Example: 'C:\docs\a.doc' has its last backslash at position 8, so Mid from 9 gives 'a.doc'.
    ''' A name with no backslash makes InStrRev return 0, and Mid from 1 returns the name whole.
    ''' </summary>
    Public Function filefideldfilename(ByVal filefield As HtmlInputFile) As String
        Dim filename As String = ""
        If Not filefield.PostedFile Is Nothing Then
            ' Get file name without the client path
            filename = Mid(filefield.PostedFile.FileName, InStrRev(filefield.PostedFile.FileName, "\") + 1)
        End If
        Return filename
    End Function
    ''' <summary>
    ''' Byte count of the upload, or 0 when nothing was posted. This is the exact content size, one
    ''' less than the array getbytearrayfromfilefield returns.
    ''' </summary>
    Public Function filefideldlength(ByVal filefield As HtmlInputFile) As Integer
        Dim length As Integer = 0
        If Not filefield.PostedFile Is Nothing Then
            ' Get size in bytes of file field
            length = filefield.PostedFile.ContentLength
        End If
        Return length
    End Function
    ''' <summary>
    ''' Replaces the page's output with the given bytes, then ends the response. Only the first
    ''' lenght bytes of data are sent. A non-empty downloadfilename adds an attachment header, with
    ''' the name URL-encoded so that non-ASCII characters fit in the header.
    ''' </summary>
    Public Sub deliverfile(ByVal page As Page, ByVal data() As Byte, ByVal type As String, ByVal lenght As Integer, Optional ByVal downloadfilename As String = "")
        Dim response As HttpResponse = page.Response
        ' Clear any other output to browser
        response.Clear()
        ' Allow buffering
        response.Buffer = True
        ' Gets or sets the HTTP character set of the output stream.
        response.ContentEncoding = System.Text.Encoding.GetEncoding("GB2312")
        response.ContentType = type
        If downloadfilename <> "" Then

            response.AddHeader("content-disposition", "attachment;filename=" & HttpUtility.UrlEncode(downloadfilename))

        End If
        ' Writing to OutputStream sends the bytes as they are. ContentEncoding applies only to
        ' text written through Response.Write.
        response.OutputStream.Write(data, 0, lenght)
        ' Mono lets the callers' On Error Resume Next swallow End's abort, so the page would append its HTML.
        response.Flush() : response.SuppressContent = True
        ' End stops the request. On the .NET Framework it raises ThreadAbortException, so
        ' statements after the call in the caller normally do not run.
        response.End()
        response = Nothing
    End Sub
    ''' <summary>
    ''' Turns a drive's volume serial into an Integer of at most nine digits. It asks WMI for the
    ''' Win32_LogicalDisk entry of the drive, takes the VolumeSerialNumber text, and joins the
    ''' decimal character codes of every character except the last. Example: for the text '1A2B',
    ''' the codes 49, 65 and 50 give '496550', so the result is 496550.
    ''' </summary>
    Public Function getdriveserial(ByVal driceletter As String) As Integer
        Dim weibiao, xs, jies, Val2 As Integer
        Dim tamp_string, val1 As String
        Dim diskpan As ManagementObject
        ' The drive name goes into the WMI object path as given, so it must include the colon, as
        ' MY_CHECK supplies it. Get throws when no such drive exists, and MY_CHECK catches that.
        diskpan = New ManagementObject("Win32_logicaldisk='" + driceletter + "'")
        diskpan.Get()
        tamp_string = Trim(diskpan.Properties("VolumeSerialNumber").Value())
        jies = Len(tamp_string)
        xs = 1
        val1 = ""
        ' The loop stops at jies - 1, so the last character of the serial never contributes.
        While xs <= (jies - 1)
            ' Str puts a leading space before a positive number, and Trim removes it before the
            ' digits are appended.
            val1 = val1 + Trim(Str(Asc(Mid(tamp_string, xs, 1))))
            xs = xs + 1
        End While
        ' Keeping at most nine digits holds the value below Integer.MaxValue (2,147,483,647). A
        ' ten-digit string could exceed it.
        If Len(val1) >= 9 Then
            Val2 = Val(Mid(val1, 1, 9))
        Else
            Val2 = Val(val1)
        End If
        getdriveserial = Val2
    End Function

    ''' <summary>
    ''' Reads a whole text file into one string. File.OpenText decodes it as UTF-8, and a missing
    ''' file throws to the caller.
    ''' </summary>
    Public Function READTEXT(ByVal FILENAME As String) As String
        Dim st As StreamReader
        Dim strContent As String

        st = File.OpenText(FILENAME)  '打开文件
        strContent = st.ReadToEnd()  '读取文件内容
        st.Close()                   '关闭读取的文件  
        Return strContent

    End Function
    ''' <summary>
    ''' Creates the file or overwrites an existing one, then writes the text as UTF-8 with no line
    ''' break added.
    ''' </summary>
    Public Sub WRITETEXTTOFILE(ByVal FILENAME As String, ByVal TEXT As String)

        Dim oWrite As StreamWriter = File.CreateText(FILENAME) '创建文件
        oWrite.Write(TEXT)        '写入数据
        oWrite.Close()            '关闭文件

    End Sub
    ''' <summary>
    ''' Encrypts a string with DES and writes the ciphertext to a file, replacing any existing file.
    ''' The key string supplies both the key and the IV, so it must be exactly eight ASCII
    ''' characters, the only length DES accepts. DecryptFile1 with the same key reverses it.
    ''' </summary>
    Public Sub EncryptFile1(ByVal sInputText As String, ByVal sOutputFilename As String, ByVal sKey As String)
        Dim fsOutput As New System.IO.FileStream(sOutputFilename, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        Dim desprovider As New DESCryptoServiceProvider
        desprovider.Key = System.Text.Encoding.ASCII.GetBytes(sKey)
        desprovider.IV = System.Text.Encoding.ASCII.GetBytes(sKey)
        Dim encrypto As ICryptoTransform = desprovider.CreateEncryptor()
        Dim cryptostream1 As New System.Security.Cryptography.CryptoStream(fsOutput, encrypto, System.Security.Cryptography.CryptoStreamMode.Write)
        ' Each character becomes one byte through its Asc code, so only characters with codes 0 to
        ' 255 are accepted; Convert.ToByte throws on anything else. Example: '12' becomes the
        ' bytes 49 and 50.
        Dim btarray(sInputText.Length - 1) As Byte
        Dim i As Int32 = 0
        Dim xx As Int32 = 1
        For i = 0 To sInputText.Length - 1
            btarray(i) = Convert.ToByte(Asc(Mid(sInputText, xx, 1)))
            xx = xx + 1
        Next
        cryptostream1.Write(btarray, 0, btarray.Length)
        ' Must come before fsOutput.Close. Closing the CryptoStream writes the final padded block
        ' into the file and closes the underlying file stream as well.
        cryptostream1.Close()
        fsOutput.Close()
    End Sub
    ''' <summary>
    ''' Reads a file written by EncryptFile1, DES-decrypts it and returns the plain text. Any
    ''' failure, such as a missing file, a wrong key or bad padding, is swallowed and yields an
    ''' empty string. Callers therefore cannot tell a failure from an empty plaintext.
    ''' </summary>
    Public Function DecryptFile1(ByVal sInputFilename As String, ByVal sKey As String) As String
        Dim sPlainText As String = ""
        Try
            Dim desprovider As New System.Security.Cryptography.DESCryptoServiceProvider
            desprovider.Key = System.Text.Encoding.ASCII.GetBytes(sKey)
            desprovider.IV = System.Text.Encoding.ASCII.GetBytes(sKey)
            Dim decrypto As System.Security.Cryptography.ICryptoTransform = desprovider.CreateDecryptor()
            Dim fsread As New System.IO.FileStream(sInputFilename, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim cryptostream2 As New System.Security.Cryptography.CryptoStream(fsread, decrypto, System.Security.Cryptography.CryptoStreamMode.Read)
            ' Decodes with the machine's default ANSI code page, so bytes below 128 read back as
            ' the same characters EncryptFile1 took them from.
            sPlainText = New System.IO.StreamReader(cryptostream2, System.Text.Encoding.Default).ReadToEnd
            fsread.Close()
        Catch ex As Exception
        End Try
        DecryptFile1 = sPlainText
    End Function

    ''' <summary>
    ''' DES-encrypts a string into a byte array, with the key string serving as both key and IV, so
    ''' it must be eight ASCII characters. StreamWriter encodes the text as UTF-8, and WriteLine
    ''' adds CR LF. Decrypt therefore returns the text with a trailing line break, which
    ''' MY_CHECKnew12_sql trims off.
    ''' </summary>
    Function Encrypt(ByVal PlainText As String, ByVal keystr As String) As Byte()
        'Declare the DESCryptoServiceProvider object
        'that will do the actual encryption.
        'Set its key and initialization vector.
        Dim DES As New DESCryptoServiceProvider
        DES.Key = System.Text.Encoding.ASCII.GetBytes(keystr)
        DES.IV = System.Text.Encoding.ASCII.GetBytes(keystr)

        'We need a MemoryStream to hold
        'the encryption.
        Dim MS As New MemoryStream()

        'We need a CryptoStream to transform the
        'data with the DESCryptoServiceProvider object.
        'It will transform and write to the MemoryStream.
        Dim CS As New CryptoStream(MS, DES.CreateEncryptor, CryptoStreamMode.Write)

        'We need a StreamWriter to convert and
        'write the PlainText via the CryptoStream.
        Dim SW As New StreamWriter(CS)

        'Write the encrypted data with SW.
        'This input is sent to the CryptoStream by SW.
        'The CryptoStream transforms the data with the
        '  <DESCryptoServiceProvider>  object
        ' and sends it to the <MemoryStream>.
        SW.WriteLine(PlainText)
        ' Closing SW also closes CS, which writes the final padded block into MS. Reading MS
        ' before this point would miss that block.
        SW.Close()
        CS.Close()

        'Get the encrypted data from the MemoryStream.
        Dim arrEncrypted() As Byte = MS.ToArray

        'Clean up.
        MS.Close()

        'Return the encrypted data.
        Return arrEncrypted
    End Function
    ''' <summary>
    ''' Reverses Encrypt for the same key and reads the result as UTF-8 text. Any exception, such as
    ''' invalid padding from a wrong key, yields an empty string.
    ''' </summary>
    Function Decrypt(ByVal CypherText() As Byte, ByVal keystr As String) As String
        Dim sPlainText As String = ""
        Try
            Dim DES As New DESCryptoServiceProvider
            DES.Key = System.Text.Encoding.ASCII.GetBytes(keystr)
            DES.IV = System.Text.Encoding.ASCII.GetBytes(keystr)
            Dim MS As New MemoryStream(CypherText)
            Dim CS As New CryptoStream(MS, DES.CreateDecryptor, CryptoStreamMode.Read)
            Dim SR As New StreamReader(CS)
            sPlainText = SR.ReadToEnd()
            SR.Close()
            CS.Close()
            MS.Close()
            MS.Close()
        Catch ex As Exception
        End Try
        Return sPlainText
    End Function

    ''' <summary>
    ''' Returns a number from low to high inclusive, because Random.Next excludes its upper bound:
    ''' with the defaults, Next(1, 101) gives 1 to 100. Each call seeds a new generator from the
    ''' clock, so calls made before the clock value changes get the same seed and return the same
    ''' value.
    ''' </summary>
    Public Function getrandomnumbr(Optional ByVal low As Integer = 1, Optional ByVal high As Integer = 100) As Integer
        ' Taking Ticks modulo Int32.MaxValue keeps the seed inside the Integer range the Random
        ' constructor accepts.
        Dim st As New Random(System.DateTime.Now.Ticks Mod System.Int32.MaxValue)
        getrandomnumbr = st.Next(low, high + 1)
    End Function

    ''' <summary>
    ''' Builds a four-character string of random digits, seeded from the clock like getrandomnumbr.
    ''' Next(1, 9) yields only 1 to 8, so 0 and 9 never appear; a possible result is '3718'.
    ''' </summary>
    Public Function mynumbr() As String
        Dim st As New Random(System.DateTime.Now.Ticks Mod System.Int32.MaxValue)
        Dim myoutstr As String
        myoutstr = Trim(Str(st.Next(1, 9)))
        myoutstr = myoutstr + Trim(Str(st.Next(1, 9)))
        myoutstr = myoutstr + Trim(Str(st.Next(1, 9)))
        myoutstr = myoutstr + Trim(Str(st.Next(1, 9)))
        mynumbr = myoutstr
    End Function

    ''' <summary>
    ''' Replaces the page output with a small HTML page showing a title and a message, then ends the
    ''' response. A Refresh meta tag pointing at history.back() returns the browser to the previous
    ''' page after delayinseconds. The arguments are inserted as given, so the text must already be
    ''' valid HTML.
    ''' </summary>
    Public Sub displaymessage(ByVal myobjpage As System.Web.UI.Page, ByVal messagetitle As String, ByVal messagedetaile As String, Optional ByVal pagetitel As String = "Attention!", Optional ByVal delayinseconds As Integer = 2)
        Dim msgtempl As String
        ' Load message template 
        ' or create it
        msgtempl = "<html>" & _
        "<head>" & _
          "<title>%page-title%</title>" & _
          "<META HTTP-EQUIV=""Refresh""" & _
          "CONTENT=""%delay%;url=" & _
          "javascript:history.back();"">" & _
       "</head>" & _
       "<body>" & _
         "<div align=""center""" & _
         "<center>" & _
             "<table border=""0"" cellpadding=""0"" cellspacing=""0""" & _
              " width=""100%""height=""100%>" & _
              "<tr>" & _
                "<td width=""100%>"">" & _
                "<p align =""center""><b><font face=""Arial"" size=""6"">%message-title%</font></b></p>" & _
                "<p align=""center""><font face=""Arial""size=""3""><b>%message-detaile%</b></font>" & _
                "</td>" & _
              "</tr>" & _
             "</table>" & _
         "</center>" & _
     "</dir>" & _
       "</body>" & _
     "</html>"
        ' Plain text replacement applied in order: page title, message title, detail, delay. A
        ' placeholder-like string inside an argument is replaced by a later step. Example: a page
        ' title containing '%delay%' ends up showing the delay number.
        msgtempl = msgtempl.Replace("%page-title%", pagetitel)
        msgtempl = msgtempl.Replace("%message-title%", messagetitle)
        msgtempl = msgtempl.Replace("%message-detaile%", messagedetaile)
        ' Writes whole seconds; the default of 2 gives CONTENT="2;url=..." in the meta tag.
        msgtempl = msgtempl.Replace("%delay%", delayinseconds.ToString)
        myobjpage.Response.Clear()
        myobjpage.Response.Write(msgtempl)
        myobjpage.Response.End()

    End Sub
    ''' <summary>
    ''' Draws a 12-point line chart into a 600 by 444 bitmap and returns it. MYDATAeeee and
    ''' strMYDATA are read at indexes 1 to 12, and index 0 is ignored, so both need an upper bound
    ''' of at least 12. The vertical scale runs from 0 to the larger of ten times MYDATMAX and the
    ''' biggest value, or to 10 when that is 0. strMYDATA2 is a caption below the axis.
    ''' </summary>
    Public Function gotoimg4(ByVal MYDATMAX As Double, ByVal MYDATAeeee() As Double, ByVal strMYDATA() As String, ByVal strMYDATA2 As String) As Drawing.Image
        Dim mybmp As Drawing.Image
        Dim i As Integer
        Dim mydatarey As Double
        Dim y As Integer
        Dim MyHiehtArr() As Integer
        Dim mymyhigh As Single
        Dim myHieht As Integer
        Dim myLeft As Integer
        Dim myWid As Integer
        Dim MyFont As Drawing.Font
        Dim MyFont1 As Drawing.Font
        Dim myDraw As Graphics
        Dim mypena As New Drawing.Pen(Drawing.Color.Red, 1)
        Dim mypen As Drawing.Pen
        Dim mypena1 As New Drawing.Pen(Drawing.Color.SlateBlue, 2)
        Dim mypena2 As New Drawing.Pen(Drawing.Color.SlateBlue, 4)
        mypen = New Drawing.Pen(Drawing.Color.SeaGreen, 2)
        Dim myeddy As Integer
        Dim myeddx As Integer
        Dim mymynum As Integer
        ' MYDATMAX is passed ByVal, so scaling it here leaves the caller's value alone. Example:
        ' MYDATMAX 5 with a biggest value of 80 gives a scale top of 80, while MYDATMAX 10 with
        ' all values under 100 gives 100.
        MYDATMAX = MYDATMAX * 10
        i = 1
        While i <= 12
            If MYDATMAX < MYDATAeeee(i) Then
                MYDATMAX = MYDATAeeee(i)
            End If
            i = i + 1
        End While
        ' Guards the division below, which would otherwise divide by zero when all values and
        ' MYDATMAX are 0.
        If MYDATMAX = 0 Then MYDATMAX = 10
        ' Despite the names, myeddx is the bitmap height (444) and myeddy its width (600), as New
        ' Bitmap(myeddy, myeddx) shows.
        myeddx = 444
        myeddy = 600
        ' Ceiling(444 / 12) = 37. This becomes the top margin applied by TranslateTransform, and
        ' myHieht = 37 * 9 = 333 is the plot height in pixels.
        mymynum = Math.Ceiling(myeddx / 12)
        myLeft = 100
        ReDim MyHiehtArr(12)
        myHieht = mymynum * 9
        ' Pixels per data unit. Example: a scale top of 100 gives 3.33, so a value of 30 maps to
        ' 333 - Ceiling(99.9) = 233, which is 100 pixels above the baseline.
        mymyhigh = myHieht / MYDATMAX
        ' Screen y of each point: the baseline at 333 minus the scaled height, so larger values
        ' get smaller y and sit higher on the image.
        MyHiehtArr(1) = myHieht - Math.Ceiling(MYDATAeeee(1) * mymyhigh)
        MyHiehtArr(2) = myHieht - Math.Ceiling(MYDATAeeee(2) * mymyhigh)
        MyHiehtArr(3) = myHieht - Math.Ceiling(MYDATAeeee(3) * mymyhigh)
        MyHiehtArr(4) = myHieht - Math.Ceiling(MYDATAeeee(4) * mymyhigh)
        MyHiehtArr(5) = myHieht - Math.Ceiling(MYDATAeeee(5) * mymyhigh)
        MyHiehtArr(6) = myHieht - Math.Ceiling(MYDATAeeee(6) * mymyhigh)
        MyHiehtArr(7) = myHieht - Math.Ceiling(MYDATAeeee(7) * mymyhigh)
        MyHiehtArr(8) = myHieht - Math.Ceiling(MYDATAeeee(8) * mymyhigh)
        MyHiehtArr(9) = myHieht - Math.Ceiling(MYDATAeeee(9) * mymyhigh)
        MyHiehtArr(10) = myHieht - Math.Ceiling(MYDATAeeee(10) * mymyhigh)
        MyHiehtArr(11) = myHieht - Math.Ceiling(MYDATAeeee(11) * mymyhigh)
        MyHiehtArr(12) = myHieht - Math.Ceiling(MYDATAeeee(12) * mymyhigh)
        mybmp = New Bitmap(myeddy, myeddx)
        myDraw = Drawing.Graphics.FromImage(mybmp)
        ' Shifts all drawing down 37 pixels, so y = 0 here lies 37 pixels below the bitmap's top
        ' edge, and the baseline at 333 lands at 370 in the bitmap.
        myDraw.TranslateTransform(0.0F, mymynum) 'Translate
        MyFont = New Drawing.Font("宋体", 9, FontStyle.Bold)
        MyFont1 = New Drawing.Font("宋体", 8, FontStyle.Regular)
        ''将图形作为指定背景色的标记返回
        myDraw.Clear(Drawing.Color.AliceBlue)
        mypena.StartCap = Drawing2D.LineCap.ArrowAnchor
        ' Vertical axis at x = 70, with the arrow cap at its start point, the top.
        myDraw.DrawLine(mypena, myLeft - 30, 0, myLeft - 30, myHieht)
        mypena.StartCap = Drawing2D.LineCap.NoAnchor
        mydatarey = MYDATMAX / 10
        y = 0
        i = 0
        ' Eleven ticks and labels, from 0 to the scale top in tenths. i is an Integer, so each
        ' step adds 333 / 10 = 33.3 rounded to 33: ticks land at 0, 33, 66, ..., 330, while the
        ' labels step by exact tenths of the scale.
        While y <= 10
            myDraw.DrawLine(mypena, myLeft - 35, myHieht - i, myLeft - 25, myHieht - i)
            myDraw.DrawString(mydatarey * y, MyFont, Brushes.Red, myLeft - 70, myHieht - i - 4)
            i = i + myHieht / 10
            y = y + 1
        End While
        mypena.EndCap = Drawing2D.LineCap.ArrowAnchor
        ' Horizontal axis along the baseline, from x = 70 to the right edge of the bitmap, with
        ' the arrow at the right end.
        myDraw.DrawLine(mypena, myLeft - 30, myHieht, myeddy, myHieht)
        mypena.EndCap = Drawing2D.LineCap.NoAnchor
        i = 1

        Dim gridiantColor1 As Color
        Dim gridiantColor2 As Color
        Dim myrect As Rectangle
        Dim x1, y1, x2, y2 As Integer
        Dim mystartdata, myeddadata As Integer
        ' Points sit at x = 115, 155, ..., 555, 40 pixels apart. Inside the loop, x1 and y1 hold
        ' the previous and current points' y values and x2 the next point's y, despite the names.
        mystartdata = 115
        myeddadata = mystartdata
        x1 = MyHiehtArr(1)
        y1 = x1
        x2 = MyHiehtArr(2)
        While i <= 12
            ' On the first pass the start and end coincide, so the line has zero length and only
            ' the dot shows. Each later pass joins the previous point to the current one.
            myrect = New Rectangle(myeddadata - 1.5, y1 - 1.5, 3, 3)
            myDraw.DrawLine(mypena1, mystartdata, x1, myeddadata, y1)
            myDraw.DrawPie(mypena2, myrect, 0, 360)
            ' Value label placement. When the next point is level or higher (smaller or equal y),
            ' the label goes 12 pixels below the point, except for a zero value, which sits on the
            ' baseline and is labelled 20 pixels above. When the next point is lower, the label
            ' goes 20 pixels above.
            If x2 <= y1 Then
                If MYDATAeeee(i) = 0 Then
                    myDraw.DrawString(MYDATAeeee(i), MyFont, Brushes.Red, myeddadata - 5, MyHiehtArr(i) - 20)
                Else
                    myDraw.DrawString(MYDATAeeee(i), MyFont, Brushes.Red, myeddadata - 5, MyHiehtArr(i) + 12)
                End If
            Else
                myDraw.DrawString(MYDATAeeee(i), MyFont, Brushes.Red, myeddadata - 5, MyHiehtArr(i) - 20)
            End If
            ' Category labels start at x = 100 and move 40 pixels each pass, 15 pixels left of
            ' their point.
            myDraw.DrawString(strMYDATA(i), MyFont1, Brushes.Red, myLeft, myHieht + 5)
            mystartdata = myeddadata
            x1 = y1
            myeddadata = myeddadata + 40
            myLeft = myLeft + 40
            i = i + 1
            ' The last point has no next one, so x2 takes the point's own y, and the placement
            ' rule above treats it as level.
            If i <= 12 Then
                y1 = MyHiehtArr(i)
                If i <= 11 Then
                    x2 = MyHiehtArr(i + 1)
                Else
                    x2 = MyHiehtArr(i)
                End If
            End If
        End While
        myLeft = 100
        ' Caption 20 pixels below the baseline, starting at x = 130.
        myDraw.DrawString(strMYDATA2, MyFont, Brushes.Olive, myLeft + 30, myHieht + 20)
        gotoimg4 = mybmp
    End Function
    ''' <summary>
    ''' Writes the inserted, edited and deleted rows of a DataTable back to the table named DATANAME
    ''' through OLE DB. It uses hand-built INSERT, UPDATE and DELETE commands for the twelve columns
    ''' in the SELECT. Returns True when the adapter's Update finishes and False on any exception,
    ''' including a concurrency conflict. No transaction is used, so rows saved before a failing row
    ''' stay saved.
    ''' </summary>
    Public Function WJBM_UPDATE(ByVal OBJLOCASTR As DataTable, ByVal OBJSQLCONN As String, ByVal DATANAME As String) As Boolean
        Dim myacconn As New OleDbConnection
        Dim acdataAddapter As New OleDbDataAdapter
        Dim SelectCommand2 As New OleDbCommand
        Dim InsertCommand2 As New OleDbCommand
        Dim UpdateCommand2 As New OleDbCommand
        Dim DeleteCommand2 As New OleDbCommand

        acdataAddapter.DeleteCommand = DeleteCommand2
        acdataAddapter.InsertCommand = InsertCommand2
        acdataAddapter.SelectCommand = SelectCommand2

        ' Maps the adapter's default source name 'Table' to 'wjbm'. Each column maps to the same
        ' name, so the DataTable's columns must carry these exact names.
        Dim tableMapping1 As System.Data.Common.DataTableMapping = acdataAddapter.TableMappings.Add("Table", "wjbm")
        tableMapping1.ColumnMappings.Add("id", "id")
        tableMapping1.ColumnMappings.Add("文件标题", "文件标题")
        tableMapping1.ColumnMappings.Add("文件部门", "文件部门")
        tableMapping1.ColumnMappings.Add("文件作者", "文件作者")
        tableMapping1.ColumnMappings.Add("发布日期", "发布日期")
        tableMapping1.ColumnMappings.Add("文件路径", "文件路径")
        tableMapping1.ColumnMappings.Add("点击次数", "点击次数")
        tableMapping1.ColumnMappings.Add("内容题要", "内容题要")
        tableMapping1.ColumnMappings.Add("文件内容", "文件内容")
        tableMapping1.ColumnMappings.Add("文件长度", "文件长度")
        tableMapping1.ColumnMappings.Add("文件格式", "文件格式")
        tableMapping1.ColumnMappings.Add("文件名称", "文件名称")
        acdataAddapter.UpdateCommand = UpdateCommand2
        ' Update does not execute the select command; it only completes the adapter's command set.
        ' DATANAME is inserted into every statement as raw SQL text, so it must be a bare table
        ' name.
        SelectCommand2.CommandText = "SELECT id, 文件标题, 文件部门, 文件作者, 发布日期, 文件路径, 点击次数, 内容题要, 文件内容, 文件长度, 文件格式, 文件名称 FROM " + DATANAME
        SelectCommand2.Connection = myacconn
        ' OLE DB binds ? placeholders by position, so the eleven parameters below must stay in the
        ' same order as the column list. The trailing SELECT reads back the row just inserted,
        ' found through @@IDENTITY, so that the stored values, including id, can flow back into
        ' the DataRow.
        InsertCommand2.CommandText = "INSERT INTO " + DATANAME + "(文件标题, 文件部门, 文件作者, 发布日期, 文件路径, 点击次数, 内容题要, 文件内容, 文件长度, 文件格式, 文件名称) VALUES " & _
        "(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?); SELECT id, 文件标题, 文件部门, 文件作者, 发布日期, 文件路径, 点击次数, 内容题要, 文件内容, 文件长度, 文件格式, 文件名称 FROM " + DATANAME + " WHERE (id = @@IDENTITY)"
        InsertCommand2.Connection = myacconn
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件标题", System.Data.OleDb.OleDbType.VarChar, 50, "文件标题"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件部门", System.Data.OleDb.OleDbType.VarChar, 50, "文件部门"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件作者", System.Data.OleDb.OleDbType.VarChar, 50, "文件作者"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("发布日期", System.Data.OleDb.OleDbType.DBTimeStamp, 4, "发布日期"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件路径", System.Data.OleDb.OleDbType.VarChar, 200, "文件路径"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("点击次数", System.Data.OleDb.OleDbType.[Integer], 4, "点击次数"))
        ' Maximum sizes for the long text and binary columns, so values of any length are passed
        ' whole.
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("内容题要", System.Data.OleDb.OleDbType.VarWChar, 1073741823, "内容题要"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件内容", System.Data.OleDb.OleDbType.VarBinary, 2147483647, "文件内容"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件长度", System.Data.OleDb.OleDbType.[Integer], 4, "文件长度"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件格式", System.Data.OleDb.OleDbType.VarChar, 50, "文件格式"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件名称", System.Data.OleDb.OleDbType.VarChar, 50, "文件名称"))
        ' Optimistic concurrency: a row changes only if id and nine more columns still equal the
        ' values originally read. Each '(col = ? OR ? IS NULL AND col IS NULL)' pair takes the
        ' original value twice, so a column that was NULL also matches. 内容题要 and 文件内容 are not
        ' checked. When no row matches, the adapter raises DBConcurrencyException and the function
        ' returns False.
        UpdateCommand2.CommandText = "UPDATE " + DATANAME + " SET 文件标题 = ?, 文件部门 = ?, 文件作者 = ?, 发布日期 = ?, 文件路径 = ?, " & _
        "点击次数 = ?, 内容题要 = ?, 文件内容 = ?, 文件长度 = ?, 文件格式 = ?, 文件名称 = ? WHERE (id = ?) AND (发布日期 = ? OR ? IS NULL AND " & _
        "发布日期 IS NULL) AND (文件作者 = ? OR ? IS NULL AND 文件作者 IS NULL) AND (文件名称 = ? OR ? IS NULL AND 文件名称 IS NULL) AND " & _
        "(文件标题 = ? OR ? IS NULL AND 文件标题 IS NULL) AND (文件格式 = ? OR ? IS NULL AND 文件格式 IS NULL) AND (文件路径 = ? OR ? IS NULL AND " & _
        "文件路径 IS NULL) AND (文件部门 = ? OR ? IS NULL AND 文件部门 IS NULL) AND (文件长度 = ? OR ? IS NULL AND 文件长度 IS NULL) AND (点击次数 = ? OR " & _
        "? IS NULL AND 点击次数 IS NULL); SELECT id, 文件标题, 文件部门, 文件作者, 发布日期, 文件路径, 点击次数, 内容题要, 文件内容, 文件长度, 文件格式, 文件名称 " & _
        "FROM " + DATANAME + " WHERE (id = ?)"
        UpdateCommand2.Connection = myacconn
        ' Positional order: 11 SET values, then Original_id, then the nine original pairs in the
        ' order of the WHERE clause, then Select_id for the closing SELECT. That makes 31
        ' placeholders and 31 parameters.
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件标题", System.Data.OleDb.OleDbType.VarChar, 50, "文件标题"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件部门", System.Data.OleDb.OleDbType.VarChar, 50, "文件部门"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件作者", System.Data.OleDb.OleDbType.VarChar, 50, "文件作者"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("发布日期", System.Data.OleDb.OleDbType.DBTimeStamp, 4, "发布日期"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件路径", System.Data.OleDb.OleDbType.VarChar, 200, "文件路径"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("点击次数", System.Data.OleDb.OleDbType.[Integer], 4, "点击次数"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("内容题要", System.Data.OleDb.OleDbType.VarWChar, 1073741823, "内容题要"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件内容", System.Data.OleDb.OleDbType.VarBinary, 2147483647, "文件内容"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件长度", System.Data.OleDb.OleDbType.[Integer], 4, "文件长度"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件格式", System.Data.OleDb.OleDbType.VarChar, 50, "文件格式"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件名称", System.Data.OleDb.OleDbType.VarChar, 50, "文件名称"))
        ' Parameters with DataRowVersion.Original carry the values as loaded, not the edited ones.
        ' A row that was added and then edited in the same table goes through InsertCommand
        ' instead.
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_id", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_发布日期", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_发布日期1", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件作者", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件作者", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件作者1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件作者", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件名称", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件名称1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件标题", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件标题", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件标题1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件标题", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件格式", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件格式1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件路径", System.Data.OleDb.OleDbType.VarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件路径", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件路径1", System.Data.OleDb.OleDbType.VarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件路径", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件部门", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件部门", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件部门1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件部门", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件长度", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件长度1", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_点击次数", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "点击次数", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_点击次数1", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "点击次数", System.Data.DataRowVersion.Original, Nothing))
        ' Select_id takes the current id, which for an updated row equals the original.
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Select_id", System.Data.OleDb.OleDbType.[Integer], 4, "id"))
        ' Same concurrency test as the UPDATE, without the SET list: 19 placeholders, filled in
        ' order by the parameters below.
        DeleteCommand2.CommandText = "DELETE FROM " + DATANAME + "  WHERE (id = ?) AND (发布日期 = ? OR ? IS NULL AND 发布日期 IS NULL) AND (文件作者 = ? OR ? IS NULL AND 文件作者 IS NULL) " & _
        "AND (文件名称 = ? OR ? IS NULL AND 文件名称 IS NULL) AND (文件标题 = ? OR ? IS NULL AND 文件标题 IS NULL) AND (文件格式 = ? OR ? IS NULL " & _
        "AND 文件格式 IS NULL) AND (文件路径 = ? OR ? IS NULL AND 文件路径 IS NULL) AND (文件部门 = ? OR ? IS NULL AND 文件部门 IS NULL) AND " & _
        "(文件长度 = ? OR ? IS NULL AND 文件长度 IS NULL) AND (点击次数 = ? OR ? IS NULL AND 点击次数 IS NULL)"
        DeleteCommand2.Connection = myacconn
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_id", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_发布日期", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_发布日期1", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件作者", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件作者", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件作者1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件作者", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件名称", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件名称1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件标题", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件标题", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件标题1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件标题", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件格式", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件格式1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件路径", System.Data.OleDb.OleDbType.VarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件路径", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件路径1", System.Data.OleDb.OleDbType.VarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件路径", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件部门", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件部门", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件部门1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件部门", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件长度", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件长度1", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_点击次数", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "点击次数", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_点击次数1", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "点击次数", System.Data.DataRowVersion.Original, Nothing))
        ' The connection string is applied only after all commands reference the connection. It
        ' must suit OleDbConnection, such as the Jet strings built by ACC_pageload.
        myacconn.ConnectionString = OBJSQLCONN
        Try
            myacconn.Open()
            ' Update goes through the rows in order and sends INSERT, UPDATE or DELETE according
            ' to each RowState. Unchanged rows are skipped, and each row that saves successfully
            ' has its changes accepted.
            acdataAddapter.Update(OBJLOCASTR)
            myacconn.Close()
            WJBM_UPDATE = True
        Catch ex As Exception
            WJBM_UPDATE = False
        End Try
    End Function
    ''' <summary>
    ''' Runs a SQL query through SqlClient and returns the rows in a new DataTable named mylindata.
    ''' Failures during open or fill are swallowed and leave the table empty or partly filled, so
    ''' callers check Rows.Count rather than catching errors. The connection is created before the
    ''' Try, so a string SqlClient cannot parse, such as a Jet string with Provider=, throws to the
    ''' caller.
    ''' </summary>
    Public Function READ_table(ByVal OBJLOCASTR As String, ByVal OBJSQLCONN As String) As DataTable
        Dim tabtab As New DataTable("mylindata")
        Dim myacconn As New SqlClient.SqlConnection(OBJSQLCONN)
        Dim sqladapter As New SqlClient.SqlDataAdapter
        Dim lcl_datareade As SqlClient.SqlDataReader
        ' OBJLOCASTR runs exactly as given, with no parameters, so any values must already be
        ' written into the text by the caller.
        Dim myacccomand As New SqlClient.SqlCommand(OBJLOCASTR, myacconn)
        myacccomand.CommandType = CommandType.Text
        Try
            myacconn.Open()
            sqladapter.SelectCommand = myacccomand
            sqladapter.Fill(tabtab)
            myacconn.Close()

        Catch ex As Exception

        Finally
        End Try
        READ_table = tabtab
    End Function
    ''' <summary>
    ''' Executes a non-query SQL statement through SqlClient and returns True only when it reports
    ''' at least one affected row. An UPDATE or DELETE that matches nothing returns False, and so
    ''' does a statement that reports -1. On an exception the message goes to MsgBox and the result
    ''' is False.
    ''' </summary>
    Public Function INasDEL(ByVal objcommstr As String, ByVal OBJSQLCONN As String) As Boolean
        Dim nfdgsd As Integer
        Dim myacconn As New SqlClient.SqlConnection(OBJSQLCONN)
        Dim myacccomand As New SqlClient.SqlCommand(objcommstr, myacconn)
        Try
            myacconn.Open()
            nfdgsd = myacccomand.ExecuteNonQuery
            If nfdgsd > 0 Then
                myacconn.Close()
                INasDEL = True
            Else
                myacconn.Close()
                INasDEL = False
            End If
        Catch ex As Exception
            myacconn.Close()
            MsgBox(ex.Message)
            INasDEL = False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' SqlClient counterpart of WJBM_UPDATE for a fourteen-column table that adds 年级, 科目 and 文件类型.
    ''' The SQL uses named @ parameters, bound by name rather than position. Returns True when
    ''' Update completes and False on any exception, with no transaction around the rows.
    ''' </summary>
    Public Function WJNAME_UPDATE(ByVal OBJLOCASTR As DataTable, ByVal OBJSQLCONN As String, ByVal DATANAME As String) As Boolean
        Dim myacconn As New SqlClient.SqlConnection
        Dim acdataAddapter As New SqlClient.SqlDataAdapter
        Dim SelectCommand2 As New SqlClient.SqlCommand
        Dim InsertCommand2 As New SqlClient.SqlCommand
        Dim UpdateCommand2 As New SqlClient.SqlCommand
        Dim DeleteCommand2 As New SqlClient.SqlCommand
        acdataAddapter.DeleteCommand = DeleteCommand2
        acdataAddapter.InsertCommand = InsertCommand2
        acdataAddapter.SelectCommand = SelectCommand2
        ' The default source name 'Table' maps to 'WJNAME11', and every column maps to the same
        ' name.
        Dim tableMapping1 As System.Data.Common.DataTableMapping = acdataAddapter.TableMappings.Add("Table", "WJNAME11")
        tableMapping1.ColumnMappings.Add("id", "id")
        tableMapping1.ColumnMappings.Add("文件标题", "文件标题")
        tableMapping1.ColumnMappings.Add("年级", "年级")
        tableMapping1.ColumnMappings.Add("文件作者", "文件作者")
        tableMapping1.ColumnMappings.Add("发布日期", "发布日期")
        tableMapping1.ColumnMappings.Add("文件路径", "文件路径")
        tableMapping1.ColumnMappings.Add("点击次数", "点击次数")
        tableMapping1.ColumnMappings.Add("科目", "科目")
        tableMapping1.ColumnMappings.Add("文件类型", "文件类型")
        tableMapping1.ColumnMappings.Add("内容题要", "内容题要")
        tableMapping1.ColumnMappings.Add("文件内容", "文件内容")
        tableMapping1.ColumnMappings.Add("文件格式", "文件格式")
        tableMapping1.ColumnMappings.Add("文件长度", "文件长度")
        tableMapping1.ColumnMappings.Add("文件名称", "文件名称")
        acdataAddapter.UpdateCommand = UpdateCommand2
        SelectCommand2.CommandText = "SELECT id, 文件标题, 年级, 文件作者, 发布日期, 文件路径, 点击次数, 科目, 文件类型, 内容题要, 文件内容, 文件格式, 文件长度, 文件名称 FROM " + DATANAME
        SelectCommand2.Connection = myacconn
        ' Inserts the thirteen columns other than id and reads the new row back through
        ' @@IDENTITY, so the generated id can flow back into the DataRow.
        InsertCommand2.CommandText = "INSERT INTO " & DATANAME & " (文件标题, 年级, 文件作者, 发布日期, 文件路径, 点击次数, 科目, 文件类型, 内容题要, 文件内容, 文件格式, 文件长度, 文件名称) VALUES (@文件标题, @年级, @文件作者, @发布日期, @文件路径, " & _
        "@点击次数, @科目, @文件类型, @内容题要, @文件内容, @文件格式, @文件长度, @文件名称); SELECT id, 文件标题, 年级, 文件作者, 发布日期, 文件路径, 点击次数, 科目, 文件类型, 内容题要, 文件内容, 文件格式, 文件长度, 文件名称 FROM " + DATANAME + " WHERE (id = @@IDENTITY)"
        InsertCommand2.Connection = myacconn
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("文件标题", SqlDbType.VarChar, 50, "文件标题"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("年级", SqlDbType.VarChar, 50, "年级"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("文件作者", SqlDbType.VarChar, 50, "文件作者"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("发布日期", SqlDbType.DateTime, 4, "发布日期"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("文件路径", SqlDbType.VarChar, 200, "文件路径"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("点击次数", SqlDbType.Int, 4, "点击次数"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("科目", SqlDbType.VarChar, 50, "科目"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("文件类型", SqlDbType.VarChar, 50, "文件类型"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("内容题要", SqlDbType.NVarChar, 1073741823, "内容题要"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("文件内容", SqlDbType.VarBinary, 2147483647, "文件内容"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("文件格式", SqlDbType.VarChar, 50, "文件格式"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("文件长度", SqlDbType.Int, 4, "文件长度"))
        InsertCommand2.Parameters.Add(New SqlClient.SqlParameter("文件名称", SqlDbType.VarChar, 50, "文件名称"))
        ' Concurrency check on id and eleven more columns, leaving out 内容题要 and 文件内容. When no row
        ' matches, the adapter throws DBConcurrencyException and the function returns False.
        UpdateCommand2.CommandText = "UPDATE " + DATANAME + "  " & _
        "SET 文件标题 = @文件标题, 年级 = @年级, 文件作者 = @文件作者, 发布日期 = @发布日期, 文件路径 = @文件路径, 点击次数 = @点击次数, 科目 = @科目, " & _
        "文件类型 = @文件类型, 内容题要 = @内容题要, 文件内容 = @文件内容, " & _
        "文件格式 = @文件格式, 文件长度 = @文件长度, 文件名称 = @文件名称 WHERE (id = @Original_id) AND (发布日期 = @Original_发布日期 OR @Original_发布日期1 IS NULL AND 发布日期 IS NULL) " & _
        "AND (年级 = @Original_年级 OR @Original_年级1 IS NULL AND 年级 IS NULL) AND " & _
        "(文件作者 = @Original_文件作者 OR @Original_文件作者1 IS NULL AND 文件作者 IS NULL) AND (文件名称 = @Original_文件名称 OR @Original_文件名称1 IS NULL AND 文件名称 IS NULL) AND " & _
        "(文件标题 = @Original_文件标题 OR @Original_文件标题1 IS NULL AND " & _
        "文件标题 IS NULL) AND (文件格式 = @Original_文件格式 OR @Original_文件格式1 IS NULL AND 文件格式 IS NULL) AND (文件类型 = @Original_文件类型 OR @Original_文件类型1 IS NULL AND " & _
        "文件类型 IS NULL) AND (文件路径 = @Original_文件路径 OR @Original_文件路径1 IS NULL AND " & _
        "文件路径 IS NULL) AND (文件长度 = @Original_文件长度 OR @Original_文件长度1 IS NULL AND 文件长度 IS NULL) AND (点击次数 = @Original_点击次数 OR @Original_点击次数1 IS NULL AND " & _
        "点击次数 IS NULL) AND (科目 = @Original_科目 OR @Original_科目1 IS NULL AND 科目 IS " & _
        "NULL); SELECT id, 文件标题, 年级, 文件作者, 发布日期, 文件路径, 点击次数, 科目, 文件类型, 内容题要, 文件内容, " & _
        "文件格式, 文件长度, 文件名称 FROM " + DATANAME + "  WHERE (id = @Select_id)"
        UpdateCommand2.Connection = myacconn
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("文件标题", SqlDbType.VarChar, 50, "文件标题"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("年级", SqlDbType.VarChar, 50, "年级"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("文件作者", SqlDbType.VarChar, 50, "文件作者"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("发布日期", SqlDbType.DateTime, 4, "发布日期"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("文件路径", SqlDbType.VarChar, 200, "文件路径"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("点击次数", SqlDbType.Int, 4, "点击次数"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("科目", SqlDbType.VarChar, 50, "科目"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("文件类型", SqlDbType.VarChar, 50, "文件类型"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("内容题要", SqlDbType.NVarChar, 1073741823, "内容题要"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("文件内容", SqlDbType.VarBinary, 2147483647, "文件内容"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("文件格式", SqlDbType.VarChar, 50, "文件格式"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("文件长度", SqlDbType.Int, 4, "文件长度"))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("文件名称", SqlDbType.VarChar, 50, "文件名称"))
        ' Original_ parameters read DataRowVersion.Original. Each checked column has two: one for
        ' the equality test and one, ending in 1, for the IS NULL test.
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_id", SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_发布日期", SqlDbType.DateTime, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_发布日期1", SqlDbType.DateTime, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_年级", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "年级", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_年级1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "年级", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件作者", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件作者", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件作者1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件作者", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件名称", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件名称1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件标题", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件标题", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件标题1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件标题", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件格式", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件格式1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件类型", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件类型", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件类型1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件类型", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件路径", SqlDbType.VarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件路径", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件路径1", SqlDbType.VarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件路径", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件长度", SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件长度1", SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_点击次数", SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "点击次数", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_点击次数1", SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "点击次数", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_科目", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "科目", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_科目1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "科目", System.Data.DataRowVersion.Original, Nothing))
        ' Select_id supplies the row's current id to the read-back SELECT.
        UpdateCommand2.Parameters.Add(New SqlClient.SqlParameter("Select_id", SqlDbType.Int, 4, "id"))
        ' A row is deleted only when the stored row still matches its original values on the same
        ' eleven columns the update checks.
        DeleteCommand2.CommandText = "DELETE FROM " + DATANAME + "  WHERE (id = @Original_id) AND (发布日期 = @Original_发布日期 OR @Original_发布日期1 IS NULL AND 发布日期 IS NULL) AND (年级 = @Original_年级 OR @Original_年级1 IS NULL AND 年级 IS NULL) AND " & _
        "(文件作者 = @Original_文件作者 OR @Original_文件作者1 IS NULL AND 文件作者 IS NULL) AND (文件名称 = @Original_文件名称 OR @Original_文件名称1 IS NULL AND 文件名称 IS NULL) AND (文件标题 = @Original_文件标题 OR @Original_文件标题1 IS NULL AND 文件标题 IS NULL) " & _
        "AND (文件格式 = @Original_文件格式 OR @Original_文件格式1 IS NULL AND 文件格式 IS NULL) AND (文件类型 = @Original_文件类型 OR @Original_文件类型1 IS NULL AND 文件类型 IS NULL) AND (文件路径 = @Original_文件路径 OR @Original_文件路径1 IS NULL AND 文件路径 " & _
        "IS NULL) AND (文件长度 = @Original_文件长度 OR @Original_文件长度1 IS NULL AND 文件长度 IS NULL) AND (点击次数 = @Original_点击次数 OR @Original_点击次数1 IS NULL AND 点击次数 IS NULL) AND (科目 = @Original_科目 OR @Original_科目1 IS " & _
        "NULL AND 科目 IS NULL)"
        DeleteCommand2.Connection = myacconn
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_id", SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_发布日期", SqlDbType.DateTime, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_发布日期1", SqlDbType.DateTime, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_年级", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "年级", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_年级1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "年级", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件作者", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件作者", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件作者1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件作者", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件名称", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件名称1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件标题", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件标题", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件标题1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件标题", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件格式", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件格式1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件类型", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件类型", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件类型1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件类型", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件路径", SqlDbType.VarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件路径", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件路径1", SqlDbType.VarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件路径", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件长度", SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_文件长度1", SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_点击次数", SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "点击次数", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_点击次数1", SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "点击次数", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_科目", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "科目", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New SqlClient.SqlParameter("Original_科目1", SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "科目", System.Data.DataRowVersion.Original, Nothing))
        ' Needs a SqlClient-style connection string, such as the one ODEDBSQL_2005 builds.
        myacconn.ConnectionString = OBJSQLCONN
        Try
            myacconn.Open()
            acdataAddapter.Update(OBJLOCASTR)
            myacconn.Close()
            WJNAME_UPDATE = True
        Catch ex As Exception
            WJNAME_UPDATE = False
        End Try
    End Function
    ''' <summary>
    ''' OLE DB save for the fixed table CSDJFZJ, built like WJBM_UPDATE. The positional ? parameters
    ''' must follow the order of the SQL text. Concurrency is checked on id and ten columns, leaving
    ''' out 内容 and 文件内容. Returns True when Update completes and False on any exception.
    ''' </summary>
    Public Function CSDJFZJ_UPDATE(ByVal OBJLOCASTR As DataTable, ByVal OBJSQLCONN As String) As Boolean
        Dim myacconn As New OleDbConnection
        Dim acdataAddapter As New OleDbDataAdapter
        Dim SelectCommand2 As New OleDbCommand
        Dim InsertCommand2 As New OleDbCommand
        Dim UpdateCommand2 As New OleDbCommand
        Dim DeleteCommand2 As New OleDbCommand
        acdataAddapter.DeleteCommand = DeleteCommand2
        acdataAddapter.InsertCommand = InsertCommand2
        acdataAddapter.SelectCommand = SelectCommand2
        Dim tableMapping1 As System.Data.Common.DataTableMapping = acdataAddapter.TableMappings.Add("Table", "CSDJFZJ")
        tableMapping1.ColumnMappings.Add("id", "id")
        tableMapping1.ColumnMappings.Add("姓名", "姓名")
        tableMapping1.ColumnMappings.Add("学年度", "学年度")
        tableMapping1.ColumnMappings.Add("学期", "学期")
        tableMapping1.ColumnMappings.Add("类型", "类型")
        tableMapping1.ColumnMappings.Add("部门", "部门")
        tableMapping1.ColumnMappings.Add("内容", "内容")
        tableMapping1.ColumnMappings.Add("发布日期", "发布日期")
        tableMapping1.ColumnMappings.Add("科目", "科目")
        tableMapping1.ColumnMappings.Add("文件内容", "文件内容")
        tableMapping1.ColumnMappings.Add("文件长度", "文件长度")
        tableMapping1.ColumnMappings.Add("文件格式", "文件格式")
        tableMapping1.ColumnMappings.Add("文件名称", "文件名称")
        acdataAddapter.UpdateCommand = UpdateCommand2
        SelectCommand2.CommandText = "SELECT id, 姓名, 学年度, 学期, 类型, 部门, 内容, 发布日期, 科目, 文件内容, 文件长度, 文件格式, 文件名称 FROM CSDJFZJ"
        SelectCommand2.Connection = myacconn
        ' Twelve placeholders for the twelve columns after id, in the same order as the Add calls
        ' below.
        InsertCommand2.CommandText = "INSERT INTO CSDJFZJ(姓名, 学年度, 学期, 类型, 部门, 内容, 发布日期, 科目, 文件内容, 文件长度, 文件格式, 文件名称) " & _
        "VALUES " & _
        "(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?); SELECT id, 姓名, 学年度, 学期, 类型, 部门, 内容, 发布日期, 科目, 文件内容, " & _
        "文件长度, 文件格式, 文件名称 FROM CSDJFZJ WHERE (id = @@IDENTITY)"
        InsertCommand2.Connection = myacconn
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("姓名", System.Data.OleDb.OleDbType.VarChar, 50, "姓名"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("学年度", System.Data.OleDb.OleDbType.VarChar, 50, "学年度"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("学期", System.Data.OleDb.OleDbType.VarChar, 50, "学期"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("类型", System.Data.OleDb.OleDbType.VarChar, 50, "类型"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("部门", System.Data.OleDb.OleDbType.VarChar, 50, "部门"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("内容", System.Data.OleDb.OleDbType.VarWChar, 1073741823, "内容"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("发布日期", System.Data.OleDb.OleDbType.DBTimeStamp, 4, "发布日期"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("科目", System.Data.OleDb.OleDbType.VarChar, 50, "科目"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件内容", System.Data.OleDb.OleDbType.VarBinary, 2147483647, "文件内容"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件长度", System.Data.OleDb.OleDbType.[Integer], 4, "文件长度"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件格式", System.Data.OleDb.OleDbType.VarChar, 50, "文件格式"))
        InsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件名称", System.Data.OleDb.OleDbType.VarChar, 50, "文件名称"))
        ' Placeholders: 12 SET values, id, ten original pairs and the id for the read-back SELECT,
        ' 34 in all, matching the 34 parameters that follow.
        UpdateCommand2.CommandText = "UPDATE CSDJFZJ SET 姓名 = ?, 学年度 = ?, 学期 = ?, 类型 = ?, 部门 = ?, 内容 = ?, 发布日期 = ?, 科目 = ?, 文件内容 = ?, 文件长度 = ?, 文件格式 = ?, 文件名称 = ? WHERE (id = " & _
        "?) AND (发布日期 = ? OR ? IS NULL AND 发布日期 IS NULL) AND (姓名 = ? OR ? IS NULL AND 姓名 IS NULL) AND (学年度 = ? OR ? IS NULL AND 学年度 IS NULL) AND (学期 = ? OR ? IS NULL " & _
        "AND 学期 IS NULL) AND (文件名称 = ? OR ? IS NULL AND 文件名称 IS NULL) AND (文件格式 = ? OR ? IS NULL AND 文件格式 IS NULL) AND (文件长度 = ? OR ? IS NULL AND 文件长度 " & _
        "IS NULL) AND (科目 = ? OR ? IS NULL AND 科目 IS NULL) AND (类型 = ? OR ? IS NULL AND 类型 IS NULL) AND (部门 = ? OR ? IS NULL AND 部门 IS NULL); SELECT id, 姓名, 学年度, 学期, " & _
        "类型, 部门, 内容, 发布日期, 科目, 文件内容, 文件长度, 文件格式, 文件名称 FROM CSDJFZJ WHERE (id = ?)"
        UpdateCommand2.Connection = myacconn
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("姓名", System.Data.OleDb.OleDbType.VarChar, 50, "姓名"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("学年度", System.Data.OleDb.OleDbType.VarChar, 50, "学年度"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("学期", System.Data.OleDb.OleDbType.VarChar, 50, "学期"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("类型", System.Data.OleDb.OleDbType.VarChar, 50, "类型"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("部门", System.Data.OleDb.OleDbType.VarChar, 50, "部门"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("内容", System.Data.OleDb.OleDbType.VarWChar, 1073741823, "内容"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("发布日期", System.Data.OleDb.OleDbType.DBTimeStamp, 4, "发布日期"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("科目", System.Data.OleDb.OleDbType.VarChar, 50, "科目"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件内容", System.Data.OleDb.OleDbType.VarBinary, 2147483647, "文件内容"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件长度", System.Data.OleDb.OleDbType.[Integer], 4, "文件长度"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件格式", System.Data.OleDb.OleDbType.VarChar, 50, "文件格式"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("文件名称", System.Data.OleDb.OleDbType.VarChar, 50, "文件名称"))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_id", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_发布日期", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_发布日期1", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_姓名", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "姓名", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_姓名1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "姓名", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_学年度", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "学年度", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_学年度1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "学年度", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_学期", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "学期", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_学期1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "学期", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件名称", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件名称1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件格式", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件格式1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件长度", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件长度1", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_科目", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "科目", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_科目1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "科目", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_类型", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "类型", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_类型1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "类型", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_部门", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "部门", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_部门1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "部门", System.Data.DataRowVersion.Original, Nothing))
        UpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Select_id", System.Data.OleDb.OleDbType.[Integer], 4, "id"))

        ' 21 placeholders: id plus ten original pairs, in the same column order as the update's
        ' WHERE clause.
        DeleteCommand2.CommandText = "DELETE FROM CSDJFZJ WHERE (id = ?) AND (发布日期 = ? OR ? IS NULL AND 发布日期 IS NULL) AND (姓名 = ? OR ? IS NULL AND 姓名 IS NULL) AND (学年度 = ? OR ? IS NULL " & _
        "AND 学年度 IS NULL) AND (学期 = ? OR ? IS NULL AND 学期 IS NULL) AND (文件名称 = ? OR ? IS NULL AND 文件名称 IS NULL) AND (文件格式 = ? OR ? IS NULL AND 文件格式 " & _
        "IS NULL) AND (文件长度 = ? OR ? IS NULL AND 文件长度 IS NULL) AND (科目 = ? OR ? IS NULL AND 科目 IS NULL) AND (类型 = ? OR ? IS NULL AND 类型 IS NULL) AND (部门 = ? OR " & _
        "? IS NULL AND 部门 IS NULL)"
        DeleteCommand2.Connection = myacconn
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_id", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_发布日期", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_发布日期1", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "发布日期", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_姓名", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "姓名", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_姓名1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "姓名", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_学年度", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "学年度", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_学年度1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "学年度", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_学期", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "学期", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_学期1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "学期", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件名称", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件名称1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件名称", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件格式", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件格式1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件格式", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件长度", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_文件长度1", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "文件长度", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_科目", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "科目", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_科目1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "科目", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_类型", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "类型", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_类型1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "类型", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_部门", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "部门", System.Data.DataRowVersion.Original, Nothing))
        DeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_部门1", System.Data.OleDb.OleDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "部门", System.Data.DataRowVersion.Original, Nothing))
        myacconn.ConnectionString = OBJSQLCONN
        Try
            myacconn.Open()
            acdataAddapter.Update(OBJLOCASTR)
            myacconn.Close()
            CSDJFZJ_UPDATE = True
        Catch ex As Exception
            CSDJFZJ_UPDATE = False
        End Try
    End Function
    ''''''''''''''''''''''''
    Public Sub DATA_UPLOW(ByVal MYPAGEOBJ As System.Web.UI.Page, ByVal MYDATAGRID As System.Web.UI.WebControls.DataGrid, ByVal DATANAME As String, ByVal ENDSTR As String)
        ' Sends a DataGrid's rendered HTML as a download named MYFILE.xls with the Excel MIME
        ' type, then ends the response. The DATANAME text comes first, and ENDSTR follows the grid
        ' when it is not empty. Clearing the response first keeps any markup already buffered out
        ' of the file.
        MYPAGEOBJ.Response.Clear()
        MYPAGEOBJ.Response.Buffer = True
        MYPAGEOBJ.EnableViewState = False
        ' UTF-7 represents non-ASCII text, such as Chinese column names, using only 7-bit
        ' characters.
        MYPAGEOBJ.Response.ContentEncoding = System.Text.Encoding.GetEncoding("utf-7")
        MYPAGEOBJ.Response.Charset = "utf-7" ' Mono names the charset in Content-Type only when set, Windows does for written text
        MYPAGEOBJ.Response.ContentType = "application/vnd.ms-excel"
        MYPAGEOBJ.Response.AppendHeader("Content-Disposition", "attachment;filename=" & HttpUtility.UrlEncode("MYFILE.xls"))
        ' Written raw before the grid, so DATANAME may carry HTML such as a heading line.
        MYPAGEOBJ.Response.Write(DATANAME)

        ' The grid renders into a StringWriter first and is then written to the response in one
        ' piece.
        Dim oStringWriter As New StringWriter()
        Dim oHtmlTextWriter As New HtmlTextWriter(oStringWriter)
        MYDATAGRID.RenderBeginTag(oHtmlTextWriter)
        MYDATAGRID.RenderControl(oHtmlTextWriter)
        MYDATAGRID.RenderEndTag(oHtmlTextWriter)
        MYPAGEOBJ.Response.Write(oStringWriter.ToString())
        If ENDSTR <> "" Then
            MYPAGEOBJ.Response.Write(ENDSTR)
        End If
        ' End stops the request, so the page's own markup is not appended to the download.
        MYPAGEOBJ.Response.End()
    End Sub

    ''' <summary>
    ''' Writes a DataTable as an HTML table with the Excel MIME type and file.xls as the download
    ''' name. There is one header row of column names, then one row per data row with
    ''' Convert.ToString of each cell, so DBNull shows as empty. Values are written without HTML
    ''' encoding, so a cell containing '&lt;' is read as markup.
    ''' </summary>
    Public Sub objdataexcel(ByVal mypage As System.Web.UI.Page, ByVal mydata As DataTable)
        Dim i, j As Integer
        Dim mystring As String
        Dim eindex As Integer
        Dim myrow, mycow As Integer
        myrow = mydata.Rows.Count
        mycow = mydata.Columns.Count
        mypage.Response.Clear()
        mypage.Response.Buffer = True
        mypage.Response.ContentEncoding = System.Text.Encoding.GetEncoding("utf-7")
        mypage.Response.Charset = "utf-7" ' Mono names the charset in Content-Type only when set, Windows does for written text
        mypage.Response.ContentType = "application/vnd.ms-excel"
        mypage.Response.AppendHeader("Content-Disposition", "attachment;filename=" & HttpUtility.UrlEncode("file.xls")) 'to specify 'filename for saving
        mypage.EnableViewState = False
        mypage.Response.Write("<table cellspacing='0' rules='all' border='1' id='DataGrid1' style='border-collapse:collapse;Z-INDEX: 101; LEFT: 208px; POSITION: absolute; TOP: 88px'>")
        mypage.Response.Write("<FONT face='宋体'>")
        mypage.Response.Write("<tr>")
        ' Columns follow the DataTable's order, and every data row below uses the same order, so
        ' headers and cells line up.
        For i = 0 To mycow - 1
            mypage.Response.Write("<td>" + mydata.Columns(i).ColumnName + " </td>")
        Next
        mypage.Response.Write("</tr>")
        '-------------------------写数据
        i = 0
        j = 0
        Dim mysstring As String
        For i = 0 To myrow - 1
            mysstring = ""
            mypage.Response.Write("<tr>")
            For j = 0 To mycow - 1
                mypage.Response.Write("<td>" + Convert.ToString(mydata.Rows(i).Item(j)) + "</td>")
            Next
            mypage.Response.Write("</tr>")
        Next
        mypage.Response.Write("</FONT>")
        mypage.Response.Write("</table>")
        mypage.Response.End()
    End Sub

    ''' <summary>
    ''' Replaces the page output with a printable HTML report of a DataView. It writes print
    ''' controls that are hidden on paper and a title MYPBJSTR, then splits the rows into tables of
    ''' MYPAGESIZE rows. Each table is followed by ENDSTR (when not empty) and a page number, with a
    ''' CSS page break between them. The body's onload clicks the print4 button, whose handler calls
    ''' the embedded control's ExecWB and then goes back in history.
    ''' </summary>
    Public Sub TABDATAPRINT(ByVal mypage As System.Web.UI.Page, ByVal mydata As DataView, ByVal MYPBJSTR As String, ByVal MYPAGESIZE As Integer, ByVal ENDSTR As String)
        ' Any failing statement is skipped and the next one runs, so a bad cell or a missing
        ' column loses only that write instead of the whole report.
        On Error Resume Next
        Dim i, j As Integer
        Dim mystring As String
        Dim eindex As Integer
        Dim myrow, mycow As Integer
        Dim mypagein() As Integer
        Dim mypage1 As Integer
        Dim mypagecount As Integer
        Dim pagejishu As Integer
        pagejishu = 1
        mypage1 = 1
        ' DataView.Count counts the rows that pass the view's filter, and Item(i) follows the
        ' view's sort, so the report prints what the view shows.
        myrow = mydata.Count
        mycow = mydata.Table.Columns.Count
        mypage.Response.Clear()
        mypage.Response.Buffer = True
        mypage.Response.Charset = "GB2312"
        mypage.Response.ContentEncoding = System.Text.Encoding.GetEncoding("GB2312")
        mypage.Response.Write("<HTML>")
        mypage.Response.Write("<HEAD>")
        mypage.Response.Write("<meta http-equiv='Content-Type' content='text/HTML; charset=gb2312'>")
        ' Rules with media='print' apply only when printing: Noprint hides the buttons and notice,
        ' and PageNext forces a page break after its element.
        mypage.Response.Write("<style media='print'> .Noprint{display:none;}.PageNext{page-break-after: always;}</style>")
        mypage.Response.Write("<style> .tdp { border-bottom: 1 solid #000000; border-left: 1 solid #000000; border-right: 0 solid #ffffff; border-top: 0 solid #ffffff; } .tabp { border-color: #000000 #000000 #000000 #000000; border-style: solid; border-top-width: 2px; border-right-width: 2px; border-bottom-width: 1px; border-left-width: 1px; } .NOPRINT { font-family: '宋体'; font-size: 9pt}</style>")
        mypage.Response.Write("<script type='text/javascript'>  function myprint(){  window.print(); }function clickButton() { document.getElementById('print4').click()  } function alertMsg() {  document.all.WebBrowser1.ExecWB(7,1); javascript:history.back() ; }</script>")
        mypage.Response.Write("</HEAD>")
        mypage.Response.Write("<body onload='clickButton()' >")
        ' Buttons, plus a notice telling users how to allow the ActiveX control in IE and how to
        ' clear the page header and footer. All of it sits in the Noprint block, so none of it
        ' prints.
        mypage.Response.Write("<center class='Noprint'> <p><OBJECT id='WebBrowser1' classid='CLSID:8856F961-340A-11D0-A96B-00C04FD705A2' height='0'width='0' VIEWASTEXT> </OBJECT><input type='button' id='print1'  value='打   印' onclick='myprint()'><input type='button'id='print3'  value='页面设置' onclick='document.all.WebBrowser1.ExecWB(8,1)'><input type='button'id='print4'  value='打印预览' onclick='alertMsg()'><input type='button'id='print5'  value='返回上页' onclick='javascript:history.back()'><br /></p><p > 注意:1.请在菜单栏按工具-INTERNET选项-安全--INTERNET或本地INTRNET-自定义级别-ActiveX控件和插件-对标记为可安全执行脚本的ActiveX执行脚本选-启用<br /> 2.请在IE页面设置中清除页眉和页脚</p></center>")
        mypage.EnableViewState = False
        '标题
        mypage.Response.Write("<p align='center'><b><font size='4'>" + MYPBJSTR + "</font></b></p>")
        mypage.Response.Write("<FONT face='宋体' size='2' >")
        mypage.Response.Write("<table cellspacing='0' align='center' rules='all' border='1' id='DataGrid1' style='border-style: solid  宋体; font-size: 14px' width='90%'>")
        mypage.Response.Write("<tr>")
        For i = 0 To mycow - 1
            mypage.Response.Write("<td> <p valign='middle' align='center'> " + mydata.Table.Columns(i).ColumnName + " </td>")
        Next
        mypage.Response.Write("</tr>")
        '-------------------------写数据
        i = 0
        j = 0
        Dim mysstring As String
        For i = 0 To myrow - 1
            ' mypagecount starts at 0, so the break fires before a row once MYPAGESIZE rows have
            ' been written. Example: 25 rows with MYPAGESIZE 10 break before rows 11 and 21, so
            ' pages 1 and 2 are numbered here and page 3 after the loop. With MYPAGESIZE 0 the
            ' break fires only before the first row, giving an empty page 1. A negative size never
            ' matches, so everything stays on one page.
            If mypagecount = MYPAGESIZE Then
                mypage.Response.Write("</table>")
                mypage.Response.Write("<FONT face='宋体' size='2' >")
                If ENDSTR <> "" Then
                    mypage.Response.Write("<p align='center'>" & ENDSTR & "</p>")
                End If
                mypage.Response.Write("<p align='center'>第(" & pagejishu & ")页</p>")
                pagejishu = pagejishu + 1
                mypage.Response.Write("<div class='PageNext'></div>")
                mypage.Response.Write("<p align='center'><b><font size='4'>" + MYPBJSTR + "</font></b></p>")
                mypage.Response.Write("<FONT face='宋体' size='2' >")
                mypage.Response.Write("<table cellspacing='0' align='center' rules='all' border='1' id='DataGrid1' style='font-family: 宋体; font-size: 14px' width='90%'>")
                mypage.Response.Write("<tr>")
                For eindex = 0 To mycow - 1
                    mypage.Response.Write("<td> <p valign='middle' align='center'> " + mydata.Table.Columns(eindex).ColumnName + "</td>")
                Next
                mypage.Response.Write("</tr>")
                mypagecount = 0
            End If
            mysstring = ""
            mypage.Response.Write("<tr>")
            For j = 0 To mycow - 1
                ' Blank cells get &nbsp;, so the cell keeps its height and borders.
                If Trim(Convert.ToString(mydata.Item(i).Item(j))) = "" Then
                    mypage.Response.Write("<td> <p  valign='middle' align='center'> &nbsp;</td>")
                Else
                    mypage.Response.Write("<td> <p  valign='middle' align='center'> " + Convert.ToString(mydata.Item(i).Item(j)) + "</td>")
                End If
            Next
            mypage.Response.Write("</tr>")
            mypagecount = mypagecount + 1
        Next
        mypage.Response.Write("</FONT>")
        mypage.Response.Write("</table>")
        mypage.Response.Write("<FONT face='宋体' size='2' >")
        If ENDSTR <> "" Then
            mypage.Response.Write("<p align='center'>" & ENDSTR & "</p>")
        End If
        ' The last page's number is written once, after the loop, so a report that fits on one
        ' page shows page 1.
        mypage.Response.Write("<p align='center'>第(" & pagejishu & ")页</p>")
        mypage.Response.Write("</body>")
        mypage.Response.Write("</HTML>")
        On Error GoTo 0 ' under Mono, On Error Resume Next swallows End's abort and the page's own HTML would follow
        mypage.Response.End()
    End Sub
    ''' <summary>
    ''' Draws a 12-bar chart into a 600 by 444 bitmap, using the same scaling, margins and index 1
    ''' to 12 input as gotoimg4. Each bar is built from 30 by 4 pixel ellipses in a horizontal green
    ''' gradient, painted at every tenth of a pixel from the bar's top down to the baseline, which
    ''' gives a rounded, shaded column. Zero values draw no bar.
    ''' </summary>
    Public Function gotoimg2(ByVal MYDATMAX As Double, ByVal MYDATAeeee() As Double, ByVal strMYDATA() As String, ByVal strMYDATA2 As String) As Drawing.Image
        Dim mybmp As Drawing.Image
        Dim i As Integer
        Dim mydatarey As Double
        Dim y As Integer
        Dim MyHiehtArr() As Integer
        Dim mymyhigh As Single
        Dim myHieht As Integer
        Dim myLeft As Integer
        Dim myWid As Integer
        Dim MyFont As Drawing.Font
        Dim MyFont1 As Drawing.Font
        Dim myDraw As Graphics
        Dim mypena As New Drawing.Pen(Drawing.Color.Red, 1)
        Dim mypen As Drawing.Pen
        Dim mypena1 As New Drawing.Pen(Drawing.Color.Red, 2)
        mypen = New Drawing.Pen(Drawing.Color.SeaGreen, 1)
        Dim myeddy As Integer
        Dim myeddx As Integer
        Dim mymynum As Integer
        MYDATMAX = MYDATMAX * 10
        i = 1
        While i <= 12
            If MYDATMAX < MYDATAeeee(i) Then
                MYDATMAX = MYDATAeeee(i)
            End If
            i = i + 1
        End While
        If MYDATMAX = 0 Then MYDATMAX = 10
        myeddx = 444
        myeddy = 600
        mymynum = Math.Ceiling(myeddx / 12)
        myLeft = 100
        ReDim MyHiehtArr(12)
        myHieht = mymynum * 9
        mymyhigh = myHieht / MYDATMAX
        MyHiehtArr(1) = myHieht - Math.Ceiling(MYDATAeeee(1) * mymyhigh)
        MyHiehtArr(2) = myHieht - Math.Ceiling(MYDATAeeee(2) * mymyhigh)
        MyHiehtArr(3) = myHieht - Math.Ceiling(MYDATAeeee(3) * mymyhigh)
        MyHiehtArr(4) = myHieht - Math.Ceiling(MYDATAeeee(4) * mymyhigh)
        MyHiehtArr(5) = myHieht - Math.Ceiling(MYDATAeeee(5) * mymyhigh)
        MyHiehtArr(6) = myHieht - Math.Ceiling(MYDATAeeee(6) * mymyhigh)
        MyHiehtArr(7) = myHieht - Math.Ceiling(MYDATAeeee(7) * mymyhigh)
        MyHiehtArr(8) = myHieht - Math.Ceiling(MYDATAeeee(8) * mymyhigh)
        MyHiehtArr(9) = myHieht - Math.Ceiling(MYDATAeeee(9) * mymyhigh)
        MyHiehtArr(10) = myHieht - Math.Ceiling(MYDATAeeee(10) * mymyhigh)
        MyHiehtArr(11) = myHieht - Math.Ceiling(MYDATAeeee(11) * mymyhigh)
        MyHiehtArr(12) = myHieht - Math.Ceiling(MYDATAeeee(12) * mymyhigh)
        mybmp = New Bitmap(myeddy, myeddx)
        myDraw = Drawing.Graphics.FromImage(mybmp)
        myDraw.TranslateTransform(0.0F, mymynum) 'Translate
        MyFont = New Drawing.Font("宋体", 9, FontStyle.Bold)
        MyFont1 = New Drawing.Font("宋体", 8, FontStyle.Regular)
        ''将图形作为指定背景色的标记返回
        myDraw.Clear(Drawing.Color.AliceBlue)
        mypena.StartCap = Drawing2D.LineCap.ArrowAnchor
        ' Both axes are drawn with the 2-pixel pen mypena1, five pixels below the baseline, so the
        ' bottom ellipses end just above the horizontal axis.
        myDraw.DrawLine(mypena1, myLeft - 30, 0, myLeft - 30, myHieht + 5)
        mypena.StartCap = Drawing2D.LineCap.NoAnchor
        mydatarey = MYDATMAX / 10
        y = 0
        i = 0
        While y <= 10
            ' The tick at the baseline (i = 0) is skipped, but its label 0 is still drawn.
            If i <> 0 Then
                myDraw.DrawLine(mypena, myLeft - 35, myHieht - i, myLeft - 25, myHieht - i)
            End If
            myDraw.DrawString(mydatarey * y, MyFont, Brushes.Red, myLeft - 60, myHieht - i - 4)
            i = i + myHieht / 10
            y = y + 1
        End While
        mypena.EndCap = Drawing2D.LineCap.ArrowAnchor
        myDraw.DrawLine(mypena1, myLeft - 30, myHieht + 5, myeddy, myHieht + 5)
        mypena.EndCap = Drawing2D.LineCap.NoAnchor
        i = 1
        Dim gridiantColor1 As Color
        Dim gridiantColor2 As Color
        Dim j As Double
        While i <= 12
            gridiantColor1 = ColorTranslator.FromWin32(RGB(0, 255, 0))
            gridiantColor2 = ColorTranslator.FromWin32(RGB(0, 60, 0))
            j = 0
            ' Stepping by 0.1 paints about ten overlapping ellipses, each with a new gradient
            ' brush, per pixel of bar height. A 200-pixel bar takes about 2,000 FillEllipse calls.
            For j = MyHiehtArr(i) To myHieht Step 0.1
                ' For a zero value the bar top equals the baseline, so the loop runs once and the
                ' check paints nothing.
                If MyHiehtArr(i) <> myHieht Then
                    Dim rect As New System.Drawing.RectangleF(CSng(myLeft), CSng(j), 30, 4)
                    Dim lgb As New System.Drawing.Drawing2D.LinearGradientBrush(rect, gridiantColor1, gridiantColor2, LinearGradientMode.Horizontal)
                    myDraw.FillEllipse(lgb, rect)
                End If
            Next
            ' Value label 15 pixels above the bar top; the category label goes below the axis.
            myDraw.DrawString(MYDATAeeee(i), MyFont, Brushes.Red, myLeft + 2, MyHiehtArr(i) - 15)
            myDraw.DrawString(strMYDATA(i), MyFont1, Brushes.Red, myLeft - 5, myHieht + 15)
            myLeft = myLeft + 40
            i = i + 1
        End While
        myLeft = 100
        ' Caption 40 pixels below the baseline, in black.
        myDraw.DrawString(strMYDATA2, MyFont, Brushes.Black, myLeft + 30, myHieht + 40)
        gotoimg2 = mybmp
    End Function
    ''' <summary>
    ''' Grouped bar chart of two 12-value series (indexes 1 to 12) drawn on one shared scale in a
    ''' 600 by 444 bitmap. The first series stands at x = 100, 140, ..., 16 pixels wide, in a
    ''' magenta gradient. The second stands just to its right in a yellow-brown gradient. With LT3D
    ''' True each bar is stacked 16 by 6 ellipses for a rounded look, and with False it is stacked
    ''' rectangles. strMYDATA2(1) and strMYDATA2(2) label the two legend swatches.
    ''' </summary>
    Public Function gotoimg3(ByVal MYDATMAX As Double, ByVal MYDATA1eeee1() As Double, ByVal MYDATA1eeee2() As Double, ByVal strMYDATA1() As String, ByVal strMYDATA2() As String, Optional ByVal LT3D As Boolean = True) As Drawing.Image
        Dim mybmp As Drawing.Image
        Dim i As Integer
        Dim mydatarey As Double
        Dim y As Integer
        Dim MyHiehtArr() As Integer
        Dim MyHieht1() As Integer
        Dim mymyhigh As Single
        Dim myHieht As Integer
        Dim myLeft As Integer
        Dim myWid As Integer
        Dim MyFont As Drawing.Font
        Dim MyFont1 As Drawing.Font
        Dim myDraw As Graphics
        Dim mypena As New Drawing.Pen(Drawing.Color.Red, 1)
        Dim mypen As Drawing.Pen
        Dim mypena1 As New Drawing.Pen(Drawing.Color.Red, 2)
        mypen = New Drawing.Pen(Drawing.Color.SeaGreen, 1)
        Dim myeddy As Integer
        Dim myeddx As Integer
        Dim mymynum As Integer
        MYDATMAX = MYDATMAX * 10
        i = 1
        ' The scale top is taken from both series, so their bars share one scale. Example:
        ' MYDATMAX 2 with peaks of 15 and 30 gives 20 after the first series and 30 after the
        ' second.
        While i <= 12
            If MYDATMAX < MYDATA1eeee1(i) Then
                MYDATMAX = MYDATA1eeee1(i)
            End If
            i = i + 1
        End While
        i = 1
        While i <= 12
            If MYDATMAX < MYDATA1eeee2(i) Then
                MYDATMAX = MYDATA1eeee2(i)
            End If
            i = i + 1
        End While

        If MYDATMAX = 0 Then MYDATMAX = 10
        myeddx = 444
        myeddy = 600
        mymynum = Math.Ceiling(myeddx / 12)
        myLeft = 100
        ReDim MyHiehtArr(12)
        myHieht = mymynum * 9
        mymyhigh = myHieht / MYDATMAX
        MyHiehtArr(1) = myHieht - Math.Ceiling(MYDATA1eeee1(1) * mymyhigh)
        MyHiehtArr(2) = myHieht - Math.Ceiling(MYDATA1eeee1(2) * mymyhigh)
        MyHiehtArr(3) = myHieht - Math.Ceiling(MYDATA1eeee1(3) * mymyhigh)
        MyHiehtArr(4) = myHieht - Math.Ceiling(MYDATA1eeee1(4) * mymyhigh)
        MyHiehtArr(5) = myHieht - Math.Ceiling(MYDATA1eeee1(5) * mymyhigh)
        MyHiehtArr(6) = myHieht - Math.Ceiling(MYDATA1eeee1(6) * mymyhigh)
        MyHiehtArr(7) = myHieht - Math.Ceiling(MYDATA1eeee1(7) * mymyhigh)
        MyHiehtArr(8) = myHieht - Math.Ceiling(MYDATA1eeee1(8) * mymyhigh)
        MyHiehtArr(9) = myHieht - Math.Ceiling(MYDATA1eeee1(9) * mymyhigh)
        MyHiehtArr(10) = myHieht - Math.Ceiling(MYDATA1eeee1(10) * mymyhigh)
        MyHiehtArr(11) = myHieht - Math.Ceiling(MYDATA1eeee1(11) * mymyhigh)
        MyHiehtArr(12) = myHieht - Math.Ceiling(MYDATA1eeee1(12) * mymyhigh)

        ' Bar tops of the second series, on the same pixel scale as the first.
        ReDim MyHieht1(12)
        MyHieht1(1) = myHieht - Math.Ceiling(MYDATA1eeee2(1) * mymyhigh)
        MyHieht1(2) = myHieht - Math.Ceiling(MYDATA1eeee2(2) * mymyhigh)
        MyHieht1(3) = myHieht - Math.Ceiling(MYDATA1eeee2(3) * mymyhigh)
        MyHieht1(4) = myHieht - Math.Ceiling(MYDATA1eeee2(4) * mymyhigh)
        MyHieht1(5) = myHieht - Math.Ceiling(MYDATA1eeee2(5) * mymyhigh)
        MyHieht1(6) = myHieht - Math.Ceiling(MYDATA1eeee2(6) * mymyhigh)
        MyHieht1(7) = myHieht - Math.Ceiling(MYDATA1eeee2(7) * mymyhigh)
        MyHieht1(8) = myHieht - Math.Ceiling(MYDATA1eeee2(8) * mymyhigh)
        MyHieht1(9) = myHieht - Math.Ceiling(MYDATA1eeee2(9) * mymyhigh)
        MyHieht1(10) = myHieht - Math.Ceiling(MYDATA1eeee2(10) * mymyhigh)
        MyHieht1(11) = myHieht - Math.Ceiling(MYDATA1eeee2(11) * mymyhigh)
        MyHieht1(12) = myHieht - Math.Ceiling(MYDATA1eeee2(12) * mymyhigh)

        mybmp = New Bitmap(myeddy, myeddx)
        myDraw = Drawing.Graphics.FromImage(mybmp)
        myDraw.TranslateTransform(0.0F, mymynum) 'Translate
        MyFont = New Drawing.Font("宋体", 9, FontStyle.Bold)
        MyFont1 = New Drawing.Font("宋体", 8, FontStyle.Regular)
        ''将图形作为指定背景色的标记返回
        myDraw.Clear(Drawing.Color.AliceBlue)
        mypena.StartCap = Drawing2D.LineCap.ArrowAnchor
        myDraw.DrawLine(mypena1, myLeft - 30, 0, myLeft - 30, myHieht + 3)
        mypena.StartCap = Drawing2D.LineCap.NoAnchor
        mydatarey = MYDATMAX / 10
        y = 0
        i = 0
        While y <= 10
            If i <> 0 Then
                myDraw.DrawLine(mypena, myLeft - 35, myHieht - i, myLeft - 25, myHieht - i)
            End If
            myDraw.DrawString(mydatarey * y, MyFont, Brushes.Red, myLeft - 60, myHieht - i - 4)
            i = i + myHieht / 10
            y = y + 1
        End While
        mypena.EndCap = Drawing2D.LineCap.ArrowAnchor
        myDraw.DrawLine(mypena1, myLeft - 30, myHieht + 3, myeddy, myHieht + 3)
        mypena.EndCap = Drawing2D.LineCap.NoAnchor
        i = 1
        Dim gridiantColor1 As Color
        Dim gridiantColor2 As Color
        Dim j As Double
        While i <= 12
            gridiantColor1 = ColorTranslator.FromWin32(RGB(255, 0, 255))
            gridiantColor2 = ColorTranslator.FromWin32(RGB(100, 0, 30))
            j = 0
            For j = MyHiehtArr(i) To myHieht Step 0.1
                If MyHiehtArr(i) <> myHieht Then
                    Dim rect As New System.Drawing.RectangleF(CSng(myLeft), CSng(j), 16, 6)
                    Dim lgb As New System.Drawing.Drawing2D.LinearGradientBrush(rect, gridiantColor1, gridiantColor2, LinearGradientMode.Horizontal)
                    If LT3D Then myDraw.FillEllipse(lgb, rect) Else myDraw.FillRectangle(lgb, rect)
                End If
            Next
            ' Value label 12 pixels above each first-series bar. The category labels come only
            ' from strMYDATA1.
            myDraw.DrawString(MYDATA1eeee1(i), MyFont, Brushes.Red, myLeft, MyHiehtArr(i) - 12)
            myDraw.DrawString(strMYDATA1(i), MyFont1, Brushes.Red, myLeft - 2, myHieht + 10)
            myLeft = myLeft + 40
            i = i + 1
        End While

        Dim rect1 As System.Drawing.RectangleF

        myLeft = 100
        ' Legend swatch for the first series, filled with the gradient colors still held from the
        ' bar loop.
        rect1 = New System.Drawing.RectangleF(CSng(myLeft + 10), CSng(myHieht + 25), 20, 10)
        Dim lgb1 As New System.Drawing.Drawing2D.LinearGradientBrush(rect1, gridiantColor1, gridiantColor2, LinearGradientMode.Horizontal)
        myDraw.FillRectangle(lgb1, rect1)
        myDraw.DrawString(strMYDATA2(1), MyFont, Brushes.Black, myLeft + 30, myHieht + 25)

        i = 1

        myLeft = 100
        ' The second series' colors are set once before its loop and stay fixed for every bar.
        gridiantColor1 = ColorTranslator.FromWin32(RGB(255, 255, 0))
        gridiantColor2 = ColorTranslator.FromWin32(RGB(100, 30, 0))
        While i <= 12
            j = 0
            For j = MyHieht1(i) To myHieht Step 0.1
                If MyHieht1(i) <> myHieht Then
                    ' Offset 16 pixels to the right, so each second-series bar touches the right
                    ' edge of the first-series bar beside it.
                    Dim rect As New System.Drawing.RectangleF(CSng(myLeft + 16), CSng(j), 16, 6)
                    Dim lgb As New System.Drawing.Drawing2D.LinearGradientBrush(rect, gridiantColor1, gridiantColor2, LinearGradientMode.Horizontal)
                    If LT3D Then myDraw.FillEllipse(lgb, rect) Else myDraw.FillRectangle(lgb, rect)
                End If
            Next
            myDraw.DrawString(MYDATA1eeee2(i), MyFont, Brushes.Red, myLeft + 16, MyHieht1(i) - 12)
            myLeft = myLeft + 40
            i = i + 1
        End While

        myLeft = 100
        Dim rect2 As System.Drawing.RectangleF
        ' Second legend swatch, 20 pixels below the first.
        rect2 = New System.Drawing.RectangleF(CSng(myLeft + 10), CSng(myHieht + 45), 20, 10)
        Dim lgb2 As New System.Drawing.Drawing2D.LinearGradientBrush(rect2, gridiantColor1, gridiantColor2, LinearGradientMode.Horizontal)
        myDraw.FillRectangle(lgb2, rect2)
        myDraw.DrawString(strMYDATA2(2), MyFont, Brushes.Black, myLeft + 30, myHieht + 45)
        gotoimg3 = mybmp
    End Function
    ''' <summary>
    ''' Bar chart with the same input, scale and layout as gotoimg2, but each bar is a column of
    ''' four-point polygons in a magenta gradient. With LT3D True each polygon is slanted, and
    ''' outlines of a top face and a right side are added for a 3D look. With False each polygon is
    ''' a plain 20-pixel-wide rectangle strip, and only the front outline is drawn.
    ''' </summary>
    Public Function gotoimg21(ByVal MYDATMAX As Double, ByVal MYDATAeeee() As Double, ByVal strMYDATA() As String, ByVal strMYDATA2 As String, Optional ByVal LT3D As Boolean = True) As Drawing.Image
        Dim mybmp As Drawing.Image
        Dim i As Integer
        Dim mydatarey As Double
        Dim y As Integer
        Dim MyHiehtArr() As Integer
        Dim mymyhigh As Single
        Dim myHieht As Integer
        Dim myLeft As Integer
        Dim myWid As Integer
        Dim MyFont As Drawing.Font
        Dim MyFont1 As Drawing.Font
        Dim myDraw As Graphics
        Dim mypena As New Drawing.Pen(Drawing.Color.Red, 1)
        Dim mypen As Drawing.Pen
        Dim mypena1 As New Drawing.Pen(Drawing.Color.Red, 2)
        mypen = New Drawing.Pen(Drawing.Color.SeaGreen, 1)
        Dim myeddy As Integer
        Dim myeddx As Integer
        Dim mymynum As Integer
        MYDATMAX = MYDATMAX * 10
        i = 1
        While i <= 12
            If MYDATMAX < MYDATAeeee(i) Then
                MYDATMAX = MYDATAeeee(i)
            End If
            i = i + 1
        End While
        If MYDATMAX = 0 Then MYDATMAX = 10
        myeddx = 444
        myeddy = 600
        mymynum = Math.Ceiling(myeddx / 12)
        myLeft = 100
        ReDim MyHiehtArr(12)
        myHieht = mymynum * 9
        mymyhigh = myHieht / MYDATMAX
        MyHiehtArr(1) = myHieht - Math.Ceiling(MYDATAeeee(1) * mymyhigh)
        MyHiehtArr(2) = myHieht - Math.Ceiling(MYDATAeeee(2) * mymyhigh)
        MyHiehtArr(3) = myHieht - Math.Ceiling(MYDATAeeee(3) * mymyhigh)
        MyHiehtArr(4) = myHieht - Math.Ceiling(MYDATAeeee(4) * mymyhigh)
        MyHiehtArr(5) = myHieht - Math.Ceiling(MYDATAeeee(5) * mymyhigh)
        MyHiehtArr(6) = myHieht - Math.Ceiling(MYDATAeeee(6) * mymyhigh)
        MyHiehtArr(7) = myHieht - Math.Ceiling(MYDATAeeee(7) * mymyhigh)
        MyHiehtArr(8) = myHieht - Math.Ceiling(MYDATAeeee(8) * mymyhigh)
        MyHiehtArr(9) = myHieht - Math.Ceiling(MYDATAeeee(9) * mymyhigh)
        MyHiehtArr(10) = myHieht - Math.Ceiling(MYDATAeeee(10) * mymyhigh)
        MyHiehtArr(11) = myHieht - Math.Ceiling(MYDATAeeee(11) * mymyhigh)
        MyHiehtArr(12) = myHieht - Math.Ceiling(MYDATAeeee(12) * mymyhigh)
        mybmp = New Bitmap(myeddy, myeddx)
        myDraw = Drawing.Graphics.FromImage(mybmp)
        myDraw.TranslateTransform(0.0F, mymynum) 'Translate
        MyFont = New Drawing.Font("宋体", 9, FontStyle.Bold)
        MyFont1 = New Drawing.Font("宋体", 8, FontStyle.Regular)
        ''将图形作为指定背景色的标记返回
        myDraw.Clear(Drawing.Color.AliceBlue)
        mypena.StartCap = Drawing2D.LineCap.ArrowAnchor
        myDraw.DrawLine(mypena1, myLeft - 30, 0, myLeft - 30, myHieht + 5)
        mypena.StartCap = Drawing2D.LineCap.NoAnchor
        mydatarey = MYDATMAX / 10
        y = 0
        i = 0
        While y <= 10
            If i <> 0 Then
                myDraw.DrawLine(mypena, myLeft - 35, myHieht - i, myLeft - 25, myHieht - i)
            End If
            myDraw.DrawString(mydatarey * y, MyFont, Brushes.Red, myLeft - 60, myHieht - i - 4)
            i = i + myHieht / 10
            y = y + 1
        End While
        mypena.EndCap = Drawing2D.LineCap.ArrowAnchor
        myDraw.DrawLine(mypena1, myLeft - 30, myHieht + 5, myeddy, myHieht + 5)
        mypena.EndCap = Drawing2D.LineCap.NoAnchor
        i = 1
        While i <= 12
            Dim j As Double
            Dim gridiantColor1 As Color
            Dim gridiantColor2 As Color
            Dim x(3) As System.Drawing.PointF
            Dim x1(3) As System.Drawing.PointF
            Dim x2(3) As System.Drawing.PointF
            j = 0
            ' Each step paints a polygon 7 pixels high starting at j. The strips overlap, and the
            ' lowest ends 7 pixels below the baseline.
            For j = MyHiehtArr(i) To myHieht Step 0.1
                If MyHiehtArr(i) <> myHieht Then
                    gridiantColor1 = ColorTranslator.FromWin32(RGB(255, 0, 255))
                    gridiantColor2 = ColorTranslator.FromWin32(RGB(100, 0, 100))
                    ' Only the top corners depend on LT3D. With True they sit at myLeft and myLeft
                    ' + 20, so the top edge is shifted 10 pixels right of the bottom edge, which
                    ' runs from myLeft - 10 to myLeft + 10. With False they sit at myLeft - 10 and
                    ' myLeft + 10, squaring the strip.
                    x(0).X = myLeft - IIf(LT3D, 0, 10)
                    x(0).Y = j
                    x(1).X = myLeft - 10
                    x(1).Y = j + 7
                    x(2).X = myLeft + 10
                    x(2).Y = j + 7
                    x(3).X = myLeft + IIf(LT3D, 20, 10)
                    x(3).Y = j
                    ' The gradient rectangle spans x from myLeft - 10 to myLeft + 20, the full
                    ' width either shape can reach, so the color runs across the whole strip.
                    Dim rect As New System.Drawing.RectangleF(CSng(myLeft - 10), CSng(j), 30, 7)
                    Dim lgb As New System.Drawing.Drawing2D.LinearGradientBrush(rect, gridiantColor1, gridiantColor2, LinearGradientMode.Horizontal)
                    myDraw.FillPolygon(lgb, x)
                End If
            Next
            ' Outlines are drawn only for non-zero bars. x1 traces the top face, x2 the front from
            ' the top face down to five pixels below the baseline, and x3 the right side.
            If MyHiehtArr(i) <> myHieht Then
                x1(0).X = myLeft
                x1(0).Y = MyHiehtArr(i)
                x1(1).X = myLeft - 10
                x1(1).Y = MyHiehtArr(i) + 7
                x1(2).X = myLeft + 10
                x1(2).Y = MyHiehtArr(i) + 7
                x1(3).X = myLeft + 20
                x1(3).Y = MyHiehtArr(i)
                If LT3D Then myDraw.DrawPolygon(Pens.Black, x1)

                x2(0).X = myLeft - 10
                x2(0).Y = MyHiehtArr(i) + 7
                x2(1).X = myLeft + 10
                x2(1).Y = MyHiehtArr(i) + 7
                x2(2).X = myLeft + 10
                x2(2).Y = myHieht + 5
                x2(3).X = myLeft - 10
                x2(3).Y = myHieht + 5
                myDraw.DrawPolygon(Pens.Black, x2)


                Dim x3(3) As System.Drawing.PointF
                x3(0).X = myLeft + 10
                x3(0).Y = MyHiehtArr(i) + 7
                x3(1).X = myLeft + 20
                x3(1).Y = MyHiehtArr(i)
                x3(2).X = myLeft + 20
                x3(2).Y = myHieht
                x3(3).X = myLeft + 10
                x3(3).Y = myHieht + 5
                If LT3D Then myDraw.DrawPolygon(Pens.Black, x3)
            End If

            myDraw.DrawString(MYDATAeeee(i), MyFont, Brushes.Red, myLeft + 2, MyHiehtArr(i) - 15)
            myDraw.DrawString(strMYDATA(i), MyFont1, Brushes.Red, myLeft - 15, myHieht + 15)
            myLeft = myLeft + 40
            i = i + 1
        End While
        myLeft = 100
        myDraw.DrawString(strMYDATA2, MyFont, Brushes.Black, myLeft + 30, myHieht + 40)
        gotoimg21 = mybmp
    End Function
    ''' <summary>
    ''' Pie chart of one series in a 600 by 444 bitmap. Only indexes 0 to upper bound - 1 are
    ''' charted, so the array's last element is ignored. Slice colors are random, and each slice
    ''' gets a percentage label at its middle angle and a legend entry. LT3D True adds a 40-pixel
    ''' hatched side wall beneath the pie.
    ''' </summary>
    Public Function gotoimg31(ByVal MYDATAeeee() As Double, ByVal strMYDATA() As String, ByVal strMYDATA2 As String, Optional ByVal LT3D As Boolean = True) As Drawing.Image
        Dim Total As Double
        Dim Angle() As Single
        Dim sRect As Drawing.Rectangle
        Dim bmp As Drawing.Image
        Dim mysolid As System.Drawing.SolidBrush
        Dim Img As Drawing.Image
        Dim Col() As System.Drawing.Color
        Dim i, j, k As Integer
        Dim x As Integer
        Dim y As Integer
        Dim g1 As Drawing.Graphics
        Dim x1 As Single
        Dim y1 As Single
        Dim r As Integer
        Dim myleft As Integer
        Dim imgLen% = 444
        Dim imgWid% = 600
        Dim theFont = New Drawing.Font("宋体", 10, FontStyle.Bold)
        Total = 0#
        ' Sums elements 0 to n - 1, where n is the upper bound. Example: the values 30, 10 and 60
        ' plus a trailing element give a total of 100.
        For i = 1 To MYDATAeeee.GetUpperBound(0)
            Total = Total + MYDATAeeee(i - 1)
        Next i
        ReDim Angle(MYDATAeeee.GetUpperBound(0))
        ReDim Col(MYDATAeeee.GetUpperBound(0))
        Angle(0) = 0
        ' Rnd with a positive argument simply returns the next number, so these calls only advance
        ' the shared VB random sequence.
        Rnd(34)
        Rnd()
        x = 255
        y = 0
        r = 100
        For i = 1 To MYDATAeeee.GetUpperBound(0)
            ' Angle(i) is where slice i - 1 ends. For 30, 10 and 60 out of 100 the angles are 0,
            ' 108, 144 and 360. Each share is rounded on its own, so the final angle can miss 360
            ' by a degree or so.
            Angle(i) = Angle(i - 1) + Math.Round(MYDATAeeee(i - 1) / Total * 360)
            Dim ind As Boolean = True
            Dim vx As Integer = 0
            Rnd()
            ' Rejection sampling: Int(Rnd() * 1000) gives 0 to 999 and is kept only when it is 255
            ' or less, so each color channel ends up uniform over 0 to 255.
            While ind
                vx = Int(Rnd() * 1000)
                If vx <= 255 And vx >= 0 Then
                    x = vx
                    Exit While
                End If
            End While
            Rnd()
            ind = True
            While ind
                vx = Int(Rnd() * 1000)
                If vx <= 255 And vx >= 0 Then
                    y = vx
                    Exit While
                End If
            End While
            Rnd()
            ind = True
            While ind
                vx = Int(Rnd() * 1000)
                If vx <= 255 And vx >= 0 Then
                    r = vx
                    Exit While
                End If
            End While
            Col(i - 1) = ColorTranslator.FromWin32(RGB(x, y, r))
        Next
        Img = New Bitmap(imgWid, imgLen)
        g1 = Graphics.FromImage(Img)
        g1.Clear(Drawing.Color.AliceBlue)
        mysolid = New Drawing.SolidBrush(Drawing.Color.Green)
        ' Pie box 300 by 300 at (100, 20). Its centre is at (250, 170), and the label positions
        ' below are measured from it.
        sRect = New Drawing.Rectangle((100), (20), 300, 300)
        myleft = IIf(LT3D, 40, 0)
        ' k runs from 40 down to 0, painting the pie shifted down k pixels with a 50% hatch each
        ' time. The stacked copies form a side wall, and the solid pie drawn next covers the top.
        ' With LT3D False only k = 0 is painted.
        For k = myleft To 0 Step -1
            For i = 1 To Angle.GetUpperBound(0)
                ' A new HatchBrush is created for every slice in every layer.
                Dim myhash = New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.Percent50, Col(i - 1))
                g1.FillPie(myhash, (sRect.X), (sRect.Y) + k, sRect.Width, sRect.Height, Angle(i - 1), Angle(i) - Angle(i - 1))
            Next i
        Next
        For i = 1 To Angle.GetUpperBound(0)
            mysolid.Color = Col(i - 1)
            g1.FillPie(mysolid, sRect, Angle(i - 1), Angle(i) - Angle(i - 1))
            g1.DrawPie(Pens.Black, sRect, Angle(i - 1), Angle(i) - Angle(i - 1))
            ' Zero-valued slices get no label and no legend entry, but the legend row position
            ' still follows i, which leaves a blank gap.
            If MYDATAeeee(i - 1) <> 0.0 Then
                ' The label sits at radius 75 * √2 ≈ 106 from the centre along the slice's middle
                ' angle, then 10 pixels up and to the left. Example: a slice from 0 to 108 degrees
                ' has its middle at 54 degrees, giving x1 ≈ 52 and y1 ≈ 76.
                x1 = 75 * Math.Sqrt(2) * Math.Cos((Angle(i - 1) + (Angle(i) - Angle(i - 1)) / 2) / 180 * Math.PI) - 10
                y1 = 75 * Math.Sqrt(2) * Math.Sin((Angle(i - 1) + (Angle(i) - Angle(i - 1)) / 2) / 180 * Math.PI) - 10
                ' Int truncates the share, so 33.3, 33.3 and 33.4 all show as ' 33%'. Str adds the
                ' leading space.
                g1.DrawString(Str(Int(MYDATAeeee(i - 1) / Total * 100)) & "%", theFont, Brushes.Red, 150 + x1 + 100, 70 + 100 + y1)
                Dim rect As System.Drawing.RectangleF
                ' Legend swatch at x = 450, one row per slice, 15 pixels apart. It takes the
                ' slice's own color because mysolid was just set to it.
                rect = New System.Drawing.RectangleF((300 + 150), CSng(50 + 15 * i), 20, 10)
                g1.FillRectangle(mysolid, rect)
                g1.DrawString(strMYDATA(i - 1), theFont, Brushes.Black, (300 + 180), CSng(50 + 15 * i))
            End If
        Next i

        Dim theFont2 = New Drawing.Font("宋体", 12, FontStyle.Bold)
        g1.DrawString(strMYDATA2, theFont2, Brushes.Black, 150, 400)
        gotoimg31 = Img
    End Function
    ''' <summary>
    ''' Printable variant of TABDATAPRINT that gives each DataView row its own block. Each block has
    ''' a heading with that row's 姓名 value and MYPBJSTR in parentheses, a two-row table of column
    ''' names and values, and a dashed separator. MYPAGESIZE blocks go on each printed page. A page
    ''' number is written only before each break, so the last page carries none.
    ''' </summary>
    Public Sub TABDATAPRINT2(ByVal mypage As System.Web.UI.Page, ByVal mydata As DataView, ByVal MYPBJSTR As String, ByVal MYPAGESIZE As Integer)
        On Error Resume Next
        Dim i, j As Integer
        Dim mystring As String
        Dim eindex As Integer
        Dim myrow, mycow As Integer
        Dim mypagein() As Integer
        Dim mypage1 As Integer
        Dim mypagecount As Integer
        mypage1 = 1
        myrow = mydata.Count
        mycow = mydata.Table.Columns.Count
        mypage.Response.Clear()
        mypage.Response.Buffer = True
        mypage.Response.Charset = "GB2312"
        mypage.Response.ContentEncoding = System.Text.Encoding.GetEncoding("GB2312")
        mypage.Response.Write("<HTML>")
        mypage.Response.Write("<HEAD>")
        mypage.Response.Write("<meta http-equiv='Content-Type' content='text/HTML; charset=gb2312'>")
        mypage.Response.Write("<style media='print'> .Noprint{display:none;}.PageNext{page-break-after: always;}</style>")
        mypage.Response.Write("<style> .tdp { border-bottom: 1 solid #000000; border-left: 1 solid #000000; border-right: 0 solid #ffffff; border-top: 0 solid #ffffff; } .tabp { border-color: #000000 #000000 #000000 #000000; border-style: solid; border-top-width: 2px; border-right-width: 2px; border-bottom-width: 1px; border-left-width: 1px; } .NOPRINT { font-family: '宋体'; font-size: 10pt}</style>")
        mypage.Response.Write("<script type='text/javascript'>  function myprint(){  window.print(); }function clickButton() { document.getElementById('print4').click()  } function alertMsg() {  document.all.WebBrowser1.ExecWB(7,1); javascript:history.back() ; }</script>")
        mypage.Response.Write("</HEAD>")
        mypage.Response.Write("<body onload='clickButton()' >")
        mypage.Response.Write("<center class='Noprint'> <p><OBJECT id='WebBrowser1' classid='CLSID:8856F961-340A-11D0-A96B-00C04FD705A2' height='0'width='0' VIEWASTEXT> </OBJECT><input type='button' id='print1'  value='打   印' onclick='myprint()'><input type='button'id='print3'  value='页面设置' onclick='document.all.WebBrowser1.ExecWB(8,1)'><input type='button'id='print4'  value='打印预览' onclick='alertMsg()'><input type='button'id='print5'  value='返回上页' onclick='javascript:history.back()'><br /></p><p > 注意:1.请在菜单栏按工具-INTERNET选项-安全--INTERNET或本地INTRNET-自定义级别-ActiveX控件和插件-对标记为可安全执行脚本的ActiveX执行脚本选-启用<br /> 2.请在IE页面设置中清除页眉和页脚</p></center>")
        mypage.EnableViewState = False
        '-------------------------写数据
        i = 0
        j = 0
        Dim mysstring As String
        Dim pagejishu As Integer = 1
        For i = 0 To myrow - 1
            ' Same counter logic as TABDATAPRINT. Example: MYPAGESIZE 3 with 7 rows breaks before
            ' rows 4 and 7 and numbers pages 1 and 2.
            If mypagecount = MYPAGESIZE Then
                mypage.Response.Write("<p align='center'>第(" & pagejishu & ")页</p>")
                mypage.Response.Write("<div class='PageNext'></div>")
                pagejishu = pagejishu + 1
                mypagecount = 0
            End If
            ' Needs a column named 姓名. If the lookup fails, On Error Resume Next drops this whole
            ' heading write and continues with the table.
            mypage.Response.Write("<p align='center'><b><font size='4'>" + Convert.ToString(mydata.Item(i)("姓名")) + "  成绩单</font></b><b><font size='2'>(" + MYPBJSTR + ")</font></b></p>")
            mypage.Response.Write("<FONT face='宋体' size='2' >")
            mypage.Response.Write("<table cellspacing='0' align='center' rules='all' border='1' id='DataGrid1' style='font-family: 宋体; font-size: 14px' width='90%'>")
            mypage.Response.Write("<tr>")
            For eindex = 0 To mycow - 1
                mypage.Response.Write("<td> <p valign='middle' align='center'> " + mydata.Table.Columns(eindex).ColumnName + "</td>")
            Next
            mypage.Response.Write("</tr>")
            mysstring = ""
            mypage.Response.Write("<tr>")
            For j = 0 To mycow - 1
                If Trim(Convert.ToString(mydata.Item(i).Item(j))) = "" Then
                    mypage.Response.Write("<td> <p  valign='middle' align='center'> &nbsp;</td>")
                Else
                    mypage.Response.Write("<td> <p  valign='middle' align='center'> " + Convert.ToString(mydata.Item(i).Item(j)) + "</td>")
                End If
            Next
            mypage.Response.Write("</tr>")
            mypage.Response.Write("</table>")
            mypage.Response.Write("<p/p>")
            mypage.Response.Write(" ----------------------------------------------------------------------------")
            mypage.Response.Write("<p/p>")
            mypagecount = mypagecount + 1
        Next
        mypage.Response.Write("</FONT>")
        mypage.Response.Write("</body>")
        mypage.Response.Write("</HTML>")
        On Error GoTo 0 ' under Mono, On Error Resume Next swallows End's abort and the page's own HTML would follow
        mypage.Response.End()
    End Sub
    ''' <summary>
    ''' Keeps an encrypted counter in two places, column mystr of counname row 1 and column USECOUN
    ''' of CHJWGL row 1, and advances it by one on each call. Both values are decrypted, the three
    ''' digits at positions 6 to 8 of each are read, and the larger is taken. At 900 or more the
    ''' request goes to the error page. Otherwise the next value is wrapped between two five-digit
    ''' numbers, encrypted and written to both rows. Database errors are not caught and reach the
    ''' caller.
    ''' </summary>
    Public Sub MY_CHECKnew12_sql(ByVal MYPAGE As System.Web.UI.Page)
        Dim ORALCOMMANDstr As String
        Dim ORALCOMMANDstr2 As String
        Dim myounn As String = ""
        Dim myounn2 As String = ""
        Dim gggg As Short = 0
        Dim use1 As Integer
        Dim use2 As Integer
        Dim giyukd1, giyukd2 As Long
        ' Rnd with a negative argument reseeds the VB generator with that value, so the numbers
        ' drawn below are the same on every call.
        Rnd(-233)
        Dim myuccn As String
        ' Int((99999 - 10000 + 1) * Rnd() + 10000) gives 10000 to 99999, always five digits. This
        ' keeps the counter at positions 6 to 8 of the string built later.
        use1 = Int((99999 - 10000 + 1) * Rnd() + 10000)
        use2 = Int((99999 - 10000 + 1) * Rnd() + 10000)
        giyukd1 = Int((99999 - 10000 + 1) * Rnd() + 10000)
        giyukd2 = Int((99999 - 10000 + 1) * Rnd() + 10000)
        ORALCOMMANDstr = "select * from counname where id=1"
        Dim myacconnsq As SqlClient.SqlConnection
        myacconnsq = New SqlClient.SqlConnection(sqlconnid)
        Dim myacccomandsq As SqlClient.SqlCommand = New SqlClient.SqlCommand(ORALCOMMANDstr, myacconnsq)
        Dim adapsql As SqlClient.SqlDataAdapter
        Dim myacctsq As DataTable
        adapsql = New SqlClient.SqlDataAdapter
        adapsql.SelectCommand = myacccomandsq
        myacctsq = New DataTable
        ' The connection is opened and closed around each fill and again around the updates. A
        ' failure at any of these points throws out of this method.
        myacconnsq.Open()
        adapsql.Fill(myacctsq)
        myacconnsq.Close()
        If myacctsq.Rows.Count <> 0 Then
            ' Trim removes the line break that Encrypt's WriteLine added. Decrypt returns an empty
            ' string on failure, and Val of the empty Mid result is 0, so an unreadable value
            ' counts as 0.
            myounn = Trim(Decrypt(myacctsq.Rows(0).Item("mystr"), "YOURKEY1"))
        Else
            ' With no row 1, the request is transferred to the error page.
            MYPAGE.Server.Transfer("aspfile/JWGLERR1.ASPX")
        End If


        ORALCOMMANDstr2 = "select * from CHJWGL where id=1"
        Dim myacccomandsq2 As SqlClient.SqlCommand = New SqlClient.SqlCommand(ORALCOMMANDstr2, myacconnsq)
        Dim adapsql2 As SqlClient.SqlDataAdapter
        Dim myacctsq2 As DataTable
        adapsql2 = New SqlClient.SqlDataAdapter
        adapsql2.SelectCommand = myacccomandsq2
        myacctsq2 = New DataTable
        myacconnsq.Open()
        adapsql2.Fill(myacctsq2)
        myacconnsq.Close()
        If myacctsq2.Rows.Count <> 0 Then
            myounn2 = Trim(Decrypt(myacctsq2.Rows(0).Item("USECOUN"), "YOURKEY1"))
        Else
            MYPAGE.Server.Transfer("aspfile/JWGLERR1.ASPX")
        End If
        ' Example: '12345041678' has '041' at positions 6 to 8, which reads as 41. If the other
        ' row reads 39, gggg becomes 41.
        If Val(Mid(myounn, 6, 3)) >= Val(Mid(myounn2, 6, 3)) Then
            gggg = Val(Mid(myounn, 6, 3))
        Else
            gggg = Val(Mid(myounn2, 6, 3))
        End If
        ' Checked before incrementing, so the highest value ever written is 900, coming from 899.
        If gggg >= 900 Then
            MYPAGE.Server.Transfer("aspfile/JWGLERR1.ASPX")
        End If
        Dim neswgy As String
        ' Zero-pads to three digits: 42 becomes '042', 7 becomes '007' and 150 stays '150'. This
        ' keeps the counter at the fixed positions the next read expects.
        If gggg + 1 >= 100 Then
            neswgy = Trim(Str(gggg + 1))
        ElseIf gggg + 1 >= 10 Then
            neswgy = "0" + Trim(Str(gggg + 1))
        Else
            neswgy = "00" + Trim(Str(gggg + 1))
        End If
        ' Example: giyukd1 54321, counter '042' and giyukd2 12345 give '5432104212345', with the
        ' counter at positions 6 to 8.
        myuccn = Trim(Str(giyukd1)) + neswgy + Trim(Str(giyukd2))
        ORALCOMMANDstr = "update counname set mystr=@mystr  WHERE ID=@id"
        ORALCOMMANDstr2 = "update CHJWGL set USECOUN=@USECOUN   WHERE ID=@id"
        Dim myacccomandsq3 As SqlClient.SqlCommand = New SqlClient.SqlCommand(ORALCOMMANDstr, myacconnsq)
        Dim myacccomandsq4 As SqlClient.SqlCommand = New SqlClient.SqlCommand(ORALCOMMANDstr2, myacconnsq)
        ' The source column names let each command take @mystr, @USECOUN and @id from the DataRow
        ' being saved. Adapter Update sends only rows in the Modified state, which the assignments
        ' below produce.
        myacccomandsq3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@mystr", System.Data.SqlDbType.Binary, 2147483647, "mystr"))
        myacccomandsq3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@id", System.Data.SqlDbType.Int, 4, "id"))
        myacccomandsq4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@USECOUN", System.Data.SqlDbType.Binary, 2147483647, "USECOUN"))
        myacccomandsq4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@id", System.Data.SqlDbType.Int, 4, "id"))
        adapsql2.UpdateCommand = myacccomandsq4
        adapsql.UpdateCommand = myacccomandsq3
        ' Both rows receive the same encrypted string, so the two copies match after every call.
        myacctsq2.Rows(0).Item("USECOUN") = Encrypt(myuccn, "YOURKEY1")
        myacctsq.Rows(0).Item("mystr") = Encrypt(myuccn, "YOURKEY1")
        myacconnsq.Open()
        adapsql2.Update(myacctsq2)
        adapsql.Update(myacctsq)
        myacconnsq.Close()
        myacctsq2.Dispose()
        myacctsq.Dispose()
    End Sub
    ''' <summary>
    ''' Decrypts a file with DecryptFile1 and rebuilds a string from it. The text is split at each
    ''' carriage return, Val reads each piece as a number, and Chr turns that number into one
    ''' character. The loop stops one character before the end, so the final character is never
    ''' added to a piece. Any exception shows its message in an alert and transfers to the error
    ''' page.
    ''' </summary>
    Private Function locSchoolName(ByVal filename As String, ByVal key As String, ByVal MYPAGE As Page) As String
        Dim mymystring As String = ""
        Dim i As Integer
        Dim mymy As String
        Dim mymy1 As String
        Try
            mymy = ""
            mymy1 = ""
            mymy = DecryptFile1(filename, key)
            For i = 1 To mymy.Length - 1
                ' The carriage return is appended after the reset, so it becomes the first
                ' character of the next piece.
                If Asc(Mid(mymy, i, 1)) = 13 Then
                    mymystring = mymystring & Chr(Val(mymy1))
                    mymy1 = ""
                End If
                mymy1 = mymy1 & Mid(mymy, i, 1)
            Next
            mymystring = mymystring & Chr(Val(mymy1))
        Catch ex As Exception
            MYALLMsgBox(ex.Message, MYPAGE)
            MYPAGE.Server.Transfer("aspfile/JWGLERR1.ASPX")
        End Try
        locSchoolName = mymystring
    End Function
    ''' <summary>
    ''' Writes a script that shows message in a browser alert, only on the page's first load and not
    ''' on postbacks. The text is escaped for a single-quoted JavaScript string. Backslashes are
    ''' escaped first, so the backslashes added by the later replacements are not doubled. Example:
    ''' It's becomes It\'s, and a CR LF line break becomes \n.
    ''' </summary>
    Public Sub MYALLMsgBox(ByVal message As String, ByVal MYAGE As Page)
        If MYAGE.IsPostBack = False Then

            message = message.Replace("\", "\\")
            message = message.Replace("'", "\'")
            message = message.Replace(Convert.ToChar(10), "\n")
            message = message.Replace(Convert.ToChar(13), "")
            MYAGE.Response.Write("<script type='text/javascript'> " & _
                                 "alert('" & message & "')</script>")
        End If
    End Sub

    ''' <summary>
    ''' Returns True after calling MY_CHECKnew12_sql, and False when the decrypted registration
    ''' value matches the number derived from getval. getval comes from the serial of the drive
    ''' holding the site. If that lookup fails, a random seven-digit number is created once, stored
    ''' encrypted in a file under MY_FILEPATH's bin folder, and read back on later calls, so the
    ''' value stays the same.
    ''' </summary>
    Private Function MY_CHECK(ByVal MYPAGE As System.Web.UI.Page) As Boolean
        Try
            ' Mid(..., 1, 1) takes the drive letter from the physical path, e.g. 'C' from
            ' 'C:\inetpub\...', and the appended ':' completes the WMI key.
            getval = getdriveserial(Mid(MYPAGE.Server.MapPath("INDEX.ASPX"), 1, 1) + ":")
        Catch exval As Exception
            getval = 0
        End Try

        Dim i As Integer
        If getval = 0 Then
            ' When the file is absent, seven digits from 1 to 8, such as '4172635', are generated
            ' and stored encrypted, and Val turns the text into getval.
            If Dir(MY_FILEPATH + "\bin\App_Webjvbrhlbwr.dll") = "" Then
                Dim mymy As String = ""
                Dim st As New Random(System.DateTime.Now.Ticks Mod System.Int32.MaxValue)
                mymy = Trim(Str(st.Next(1, 9)))
                mymy = mymy + Trim(Str(st.Next(1, 9)))
                mymy = mymy + Trim(Str(st.Next(1, 9)))
                mymy = mymy + Trim(Str(st.Next(1, 9)))
                mymy = mymy + Trim(Str(st.Next(1, 9)))
                mymy = mymy + Trim(Str(st.Next(1, 9)))
                mymy = mymy + Trim(Str(st.Next(1, 9)))
                EncryptFile1(mymy, MY_FILEPATH + "\bin\App_Webjvbrhlbwr.dll", "YOURKEY2")
                getval = Val(mymy)
            Else
                ' Later calls read the stored number back. DecryptFile1 yields an empty string on
                ' failure, so getval is 0 in that case.
                getval = Val(DecryptFile1(MY_FILEPATH + "\bin\App_Webjvbrhlbwr.dll", "YOURKEY2"))
            End If


        End If
        Dim a, b As Integer
        Dim str2, str3 As String
        ' Without the registration file, the counter routine runs and True is returned.
        If Dir(MY_FILEPATH + "\DATA\注册码.JWGL") = "" Then
            MY_CHECKnew12_sql(MYPAGE)
            MY_CHECK = True
        Else

            a = 523782343
            ' Val of the decrypted, trimmed text. An unreadable file gives Val('') = 0.
            b = Val(Trim(DecryptFile1(MY_FILEPATH + "\DATA\注册码.JWGL", "bghdsong")))
            ' The stored number must equal the absolute value of Int((getval - a) / 4) plus 245.
            ' The division is done in floating point and Int rounds down. Any mismatch runs the
            ' counter routine and returns True.
            If Math.Abs(Int((getval - a) / 4)) + 245 <> b Then
                MY_CHECKnew12_sql(MYPAGE)
                MY_CHECK = True
            Else
                MY_CHECK = False
            End If
        End If
    End Function
End Module
