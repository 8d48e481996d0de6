' Maps rows of dbo.counname to LINQ to SQL objects that have a database-generated Id and one
' nullable binary column. Setters assign only when the value differs, and they raise no change
' events.
Imports System.Data.Linq.Mapping

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.counname")> _
Public Class counname

    Private _id As Integer

    Private _mystr As System.Data.Linq.Binary

    Public Sub New()
        MyBase.New()
    End Sub

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=true)> _
    Public Property Id() As Integer
        Get
            Return Me._id
        End Get
        Set(value As Integer)
            If ((Me._id = value)  _
                        = false) Then
                Me._id = value
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_mystr", DbType:="VarBinary(50)", CanBeNull:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property mystr() As System.Data.Linq.Binary
        Get
            Return Me._mystr
        End Get
        Set(value As System.Data.Linq.Binary)
            ' Object.Equals compares the contents of Binary values, so assigning an equal byte
            ' sequence leaves the field as it is.
            If (Object.Equals(Me._mystr, value) = false) Then
                Me._mystr = value
            End If
        End Set
    End Property

End Class
