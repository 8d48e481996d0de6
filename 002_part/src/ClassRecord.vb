' Maps rows of table dbo.pbj for LINQ to SQL, with a database-generated key id and a Char(4)
' column 班级. Each setter compares the new value with the stored one. Only on a real change does it
' raise PropertyChanging, assign the field, then raise PropertyChanged with the property name, so
' a DataContext can track the edit.
Imports System.Web
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Table(Name:="dbo.pbj")> _
Public Class ClassRecord
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    ''' <summary>
    ''' One shared instance with an empty property name is sent for every changing notification, so
    ''' handlers cannot tell which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    Private _id As Integer

    Private _班级 As String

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
    ''' Called before the field is assigned, so a listener can still read the old value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If PropertyChangingEvent IsNot Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub


#Region "Columns"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The database generates this key, and after an insert its value is read back into _id; before
    ''' that it holds whatever was set, by default 0.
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
    ''' Char(4) is fixed length, so a shorter value comes back padded with spaces, for example "ab"
    ''' as "ab  ", and then compares unequal to the unpadded string in the setter.
    ''' </summary>
    <Column(Storage:="_班级", DbType:="Char(4)")> _
    Public Property 班级() As [String]
        Get
            Return Me._班级
        End Get

        Set(ByVal value As [String])
            If [String].Equals(Me._班级, value) = False Then
                Me.SendPropertyChanging()
                Me._班级 = value
                Me.SendPropertyChanged("班级")
            End If
        End Set
    End Property
#End Region

End Class
