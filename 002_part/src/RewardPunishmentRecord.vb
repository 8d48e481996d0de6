' Maps each row of the dbo.jlsf table to an object for LINQ to SQL, holding fixed-width text
' columns, a generated integer key and a nullable Bit flag. The setters use the same
' change-notification order as the other entity: skip an equal value, raise PropertyChanging
' through one shared args object, store the field, then raise PropertyChanged with the name. A
' tracking DataContext uses the changing event to snapshot original values before an edit, and it
' writes the Storage fields directly when materializing rows.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Binds the class to dbo.jlsf; only members with Column attributes are persisted.
''' </summary>
<Table(Name:="dbo.jlsf")> _
Public Class RewardPunishmentRecord
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A shared args object with an empty name, reused for every changing notification, so edits
    ''' allocate nothing for it.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _id As Integer

    Private _学号 As String

    Private _姓名 As String

    Private _学年度 As String

    Private _学期 As String

    Private _班别 As String

    Private _日期 As String

    Private _记录 As String

    Private _奖罚 As System.Nullable(Of Boolean)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The database assigns the identity key; after the INSERT it is copied back into _id because
    ''' of AutoSync.OnInsert.
    ''' </summary>
    <Column(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            If ((Me._id = value) = False) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10) is fixed-width: SQL Server pads stored text with trailing spaces, so "123" comes
    ''' back as "123" plus seven spaces. Setting "123" again is then seen by String.Equals as a
    ''' change.
    ''' </summary>
    <Column(Storage:="_学号", DbType:="Char(10)")> _
    Public Property 学号() As String
        Get
            Return Me._学号
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学号, value) = False) Then
                Me.SendPropertyChanging()
                Me._学号 = value
                Me.SendPropertyChanged("学号")
            End If
        End Set
    End Property

    <Column(Storage:="_姓名", DbType:="Char(8)")> _
    Public Property 姓名() As String
        Get
            Return Me._姓名
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._姓名, value) = False) Then
                Me.SendPropertyChanging()
                Me._姓名 = value
                Me.SendPropertyChanged("姓名")
            End If
        End Set
    End Property

    <Column(Storage:="_学年度", DbType:="Char(10)")> _
    Public Property 学年度() As String
        Get
            Return Me._学年度
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学年度, value) = False) Then
                Me.SendPropertyChanging()
                Me._学年度 = value
                Me.SendPropertyChanged("学年度")
            End If
        End Set
    End Property

    <Column(Storage:="_学期", DbType:="Char(8)")> _
    Public Property 学期() As String
        Get
            Return Me._学期
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学期, value) = False) Then
                Me.SendPropertyChanging()
                Me._学期 = value
                Me.SendPropertyChanged("学期")
            End If
        End Set
    End Property

    <Column(Storage:="_班别", DbType:="Char(8)")> _
    Public Property 班别() As String
        Get
            Return Me._班别
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._班别, value) = False) Then
                Me.SendPropertyChanging()
                Me._班别 = value
                Me.SendPropertyChanged("班别")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This date is kept as ten characters of text rather than a date type, so the database does
    ''' not check its format and it sorts as a string.
    ''' </summary>
    <Column(Storage:="_日期", DbType:="Char(10)")> _
    Public Property 日期() As String
        Get
            Return Me._日期
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._日期, value) = False) Then
                Me.SendPropertyChanging()
                Me._日期 = value
                Me.SendPropertyChanged("日期")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(50) pads short entries to fifty characters when read back, and longer text will not fit
    ''' the column on save.
    ''' </summary>
    <Column(Storage:="_记录", DbType:="Char(50)")> _
    Public Property 记录() As String
        Get
            Return Me._记录
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._记录, value) = False) Then
                Me.SendPropertyChanging()
                Me._记录 = value
                Me.SendPropertyChanged("记录")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nullable Bit gives three states: True, False, or Nothing when the column is NULL.
    ''' </summary>
    <Column(Storage:="_奖罚", DbType:="Bit")> _
    Public Property 奖罚() As System.Nullable(Of Boolean)
        Get
            Return Me._奖罚
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Nullable Equals counts Nothing over Nothing as equal, but False over Nothing as a
            ' change, so the events fire then.
            If (Me._奖罚.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._奖罚 = value
                Me.SendPropertyChanged("奖罚")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises the changing event only when something has subscribed, through the implicit delegate
    ''' field for the event. With a DataContext attached, this runs before the field changes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Sends the property's own name, so listeners can tell which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
