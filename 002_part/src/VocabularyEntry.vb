' Maps rows of table dbo.pisf for LINQ to SQL. It has a database-generated key id and three
' columns that may be NULL: a Decimal(4,0) 词汇id held as Nullable(Of Decimal), a Char(100) 词汇 and a
' Char(4) 类型. Each setter compares the new value with the stored one. Only on a real change does
' it raise PropertyChanging, assign the field, then raise PropertyChanged with the property name,
' so a DataContext can track the edit.
Imports System.Web
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Table(Name:="dbo.pisf")> _
Public Class VocabularyEntry
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    ''' <summary>
    ''' One shared instance with an empty name serves every changing notification.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    Private _id As Integer

    ''' <summary>
    ''' Nullable, so a database NULL maps to a value whose HasValue is False.
    ''' </summary>
    Private _词汇id As System.Nullable(Of Decimal)

    Private _词汇 As String

    Private _类型 As String

#End Region

    Public Sub New()
        MyBase.New()
    End Sub
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If PropertyChangedEvent IsNot Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        If PropertyChangingEvent IsNot Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub


#Region "Columns"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    <Column(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get

        Set(ByVal value As Integer)
            If ((Me._id = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(4,0) holds whole numbers from -9999 to 9999; 12345 fits the property but not the
    ''' column when the row is written.
    ''' </summary>
    <Column(Storage:="_词汇id", DbType:="Decimal(4,0)")> _
    Public Property 词汇id() As System.Nullable(Of Decimal)
        Get
            Return Me._词汇id
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two empty values as equal, while an empty value never equals
            ' one with a value, so setting Nothing over 5 raises both events.
            If (Me._词汇id.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._词汇id = value
                Me.SendPropertyChanged("词汇id")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fixed length, so stored text comes back padded with spaces to 100 characters.
    ''' </summary>
    <Column(Storage:="_词汇", DbType:="Char(100)")> _
    Public Property 词汇() As String
        Get
            Return Me._词汇
        End Get

        Set(ByVal value As String)
            ' Shared String.Equals handles Nothing on either side without throwing.
            If [String].Equals(Me._词汇, value) = False Then
                Me.SendPropertyChanging()
                Me._词汇 = value
                Me.SendPropertyChanged("词汇")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(4) pads shorter values with spaces, so "ab" is read back as "ab  " and differs from
    ''' "ab" in the setter.
    ''' </summary>
    <Column(Storage:="_类型", DbType:="Char(4)")> _
    Public Property 类型() As [String]
        Get
            Return Me._类型
        End Get

        Set(ByVal value As [String])
            If [String].Equals(Me._类型, value) = False Then
                Me.SendPropertyChanging()
                Me._类型 = value
                Me.SendPropertyChanged("类型")
            End If
        End Set
    End Property
#End Region

End Class
