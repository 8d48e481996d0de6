' Maps rows of dbo.wjUSER to LINQ to SQL entities that report their own changes. Each property
' setter compares the new value with the stored one. Only when they differ does it raise
' PropertyChanging, assign the field, and then raise PropertyChanged with the property's name.
' Because the class implements INotifyPropertyChanging, the data context can wait for that first
' PropertyChanging call to take a snapshot of the entity instead of copying every loaded row, so
' in each setter the raise has to come before the assignment.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.wjUSER")> _
Public Class wjUSER
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' One shared instance serves every PropertyChanging call, because the change tracker only
    ''' needs to know that the entity is about to change, not which member; no new args are created
    ''' per set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _用户呢称 As String

    Private _用户姓名 As String

    Private _用户密码 As String

    Private _用户次数 As System.Nullable(Of Integer)

    Private _用户注册 As System.Nullable(Of Integer)

    Private _用户通讯地址 As String

    Private _用户电话 As String

    Private _用户电子邮箱 As String

    Private _用户单位 As String

    Private _用户权限 As Boolean

    Private _系统管理 As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Primary key generated by the database; AutoSync.OnInsert copies the new identity into this
    ''' property after an insert, and later updates and deletes find the row by it.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(value As Integer)
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户呢称", DbType:="VarChar(50)")> _
    Public Property 用户呢称() As String
        Get
            Return Me._用户呢称
        End Get
        Set(value As String)
            ' The shared String.Equals treats Nothing and "" as different, unlike VB's = operator.
            ' So changing Nothing to "" counts as a change, marks the entity dirty and raises both
            ' events.
            If (String.Equals(Me._用户呢称, value) = false) Then
                Me.SendPropertyChanging
                Me._用户呢称 = value
                Me.SendPropertyChanged("用户呢称")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户姓名", DbType:="VarChar(50)")> _
    Public Property 用户姓名() As String
        Get
            Return Me._用户姓名
        End Get
        Set(value As String)
            If (String.Equals(Me._用户姓名, value) = false) Then
                Me.SendPropertyChanging
                Me._用户姓名 = value
                Me.SendPropertyChanged("用户姓名")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户密码", DbType:="VarChar(50)")> _
    Public Property 用户密码() As String
        Get
            Return Me._用户密码
        End Get
        Set(value As String)
            If (String.Equals(Me._用户密码, value) = false) Then
                Me.SendPropertyChanging
                Me._用户密码 = value
                Me.SendPropertyChanged("用户密码")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户次数", DbType:="Int")> _
    Public Property 用户次数() As System.Nullable(Of Integer)
        Get
            Return Me._用户次数
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Equals on the Nullable treats two empty values as equal and an empty value as
            ' different from 0, so setting Nothing to 0 raises both events.
            If (Me._用户次数.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._用户次数 = value
                Me.SendPropertyChanged("用户次数")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户注册", DbType:="Int")> _
    Public Property 用户注册() As System.Nullable(Of Integer)
        Get
            Return Me._用户注册
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._用户注册.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._用户注册 = value
                Me.SendPropertyChanged("用户注册")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户通讯地址", DbType:="VarChar(50)")> _
    Public Property 用户通讯地址() As String
        Get
            Return Me._用户通讯地址
        End Get
        Set(value As String)
            If (String.Equals(Me._用户通讯地址, value) = false) Then
                Me.SendPropertyChanging
                Me._用户通讯地址 = value
                Me.SendPropertyChanged("用户通讯地址")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户电话", DbType:="VarChar(50)")> _
    Public Property 用户电话() As String
        Get
            Return Me._用户电话
        End Get
        Set(value As String)
            If (String.Equals(Me._用户电话, value) = false) Then
                Me.SendPropertyChanging
                Me._用户电话 = value
                Me.SendPropertyChanged("用户电话")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户电子邮箱", DbType:="VarChar(50)")> _
    Public Property 用户电子邮箱() As String
        Get
            Return Me._用户电子邮箱
        End Get
        Set(value As String)
            If (String.Equals(Me._用户电子邮箱, value) = false) Then
                Me.SendPropertyChanging
                Me._用户电子邮箱 = value
                Me.SendPropertyChanged("用户电子邮箱")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户单位", DbType:="VarChar(50)")> _
    Public Property 用户单位() As String
        Get
            Return Me._用户单位
        End Get
        Set(value As String)
            If (String.Equals(Me._用户单位, value) = false) Then
                Me.SendPropertyChanging
                Me._用户单位 = value
                Me.SendPropertyChanged("用户单位")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit NOT NULL maps to a plain Boolean, so a new object inserts False here unless the property
    ''' is set first.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户权限", DbType:="Bit NOT NULL")> _
    Public Property 用户权限() As Boolean
        Get
            Return Me._用户权限
        End Get
        Set(value As Boolean)
            If ((Me._用户权限 = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._用户权限 = value
                Me.SendPropertyChanged("用户权限")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_系统管理", DbType:="Bit NOT NULL")> _
    Public Property 系统管理() As Boolean
        Get
            Return Me._系统管理
        End Get
        Set(value As Boolean)
            If ((Me._系统管理 = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._系统管理 = value
                Me.SendPropertyChanged("系统管理")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised with the shared empty args by SendPropertyChanging, before any property field is
    ''' overwritten.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the field is overwritten and carries the property name exactly as declared, so
    ''' listeners that match by name must use these names.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the hidden backing delegate VB creates for the event; it is Nothing
    ''' until a handler is attached, and the test skips raising the event when no one listens.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Overridable so a derived entity can hook every change; a new args object carries each name,
    ''' unlike the shared Changing args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
