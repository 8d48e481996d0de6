' Maps rows of dbo.chjwgl to LINQ to SQL objects; its allcoun column holds the visit total that
' the session code updates as text. The setters assign only on a real change and raise no
' notifications, so the data context finds edits by comparing against its own copy of the original
' values.
Imports System.Data.Linq.Mapping

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.chjwgl")> _
Public Class VisitCounter

    Private _id As Integer

    Private _allcoun As String

    Private _usecoun As System.Data.Linq.Binary

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Identity column filled by the database; AutoSync.Always reads it back after both inserts and
    ''' updates.
    ''' </summary>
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

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_allcoun", DbType:="VarChar(50)")> _
    Public Property allcoun() As String
        Get
            Return Me._allcoun
        End Get
        Set(value As String)
            If (String.Equals(Me._allcoun, value) = false) Then
                Me._allcoun = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this binary column out of the concurrency check on update.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usecoun", DbType:="VarBinary(50)", CanBeNull:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property usecoun() As System.Data.Linq.Binary
        Get
            Return Me._usecoun
        End Get
        Set(value As System.Data.Linq.Binary)
            If (Object.Equals(Me._usecoun, value) = false) Then
                Me._usecoun = value
            End If
        End Set
    End Property

End Class
