''' <summary>
''' Stand-in for the question-bank web service sqltqService.asmx that the Windows Forms program (001_ixlelix) calls in
''' web mode through its proxy Websqltq.Service1; the original service is not in the project. Same SOAP namespace,
''' actions and parameters as the proxy. Each method runs on the bank database DATA/&lt;dataname&gt;.MDF through the
''' SQL Server stand-in, the same file the program's local mode attaches; the DATA folder is the web.config setting
''' "DATA" (relative to this folder or absolute).
''' </summary>
<WebService(Namespace:="http://10.6.97.60")>
Public Class Service1
    Inherits WebService

    Private Function MYCONN(ByVal dataname As String) As String
        Dim data = IO.Path.Combine(HttpRuntime.AppDomainAppPath, Configuration.ConfigurationManager.AppSettings("DATA"))
        Return "Data Source=.\SQLEXPRESS;AttachDbFilename=" & IO.Path.GetFullPath(IO.Path.Combine(data, dataname & ".MDF")) & ";Integrated Security=True;Connect Timeout=130;User Instance=True"
    End Function

    <WebMethod()> Public Function READ_table(ByVal dataname As String, ByVal OBJLOCASTR As String) As DataTable
        Return Module1.READ_table(OBJLOCASTR, MYCONN(dataname))
    End Function

    <WebMethod()> Public Function INSERTTABLE(ByVal dataname As String, ByVal OBJLOCASTR As String) As Boolean
        Return INasDEL(OBJLOCASTR, MYCONN(dataname))
    End Function

    <WebMethod()> Public Function DELETABLE(ByVal dataname As String, ByVal OBJLOCASTR As String) As Boolean
        Return INasDEL(OBJLOCASTR, MYCONN(dataname))
    End Function

    <WebMethod()> Public Function TQDATATABL(ByVal NEWJXROW As DataTable, ByVal dataname As String, ByVal myadddata As Boolean) As Boolean
        Return DATATABL("TQ", NEWJXROW, dataname, myadddata)
    End Function

    <WebMethod()> Public Function JXDATATABL(ByVal NEWJXROW As DataTable, ByVal dataname As String, ByVal myadddata As Boolean) As Boolean
        Return DATATABL("JX", NEWJXROW, dataname, myadddata)
    End Function

    ''' <summary>
    ''' Inserts (myadddata) or updates by ID each row of NEWJXROW in table tabname, all columns but ID as parameters.
    ''' </summary>
    Private Function DATATABL(ByVal tabname As String, ByVal NEWJXROW As DataTable, ByVal dataname As String, ByVal myadddata As Boolean) As Boolean
        Dim cols = NEWJXROW.Columns.Cast(Of DataColumn).Where(Function(c) String.Compare(c.ColumnName, "ID", True) <> 0).ToList()
        Dim names = cols.Select(Function(c) "[" & c.ColumnName & "]")
        Dim sql = If(myadddata, "INSERT INTO " & tabname & " (" & String.Join(",", names) & ") VALUES (" & String.Join(",", cols.Select(Function(c, i) "@p" & i)) & ")",
                                "UPDATE " & tabname & " SET " & String.Join(",", names.Select(Function(n, i) n & "=@p" & i)) & " WHERE ID=@ID")
        Using conn As New SqlClient.SqlConnection(MYCONN(dataname))
            conn.Open()
            For Each row As DataRow In NEWJXROW.Rows
                Dim comm As New SqlClient.SqlCommand(sql, conn)
                For i = 0 To cols.Count - 1
                    comm.Parameters.AddWithValue("@p" & i, row(cols(i)))
                Next
                If Not myadddata Then comm.Parameters.AddWithValue("@ID", row("ID"))
                If comm.ExecuteNonQuery() = 0 Then Return False
            Next
        End Using
        Return True
    End Function
End Class
