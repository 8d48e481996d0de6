' TDS 7.4 framing, tokens and data types as Mono's System.Data.SqlClient reads and writes them.
Public Class TdsWriter
    Inherits BinaryWriter
    ' Chinese_PRC_CI_AS: LCID 0x0804 (code page 936), ignore case/kana/width, Windows collation.
    Public Shared ReadOnly Collation As Byte() = {4, 8, &HD0, 0, 0}

    Sub New()
        MyBase.New(New MemoryStream(), Encoding.Unicode)
    End Sub

    Function ToArray() As Byte()
        Return CType(BaseStream, MemoryStream).ToArray()
    End Function

    Shared Function BVar(s As String) As Byte()
        Return New Byte() {CByte(s.Length)}.Concat(Encoding.Unicode.GetBytes(s)).ToArray()
    End Function

    Sub UsVarchar(s As String)
        Write(CUShort(s.Length)) : Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub Token(type As Byte, body As Byte())
        Write(type) : Write(CUShort(body.Length)) : Write(body)
    End Sub

    Sub EnvChange(type As Byte, newValue As Byte(), oldValue As Byte())
        Token(&HE3, New Byte() {type}.Concat(newValue).Concat(oldValue).ToArray())
    End Sub

    Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        Write(token) : Write(CUShort(status)) : Write(CUShort(curCmd)) : Write(count)
    End Sub

    ''' <summary>
    ''' Every error goes out with state 1, severity class 16 and line number 1, whatever the error
    ''' or statement, whereas SQL Server sets the class, state and line for each error.
    ''' </summary>
    Sub [Error](number As Integer, message As String)
        Dim b As New TdsWriter
        b.Write(number) : b.Write(CByte(1)) : b.Write(CByte(16)) : b.UsVarchar(message)
        b.Write(BVar("SQLSTUB")) : b.Write(CByte(0)) : b.Write(1)
        Token(&HAA, b.ToArray())
    End Sub
End Class

Public Class TdsReader
    Public Buf As Byte(), Pos As Integer
    Sub New(buf As Byte(), pos As Integer)
        Me.Buf = buf : Me.Pos = pos
    End Sub
    Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(Buf, Pos, r, 0, n)
        Pos += n
        Return r
    End Function
    Function U8() As Integer
        Pos += 1 : Return Buf(Pos - 1)
    End Function
    Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(Buf, Pos - 2)
    End Function
    Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(Buf, Pos - 4)
    End Function
    Function BVarchar() As String
        Dim n = U8()
        Return Encoding.Unicode.GetString(Bytes(2 * n))
    End Function

    ' One RPC parameter value (TYPE_INFO + data) as the value to bind in SQLite.
    Function Value() As Object
        Dim t = U8()
        Dim len = 0, scale = 0, lcid = 0
        Select Case t
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24 : len = U8()
            Case &H6A, &H6C : len = U8() : U8() : scale = U8()
            Case &HA5, &HAD : len = U16()
            Case &HA7, &HAF, &HE7, &HEF : len = U16() : lcid = I32() And &HFFFFF : U8()
            Case &H22 : len = I32()
            Case &H23, &H63 : len = I32() : lcid = I32() And &HFFFFF : U8()
            Case &H30, &H32 : len = 1
            Case &H34 : len = 2
            Case &H38, &H3A, &H3B, &H7A : len = 4
            Case &H3C, &H3D, &H3E, &H7F : len = 8
        End Select
        Dim data As Byte() = Nothing
        Select Case t
            Case &H22, &H23, &H63
                Dim n = I32()
                If n <> -1 Then data = Bytes(n)
            Case &HA5, &HA7, &HAD, &HAF, &HE7, &HEF
                If len = &HFFFF Then
                    If BitConverter.ToInt64(Buf, Pos) = -1 Then
                        Pos += 8
                    Else
                        Pos += 8
                        Dim m As New MemoryStream
                        Do
                            Dim n = I32()
                            If n = 0 Then Exit Do
                            m.Write(Bytes(n), 0, n)
                        Loop
                        data = m.ToArray()
                    End If
                Else
                    Dim n = U16()
                    If n <> &HFFFF Then data = Bytes(n)
                End If
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24, &H6A, &H6C
                Dim n = U8()
                If n > 0 Then data = Bytes(n)
            Case Else
                If len > 0 Then data = Bytes(len)
        End Select
        If data Is Nothing Then Return DBNull.Value
        Select Case t
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(data)
            ' Only LCID 0x0804 is decoded as GBK and every other collation falls back to code page
            ' 1252, whereas SQL Server decodes non-Unicode text with the code page of whatever
            ' collation the client sends.
            Case &HA7, &HAF, &H23 : Return If(lcid = &H804, GBK, Encoding.GetEncoding(1252)).GetString(data)
            Case &HA5, &HAD, &H22 : Return data
            Case &H24 : Return New Guid(data).ToString()
            Case &H6A, &H6C
                Dim m = data.Skip(1).Concat(New Byte(15) {}).ToArray()
                Dim d As New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), data(0) = 0, CByte(scale))
                ' Decimal and numeric parameters are turned into Double before binding, so digits
                ' beyond Double precision are lost, whereas SQL Server keeps them exact.
                Return CDbl(d)
            Case &H6D, &H3B, &H3E : Return If(data.Length = 4, CDbl(BitConverter.ToSingle(data, 0)), BitConverter.ToDouble(data, 0))
            Case &H6F, &H3A, &H3D
                If data.Length = 4 Then Return DateText(New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(data, 0)).AddMinutes(BitConverter.ToUInt16(data, 2)))
                Return DateText(New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(data, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(data, 4) * 10 / 3.0)))
            Case &H6E, &H3C, &H7A
                Return If(data.Length = 4, BitConverter.ToInt32(data, 0), (CLng(BitConverter.ToInt32(data, 0)) << 32) Or BitConverter.ToUInt32(data, 4)) / 10000.0
        End Select
        Select Case data.Length
            Case 1 : Return CLng(data(0))
            Case 2 : Return CLng(BitConverter.ToInt16(data, 0))
            Case 4 : Return CLng(BitConverter.ToInt32(data, 0))
        End Select
        Return BitConverter.ToInt64(data, 0)
    End Function
