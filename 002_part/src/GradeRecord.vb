' Maps rows of table dbo.nej for LINQ to SQL, with a database-generated key id and a required
' Char(12) column 年级. Each setter compares the new value with the stored one. Only on a real
' change does it raise PropertyChanging, assign the field, then raise PropertyChanged with the
' property name, so a DataContext can track the edit.
Imports System.Web
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Table(Name:="dbo.nej")> _
Public Class GradeRecord
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    ''' <summary>
    ''' Reused for every changing notification; its empty property name gives handlers no hint of
    ''' which property changes.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    Private _id As Integer

    Private _年级 As String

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

    ''' <summary>
    ''' Runs before the assignment, so a listener sees the value as it was.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If PropertyChangingEvent IsNot Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub


#Region "Columns"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Filled from the database after an insert; the key is generated there, not by this class.
    ''' </summary>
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
    ''' The column is declared NOT NULL, so a Nothing left here is refused by the database when the
    ''' row is written; the setter itself accepts Nothing.
    ''' </summary>
    <Column(Storage:="_年级", DbType:="Char(12) NOT NULL", CanBeNull:=False)> _
    Public Property 年级() As [String]
        Get
            Return Me._年级
        End Get

        Set(ByVal value As [String])
            ' Shared String.Equals accepts Nothing on either side, so setting Nothing over Nothing
            ' raises no events.
            If [String].Equals(Me._年级, value) = False Then
                Me.SendPropertyChanging()
                Me._年级 = value
                Me.SendPropertyChanged("年级")
            End If
        End Set
    End Property
#End Region

End Class
