' The SQLite side: one database file per attached .MDF path, made from the schema.sql beside it; the collation SQLCI
' (case-insensitive, trailing spaces ignored, as Chinese_PRC_CI_AS compares) and sqlfix (char padding, datetime form).
Public Module Database
    Public ReadOnly GBK As Encoding = Encoding.GetEncoding(936)
    Private ReadOnly CreateLock As New Object

    Sub Init()
        SqliteFunction.RegisterFunction(GetType(SqlCI))
        SqliteFunction.RegisterFunction(GetType(SqlFix))
    End Sub

    Function Open(attach As String) As SqliteConnection
        ' With no AttachDbFilename, each connection gets its own empty in-memory database. SQL
        ' Server would instead connect to a default database that persists.
        Dim file = ":memory:"
        If attach <> "" Then
            file = Path.GetFullPath(attach.Replace("\"c, "/"c))
            SyncLock CreateLock
                If Not IO.File.Exists(file) Then Create(file)
            End SyncLock
        End If
        Dim c As New SqliteConnection("Data Source=" & file)
        c.Open()
        Exec(c, "PRAGMA recursive_triggers = OFF")
        Return c
    End Function

    Sub Exec(c As SqliteConnection, sql As String)
        Using cmd = c.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Sub Create(file As String)
        Dim schema = Path.Combine(Path.GetDirectoryName(file), "schema.sql")
        If Not IO.File.Exists(schema) Then Throw New IOException("Unable to open the physical file """ & file & """: it does not exist and there is no schema.sql beside it.")
        Dim tmp = file & ".new"
        IO.File.Delete(tmp)
        Using c As New SqliteConnection("Data Source=" & tmp)
            c.Open()
            Exec(c, "PRAGMA recursive_triggers = OFF")
            Using t = c.BeginTransaction()
                For Each s In TSql.Split(IO.File.ReadAllText(schema))
                    If s.Verb = "CREATE" AndAlso s.Toks(1).Upper() = "TABLE" Then
                        For Each part In TSql.CreateTable(s.Toks)
                            Exec(c, part)
                        Next
                    ElseIf s.Verb <> "SET" AndAlso s.Verb <> "USE" Then
                        Exec(c, s.Sql())
                    End If
                Next
                t.Commit()
            End Using
        End Using
        IO.File.Move(tmp, file)
    End Sub

    ' Values as SQLite hands them over (Long, Double, String, Byte(), DBNull) in the forms the TDS types need.
    Function ToLong(v As Object) As Long
        If TypeOf v Is Long Then Return CLng(v)
        If TypeOf v Is Double Then Return CLng(Math.Round(CDbl(v)))
        Return CLng(ToDouble(v))
    End Function

    Function ToDouble(v As Object) As Double
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return CDbl(v)
        Dim d As Double
        Double.TryParse(ToStr(v).Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d)
        Return d
    End Function

    Function ToDecimal(v As Object) As Decimal
        Dim d As Decimal
        If TypeOf v Is String AndAlso Decimal.TryParse(CStr(v).Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return d
        Return CDec(ToDouble(v))
    End Function

    Function ToStr(v As Object) As String
        If TypeOf v Is Byte() Then Return GBK.GetString(CType(v, Byte()))
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Globalization.CultureInfo.InvariantCulture)
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    Function ToBytes(v As Object) As Byte()
        If TypeOf v Is Byte() Then Return CType(v, Byte())
        Return GBK.GetBytes(ToStr(v))
    End Function

    Function ToDate(v As Object) As DateTime?
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return New DateTime(1900, 1, 1).AddDays(CDbl(v))
        Dim s = ToStr(v).Trim()
        Dim d As DateTime
        If DateTime.TryParseExact(s, "yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) OrElse
           DateTime.TryParse(s, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d) OrElse
           DateTime.TryParse(s, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    Function DateText(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
    End Function
End Module

<SqliteFunction(Name:="SQLCI", FuncType:=FunctionType.Collation)>
Public Class SqlCI
    Inherits SqliteFunction
    ''' <summary>
    ''' Order follows UTF-16 code units after case folding, so Chinese text sorts by code point.
    ''' Chinese_PRC_CI_AS instead uses its linguistic order.
    ''' </summary>
    Public Overrides Function Compare(x As String, y As String) As Integer
        Return String.Compare(x.TrimEnd(" "c), y.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
    End Function
End Class

' sqlfix(value, kind, n): kind c = char(n) padded to n bytes (GBK), n = nchar(n) padded to n characters,
' d = datetime as yyyy-MM-dd HH:mm:ss.fff, s = smalldatetime (to the minute).
<SqliteFunction(Name:="sqlfix", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class SqlFix
    Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Dim v = args(0)
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return v
        Dim n = CInt(ToLong(args(2)))
        Select Case CStr(args(1))
            Case "c"
                Dim s = ToStr(v)
                Return s & Space(Math.Max(0, n - GBK.GetByteCount(s)))
            Case "n"
                Return ToStr(v).PadRight(n)
        End Select
        Dim d = ToDate(v)
        If d Is Nothing Then Return v
        If CStr(args(1)) = "s" Then d = New DateTime(d.Value.Year, d.Value.Month, d.Value.Day, d.Value.Hour, d.Value.Minute, 0).AddMinutes(If(d.Value.Second >= 30, 1, 0))
        ' Milliseconds are kept as given. A SQL Server datetime rounds them to steps of .000, .003
        ' or .007 seconds.
        Return DateText(d.Value)
    End Function
End Class