End Class

' A result column's SQL Server type: from the declared type kept in the SQLite column type (t_varchar_nn(50)),
' INTEGER for an identity, or guessed from the values of an expression.
Public Class ColType
    Public Name As String = "int", Len As Integer, Prec As Integer, Scale As Integer
    Public NotNull As Boolean, Identity As Boolean

    Shared Function FromDecl(d As String) As ColType
        If d = "INTEGER" Then Return New ColType With {.NotNull = True, .Identity = True}
        If d Is Nothing OrElse Not d.StartsWith("t_") Then Return Nothing
        Dim c As New ColType
        Dim p = d.IndexOf("("c)
        Dim b = If(p < 0, d.Substring(2), d.Substring(2, p - 2))
        If b.EndsWith("_nn") Then c.NotNull = True : b = b.Substring(0, b.Length - 3)
        c.Name = b
        If p >= 0 Then
            Dim a = d.Substring(p + 1, d.Length - p - 2).Split(","c)
            c.Len = CInt(a(0)) : c.Prec = c.Len
            If a.Length > 1 Then c.Scale = CInt(a(1))
        ElseIf b = "decimal" OrElse b = "numeric" Then
            c.Prec = 18
        Else
            c.Len = 1
        End If
        If Not {"int", "bigint", "smallint", "tinyint", "bit", "float", "real", "datetime", "smalldatetime", "decimal", "numeric",
                "char", "varchar", "nchar", "nvarchar", "text", "ntext", "image", "binary", "varbinary"}.Contains(b) Then c.Name = "nvarchar" : c.Len = 4000
        Return c
    End Function

    ''' <summary>
    ''' With no rows, which includes every FMTONLY query, an expression column stays int whatever
    ''' the expression is, whereas SQL Server types it from the expression itself.
    ''' </summary>
    Shared Function Infer(values As IEnumerable(Of Object)) As ColType
        Dim c As New ColType
        For Each v In values
            If TypeOf v Is Long AndAlso c.Name = "int" AndAlso (CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue) Then c.Name = "bigint"
            If TypeOf v Is Double AndAlso (c.Name = "int" OrElse c.Name = "bigint") Then c.Name = "float"
            If TypeOf v Is String Then
                If c.Name <> "nvarchar" Then c.Name = "nvarchar" : c.Len = 4000
                If CStr(v).Length > 4000 Then c.Len = -1
            End If
            If TypeOf v Is Byte() Then c.Name = "varbinary" : c.Len = -1
        Next
        Return c
    End Function

    Function Size() As Integer
        Select Case Name
            Case "bigint", "float", "datetime" : Return 8
            Case "smallint" : Return 2
            Case "tinyint", "bit" : Return 1
        End Select
        Return 4
    End Function

    ' NOT NULL numbers, bits and dates go as the fixed types (an INTN without the nullable flag is misread).
    Function Fixed() As Boolean
        Return NotNull AndAlso {"int", "bigint", "smallint", "tinyint", "bit", "float", "real", "datetime", "smalldatetime"}.Contains(Name)
    End Function

    Function DecLen() As Integer
        Return If(Prec <= 9, 5, If(Prec <= 19, 9, If(Prec <= 28, 13, 17)))
    End Function

    Sub WriteMeta(w As TdsWriter, table As String)
        Dim nullable = Not NotNull OrElse Name = "decimal" OrElse Name = "numeric"
        w.Write(0) : w.Write(CUShort(8 Or If(nullable, 1, 0) Or If(Identity, &H10, 0)))
        Select Case Name
            Case "int", "bigint", "smallint", "tinyint"
                If Fixed() Then w.Write(CByte(If(Size() = 8, &H7F, If(Size() = 4, &H38, If(Size() = 2, &H34, &H30))))) Else w.Write(New Byte() {&H26, CByte(Size())})
            Case "bit" : If Fixed() Then w.Write(CByte(&H32)) Else w.Write(New Byte() {&H68, 1})
            Case "float" : If Fixed() Then w.Write(CByte(&H3E)) Else w.Write(New Byte() {&H6D, 8})
            Case "real" : If Fixed() Then w.Write(CByte(&H3B)) Else w.Write(New Byte() {&H6D, 4})
            Case "datetime" : If Fixed() Then w.Write(CByte(&H3D)) Else w.Write(New Byte() {&H6F, 8})
            Case "smalldatetime" : If Fixed() Then w.Write(CByte(&H3A)) Else w.Write(New Byte() {&H6F, 4})
            Case "decimal", "numeric" : w.Write(New Byte() {CByte(If(Name = "decimal", &H6A, &H6C)), CByte(DecLen()), CByte(Prec), CByte(Scale)})
            Case "char", "varchar", "nchar", "nvarchar"
                w.Write(CByte(If(Name = "char", &HAF, If(Name = "varchar", &HA7, If(Name = "nchar", &HEF, &HE7)))))
                w.Write(CUShort(If(Len < 0, &HFFFF, If(Name.StartsWith("n"), 2, 1) * Len)))
                ' Every character column reports this one fixed collation whatever was declared,
                ' whereas SQL Server sends each column's own collation.
                w.Write(TdsWriter.Collation)
            Case "binary", "varbinary"
                w.Write(CByte(If(Name = "binary", &HAD, &HA5))) : w.Write(CUShort(If(Len < 0, &HFFFF, Len)))
            Case "text", "ntext", "image"
                w.Write(CByte(If(Name = "text", &H23, If(Name = "ntext", &H63, &H22))))
                w.Write(If(Name = "ntext", &H7FFFFFFE, &H7FFFFFFF))
                If Name <> "image" Then w.Write(TdsWriter.Collation)
                w.Write(CByte(1)) : w.UsVarchar(table)
        End Select
    End Sub

    Sub WriteValue(w As TdsWriter, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case Name
            Case "int", "bigint", "smallint", "tinyint", "bit", "float", "real", "datetime", "smalldatetime"
                Dim d As DateTime? = Nothing
                If Not isNull AndAlso Name.EndsWith("datetime") Then d = ToDate(v) : isNull = d Is Nothing
                If isNull AndAlso Not Fixed() Then w.Write(CByte(0)) : Return
                If isNull Then v = 0L : d = New DateTime(1900, 1, 1)
                If Not Fixed() Then w.Write(CByte(Size()))
                Select Case Name
                    Case "int" : w.Write(CInt(ToLong(v)))
                    Case "bigint" : w.Write(ToLong(v))
                    Case "smallint" : w.Write(CShort(ToLong(v)))
                    Case "tinyint" : w.Write(CByte(ToLong(v)))
                    Case "bit" : w.Write(CByte(If(ToLong(v) <> 0, 1, 0)))
                    Case "float" : w.Write(ToDouble(v))
                    Case "real" : w.Write(CSng(ToDouble(v)))
                    Case "datetime"
                        w.Write((d.Value.Date - New DateTime(1900, 1, 1)).Days)
                        w.Write(CUInt(Math.Min(25919999, Math.Round(d.Value.TimeOfDay.TotalMilliseconds * 0.3))))
                    Case "smalldatetime"
                        w.Write(CUShort((d.Value.Date - New DateTime(1900, 1, 1)).Days)) : w.Write(CUShort(d.Value.Hour * 60 + d.Value.Minute))
                End Select
            Case "decimal", "numeric"
                If isNull Then w.Write(CByte(0)) : Return
                Dim x = Math.Round(ToDecimal(v), Scale)
                Dim bits = Decimal.GetBits(Decimal.Truncate(Math.Abs(x) * CDec(Math.Pow(10, Scale))))
                w.Write(CByte(DecLen())) : w.Write(CByte(If(x < 0, 0, 1)))
                w.Write(bits.Take(3).SelectMany(Function(b) BitConverter.GetBytes(b)).Concat(New Byte(3) {}).Take(DecLen() - 1).ToArray())
            Case Else
                Dim data As Byte() = Nothing
                If Not isNull Then
                    Select Case Name
                        Case "nchar", "nvarchar", "ntext" : data = Encoding.Unicode.GetBytes(ToStr(v))
                        Case "char", "varchar", "text" : data = GBK.GetBytes(ToStr(v))
                        Case Else : data = ToBytes(v)
                    End Select
                End If
                If Name = "text" OrElse Name = "ntext" OrElse Name = "image" Then
                    If isNull Then w.Write(CByte(0)) : Return
                    w.Write(CByte(16)) : w.Write(New Byte(23) {}) : w.Write(data.Length) : w.Write(data)
                ElseIf Len < 0 Then
                    If isNull Then w.Write(-1L) : Return
                    w.Write(CLng(data.Length))
                    If data.Length > 0 Then w.Write(data.Length) : w.Write(data)
                    w.Write(0)
                Else
                    If isNull Then w.Write(CUShort(&HFFFF)) : Return
                    w.Write(CUShort(data.Length)) : w.Write(data)
                End If
        End Select
    End Sub
End Class
