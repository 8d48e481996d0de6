' The T-SQL this project sends, turned into SQLite: statements split as SQL Server reads a batch, [x] and N'..' quoting,
' dbo. prefixes, TOP n, SCOPE_IDENTITY()/@@IDENTITY, CONVERT(type, x), 0x.. literals, "5AND" (number glued to a word),
' and the schema's CREATE TABLE (declared types kept in the SQLite column type as t_<type>[_nn](n[,m])).
Public Class Tok
    Public Kind As Char   ' w word, s string, q quoted name, n number, h hex, p @name, o operator
    Public Text As String
    Sub New(kind As Char, text As String)
        Me.Kind = kind : Me.Text = text
    End Sub
    Function Upper() As String
        Return If(Kind = "w"c, Text.ToUpperInvariant(), "")
    End Function
End Class

Public Class Statement
    Public Toks As New List(Of Tok)
    Public Verb As String = ""
    Function Sql() As String
        Return TSql.Emit(TSql.Translate(Toks))
    End Function
    Function Params() As IEnumerable(Of String)
        Return Toks.Where(Function(t) t.Kind = "p"c AndAlso Not t.Text.StartsWith("@@")).Select(Function(t) t.Text).Distinct()
    End Function
End Class

Public Module TSql
    Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c OrElse AscW(c) > 127
    End Function

    Function Tokenize(s As String) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i = 0
        While i < s.Length
            Dim c = s(i)
            Dim j = i + 1
            If Char.IsWhiteSpace(c) Then
                i += 1 : Continue While
            ElseIf c = "-"c AndAlso j < s.Length AndAlso s(j) = "-"c Then
                While j < s.Length AndAlso s(j) <> vbLf : j += 1 : End While
            ElseIf c = "/"c AndAlso j < s.Length AndAlso s(j) = "*"c Then
                j = s.IndexOf("*/", j + 1) : j = If(j < 0, s.Length, j + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso j < s.Length AndAlso s(j) = "'"c) Then
                If c <> "'"c Then j += 1
                Dim b As New StringBuilder
                Do While j < s.Length
                    If s(j) = "'"c Then
                        If j + 1 < s.Length AndAlso s(j + 1) = "'"c Then b.Append("'"c) : j += 2 : Continue Do
                        j += 1 : Exit Do
                    End If
                    b.Append(s(j)) : j += 1
                Loop
                r.Add(New Tok("s"c, b.ToString()))
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                Dim b As New StringBuilder
                Do While j < s.Length
                    If s(j) = close Then
                        If j + 1 < s.Length AndAlso s(j + 1) = close Then b.Append(close) : j += 2 : Continue Do
                        j += 1 : Exit Do
                    End If
                    b.Append(s(j)) : j += 1
                Loop
                r.Add(New Tok("q"c, b.ToString()))
            ElseIf c = "0"c AndAlso j < s.Length AndAlso (s(j) = "x"c OrElse s(j) = "X"c) Then
                j += 1
                While j < s.Length AndAlso Uri.IsHexDigit(s(j)) : j += 1 : End While
                r.Add(New Tok("h"c, s.Substring(i + 2, j - i - 2)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso j < s.Length AndAlso Char.IsDigit(s(j))) Then
                While j < s.Length AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                r.Add(New Tok("n"c, s.Substring(i, j - i)))
            ElseIf c = "@"c Then
                While j < s.Length AndAlso (IsWordChar(s(j)) OrElse s(j) = "@"c) : j += 1 : End While
                r.Add(New Tok("p"c, s.Substring(i, j - i)))
            ElseIf IsWordChar(c) Then
                While j < s.Length AndAlso IsWordChar(s(j)) : j += 1 : End While
                r.Add(New Tok("w"c, s.Substring(i, j - i)))
            Else
                If j < s.Length AndAlso {"<=", ">=", "<>", "!=", "||"}.Contains(s.Substring(i, 2)) Then j += 1
                r.Add(New Tok("o"c, s.Substring(i, j - i)))
            End If
            i = j
        End While
        Return r
    End Function

    ' A batch as SQL Server reads it: statements end at ';', GO, or where the next statement's verb begins.
    Function Split(sql As String) As List(Of Statement)
        Dim r As New List(Of Statement)
        Dim cur As New Statement
        Dim depth = 0, values = False
        For Each t In Tokenize(sql)
            Dim u = t.Upper()
            Dim starts = depth = 0 AndAlso cur.Toks.Count > 0 AndAlso
                ({"INSERT", "DELETE", "UPDATE", "USE", "CREATE", "DROP", "ALTER", "GO"}.Contains(u) OrElse
                 (u = "SET" AndAlso cur.Verb <> "UPDATE") OrElse
                 (u = "SELECT" AndAlso Not (cur.Verb = "INSERT" AndAlso Not values) AndAlso
                  Not {"UNION", "ALL", "EXCEPT", "INTERSECT"}.Contains(cur.Toks.Last().Upper())))
            If starts OrElse (t.Kind = "o"c AndAlso t.Text = ";" AndAlso depth = 0) Then
                If cur.Toks.Count > 0 Then r.Add(cur)
                cur = New Statement : values = False
                If Not starts Then Continue For
            End If
            If u = "GO" AndAlso cur.Toks.Count = 0 Then Continue For
            If t.Text = "(" Then depth += 1
            If t.Text = ")" Then depth -= 1
            If u = "VALUES" Then values = True
            If cur.Toks.Count = 0 Then cur.Verb = u
            cur.Toks.Add(t)
        Next
        If cur.Toks.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Function W(text As String) As Tok
        Return New Tok("w"c, text)
    End Function

    ' Index of the ")" closing the "(" at index open.
    Function Closing(t As List(Of Tok), open As Integer) As Integer
        Dim d = 0
        For j = open To t.Count - 1
            If t(j).Text = "(" AndAlso t(j).Kind = "o"c Then d += 1
            If t(j).Text = ")" AndAlso t(j).Kind = "o"c Then d -= 1 : If d = 0 Then Return j
        Next
        Return t.Count - 1
    End Function

    Function SqliteType(tsqlType As String) As String
        Select Case tsqlType.ToLowerInvariant()
            Case "int", "bigint", "smallint", "tinyint", "bit" : Return "INTEGER"
            Case "float", "real", "decimal", "numeric", "money" : Return "REAL"
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext" : Return "TEXT"
        End Select
        Return Nothing
    End Function

    Function Translate(src As List(Of Tok)) As List(Of Tok)
        Dim t As New List(Of Tok)(src)
        For i = t.Count - 2 To 0 Step -1
            If (t(i).Kind = "w"c OrElse t(i).Kind = "q"c) AndAlso t(i).Text.ToLowerInvariant() = "dbo" AndAlso t(i + 1).Text = "." Then t.RemoveRange(i, 2)
        Next
        Dim k = 0
        While k < t.Count
            Dim u = t(k).Upper()
            If u = "TOP" AndAlso k > 0 AndAlso {"SELECT", "DISTINCT", "ALL"}.Contains(t(k - 1).Upper()) Then
                Dim n = If(t(k + 1).Text = "(", t(k + 2), t(k + 1))
                t.RemoveRange(k, If(t(k + 1).Text = "(", 4, 2))
                Dim d = 0, j = k
                While j < t.Count
                    If t(j).Text = "(" Then d += 1
                    If t(j).Text = ")" Then d -= 1 : If d < 0 Then Exit While
                    j += 1
                End While
                t.InsertRange(j, {W("LIMIT"), n})
                Continue While
            ElseIf u = "SCOPE_IDENTITY" Then
                t(k) = W("last_insert_rowid")
            ElseIf t(k).Kind = "p"c AndAlso t(k).Text.ToUpperInvariant() = "@@IDENTITY" Then
                t(k) = W("last_insert_rowid()")
            ElseIf u = "CONVERT" AndAlso k + 1 < t.Count AndAlso t(k + 1).Text = "(" Then
                Dim e = Closing(t, k + 1)
                Dim a = k + 2, d = 0
                Dim commas As New List(Of Integer)
                For j = k + 2 To e - 1
                    If t(j).Text = "(" Then d += 1
                    If t(j).Text = ")" Then d -= 1
                    If t(j).Text = "," AndAlso d = 0 Then commas.Add(j)
                Next
                Dim exprEnd = If(commas.Count > 1, commas(1), e)
                Dim expr = t.GetRange(commas(0) + 1, exprEnd - commas(0) - 1)
                Dim typ = SqliteType(t(k + 2).Text)
                Dim repl As New List(Of Tok)
                If typ IsNot Nothing Then repl.AddRange({W("CAST"), New Tok("o"c, "(")}) Else repl.Add(New Tok("o"c, "("))
                repl.AddRange(expr)
                If typ IsNot Nothing Then repl.AddRange({W("AS"), W(typ)})
                repl.Add(New Tok("o"c, ")"))
                t.RemoveRange(k, e - k + 1)
                t.InsertRange(k, repl)
            End If
            k += 1
        End While
        ' Result columns are named as written (SQLite would give the table's spelling: "ID" -> "id").
        If t.Count > 0 AndAlso t(0).Upper() = "SELECT" Then
            Dim d = 0, start = 1, j = 0
            While j < t.Count
                j += 1
                If j < t.Count AndAlso t(j).Text = "(" Then d += 1
                If j < t.Count AndAlso t(j).Text = ")" Then d -= 1
                If d <> 0 OrElse (j < t.Count AndAlso t(j).Text <> "," AndAlso t(j).Upper() <> "FROM") Then Continue While
                If start < t.Count AndAlso t(start).Upper() = "DISTINCT" Then start += 1
                Dim n = j - start
                If (n = 1 OrElse (n = 3 AndAlso t(start + 1).Text = ".")) AndAlso (t(j - 1).Kind = "w"c OrElse t(j - 1).Kind = "q"c) Then
                    t.InsertRange(j, {W("AS"), New Tok("q"c, t(j - 1).Text)})
                    j += 2
                End If
                If j >= t.Count OrElse t(j).Upper() = "FROM" Then Exit While
                start = j + 1
            End While
        End If
        Return t
    End Function

    Function Q(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    Function Emit(t As IEnumerable(Of Tok)) As String
        Return String.Join(" ", t.Select(Function(x)
                                             Select Case x.Kind
                                                 Case "s"c : Return "'" & x.Text.Replace("'", "''") & "'"
                                                 Case "q"c : Return Q(x.Text)
                                                 Case "h"c : Return "X'" & If(x.Text.Length Mod 2 = 1, "0", "") & x.Text & "'"
                                             End Select
                                             Return x.Text
                                         End Function))
    End Function

    ' CREATE TABLE name (col type[(n[,m]|max)] [IDENTITY(a,b)] [NOT NULL|NULL] [PRIMARY KEY] [DEFAULT x] [COLLATE c], ...,
    ' [CONSTRAINT c] PRIMARY KEY (cols)) -> the SQLite table and, for char/datetime columns, the triggers that store values
    ' as SQL Server does (char(n) padded to n bytes, datetime normalised, smalldatetime to the minute).
    Function CreateTable(toks As List(Of Tok)) As List(Of String)
        Dim i = 2
        Dim name = toks(i).Text
        While toks(i + 1).Text = "."
            i += 2 : name = toks(i).Text
        End While
        Dim open = i + 1
        Dim close = Closing(toks, open)
        Dim items As New List(Of List(Of Tok)) From {New List(Of Tok)}
        Dim d = 0
        For j = open + 1 To close - 1
            If toks(j).Text = "(" Then d += 1
            If toks(j).Text = ")" Then d -= 1
            If toks(j).Text = "," AndAlso d = 0 Then items.Add(New List(Of Tok)) Else items.Last().Add(toks(j))
        Next
        Dim cols As New List(Of String), pk As New List(Of String), fixes As New List(Of String)
        Dim identity As String = Nothing
        For Each it In items
            If {"CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX"}.Contains(it(0).Upper()) Then
                If it.Any(Function(x) x.Upper() = "PRIMARY") Then
                    Dim p = it.FindIndex(Function(x) x.Text = "(")
                    pk.AddRange(it.Skip(p + 1).TakeWhile(Function(x) x.Text <> ")").Where(Function(x) x.Kind = "q"c OrElse (x.Kind = "w"c AndAlso x.Upper() <> "ASC" AndAlso x.Upper() <> "DESC")).Select(Function(x) x.Text))
                End If
                Continue For
            End If
            Dim col = it(0).Text
            Dim typ = it(1).Text.ToLowerInvariant()
            Dim args = ""
            Dim j = 2
            If j < it.Count AndAlso it(j).Text = "(" Then
                Dim e = Closing(it, j)
                args = String.Join(",", it.Skip(j + 1).Take(e - j - 1).Where(Function(x) x.Text <> ",").Select(Function(x) If(x.Upper() = "MAX", "-1", x.Text)))
                j = e + 1
            End If
            Dim notNull = False, ident = False, deflt = ""
            While j < it.Count
                Select Case it(j).Upper()
                    Case "IDENTITY"
                        ident = True
                        ' The seed and increment in IDENTITY(a,b) are skipped. The column numbers
                        ' from 1 upwards as SQLite's AUTOINCREMENT does, not from a in steps of b.
                        If j + 1 < it.Count AndAlso it(j + 1).Text = "(" Then j = Closing(it, j + 1)
                    Case "NOT" : notNull = True : j += 1
                    Case "PRIMARY" : pk.Add(col) : j += 1
                    ' The named collation is skipped. Every text column gets SQLCI below, whatever
                    ' collation the schema declares.
                    Case "COLLATE" : j += 1
                    Case "DEFAULT"
                        Dim e = If(it(j + 1).Text = "(", Closing(it, j + 1), j + 1)
                        deflt = " DEFAULT " & Emit(it.Skip(j + 1).Take(e - j))
                        j = e
                End Select
                j += 1
            End While
            ' money is declared t_decimal(19,4), which has numeric affinity in SQLite. Fractional
            ' values are therefore stored as binary floating point, not as SQL Server's exact
            ' four-decimal money.
            If typ = "money" Then typ = "decimal" : args = "19,4"
            If ident Then
                identity = col
                cols.Add(Q(col) & " INTEGER PRIMARY KEY AUTOINCREMENT")
                Continue For
            End If
            Dim text = {"char", "varchar", "nchar", "nvarchar", "text", "ntext"}.Contains(typ)
            cols.Add(Q(col) & " t_" & typ & If(notNull, "_nn", "") & If(args <> "", "(" & args & ")", "") & If(notNull, " NOT NULL", "") & If(text, " COLLATE SQLCI", "") & deflt)
            ' Only char, nchar, datetime and smalldatetime columns get a fix. Declared lengths are
            ' not enforced, so a value longer than n is stored whole where SQL Server rejects it.
            ' bit columns keep any number where SQL Server stores 0 or 1.
            Dim kind = If(typ = "char", "c", If(typ = "nchar", "n", If(typ = "datetime", "d", If(typ = "smalldatetime", "s", ""))))
            If kind <> "" Then fixes.Add(Q(col) & "=sqlfix(" & Q(col) & ",'" & kind & "'," & If(args = "", "1", args) & ")")
        Next
        pk.RemoveAll(Function(c) String.Equals(c, identity, StringComparison.OrdinalIgnoreCase))
        ' When an identity column is part of a composite key, it is dropped from the key and the
        ' remaining columns become UNIQUE on their own. This is stricter than SQL Server, which
        ' only requires the whole column combination to be unique.
        If pk.Count > 0 Then cols.Add(If(identity Is Nothing, "PRIMARY KEY", "UNIQUE") & " (" & String.Join(", ", pk.Select(AddressOf Q)) & ")")
        Dim r As New List(Of String) From {"CREATE TABLE " & Q(name) & " (" & String.Join(", ", cols) & ")"}
        If fixes.Count > 0 Then
            For Each ev In {"INSERT", "UPDATE"}
                r.Add("CREATE TRIGGER " & Q(name & "_" & ev.ToLowerInvariant()) & " AFTER " & ev & " ON " & Q(name) & " BEGIN UPDATE " & Q(name) & " SET " & String.Join(", ", fixes) & " WHERE rowid = NEW.rowid; END")
            Next
        End If
        Return r
    End Function
End Module
