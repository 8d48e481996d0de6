' Maps each row of the SQL Server table dbo.LYDAWJ to one object for LINQ to SQL, with one
' property per column. Every setter follows the same steps: it compares the new value with the
' stored field and does nothing if they are equal. Otherwise it raises PropertyChanging, assigns
' the field, then raises PropertyChanged with the column's property name. This lets a DataContext
' track edits before SubmitChanges writes them back. Only id is filled in by the database.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Because each Column attribute names a Storage field, LINQ to SQL writes those fields directly
''' when it loads rows. This bypasses the setters, so loading a row raises no change events.
''' </summary>
<Table(Name:="dbo.LYDAWJ")> _
Public Class LYDAWJ
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' which avoids an allocation per set. As a result, listeners cannot tell from these args which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _id As Integer

    Private _文件标题 As String

    Private _文件部门 As String

    Private _文件作者 As String

    Private _发布日期 As Nullable(Of DateTime)

    Private _文件路径 As String

    Private _点击次数 As Nullable(Of Integer)

    Private _内容题要 As String

    Private _文件内容 As Binary

    Private _文件长度 As Nullable(Of Integer)

    Private _文件格式 As String

    Private _文件名称 As String

    Private _性别 As String

    Private _任职期限 As String

    Private _领导次序 As Nullable(Of Integer)

    Private _是否现职 As Nullable(Of Boolean)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' This is an identity primary key. IsDbGenerated keeps it out of INSERT statements, and
    ''' AutoSync.OnInsert copies the value the server generated back into _id after the insert.
    ''' </summary>
    <Column(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            ' Plain integer comparison: setting 7 when _id is already 7 raises no events and marks
            ' nothing as changed.
            If ((Me._id = value) _
                        = False) Then
                Call Me.SendPropertyChanging()
                Me._id = value
                Call Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setters never check the VarChar(50) limit. A longer value is accepted here and only
    ''' rejected by the database on submit.
    ''' </summary>
    <Column(Storage:="_文件标题", DbType:="VarChar(50)")> _
    Public Property 文件标题() As String
        Get
            Return Me._文件标题
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally and
            ' case-sensitively. So replacing "abc" with "ABC" counts as a change and raises both
            ' events.
            If (String.Equals(Me._文件标题, value) = False) Then
                Call Me.SendPropertyChanging()
                Me._文件标题 = value
                Call Me.SendPropertyChanged("文件标题")
            End If
        End Set
    End Property

    <Column(Storage:="_文件部门", DbType:="VarChar(50)")> _
    Public Property 文件部门() As String
        Get
            Return Me._文件部门
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._文件部门, value) = False) Then
                Call Me.SendPropertyChanging()
                Me._文件部门 = value
                Call Me.SendPropertyChanged("文件部门")
            End If
        End Set
    End Property

    <Column(Storage:="_文件作者", DbType:="VarChar(50)")> _
    Public Property 文件作者() As String
        Get
            Return Me._文件作者
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._文件作者, value) = False) Then
                Call Me.SendPropertyChanging()
                Me._文件作者 = value
                Call Me.SendPropertyChanged("文件作者")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallDateTime stores only whole minutes and covers a narrower range than DateTime. A value
    ''' outside that range passes this setter and fails only when it is written.
    ''' </summary>
    <Column(Storage:="_发布日期", DbType:="SmallDateTime")> _
    Public Property 发布日期() As Nullable(Of DateTime)
        Get
            Return Me._发布日期
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' Nullable Equals treats two empty values as equal. An empty field set to Nothing
            ' raises no events, while an empty field set to a date does.
            If (Me._发布日期.Equals(value) = False) Then
                Call Me.SendPropertyChanging()
                Me._发布日期 = value
                Call Me.SendPropertyChanged("发布日期")
            End If
        End Set
    End Property

    <Column(Storage:="_文件路径", DbType:="VarChar(200)")> _
    Public Property 文件路径() As String
        Get
            Return Me._文件路径
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._文件路径, value) = False) Then
                Call Me.SendPropertyChanging()
                Me._文件路径 = value
                Call Me.SendPropertyChanged("文件路径")
            End If
        End Set
    End Property

    <Column(Storage:="_点击次数", DbType:="Int")> _
    Public Property 点击次数() As Nullable(Of Integer)
        Get
            Return Me._点击次数
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._点击次数.Equals(value) = False) Then
                Call Me.SendPropertyChanging()
                Me._点击次数 = value
                Call Me.SendPropertyChanged("点击次数")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this NText column out of the optimistic-concurrency check on UPDATE
    ''' and DELETE. A concurrent edit to it alone therefore raises no conflict.
    ''' </summary>
    <Column(Storage:="_内容题要", DbType:="NText", UpdateCheck:=UpdateCheck.Never)> _
    Public Property 内容题要() As String
        Get
            Return Me._内容题要
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._内容题要, value) = False) Then
                Call Me.SendPropertyChanging()
                Me._内容题要 = value
                Call Me.SendPropertyChanged("内容题要")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Object.Equals handles Nothing on either side before falling back to Binary's own Equals.
    ''' This Image column is also excluded from concurrency checks.
    ''' </summary>
    <Column(Storage:="_文件内容", DbType:="Image", CanBeNull:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property 文件内容() As Binary
        Get
            Return Me._文件内容
        End Get
        Set(ByVal value As Binary)
            If (Object.Equals(Me._文件内容, value) = False) Then
                Call Me.SendPropertyChanging()
                Me._文件内容 = value
                Call Me.SendPropertyChanged("文件内容")
            End If
        End Set
    End Property

    <Column(Storage:="_文件长度", DbType:="Int")> _
    Public Property 文件长度() As Nullable(Of Integer)
        Get
            Return Me._文件长度
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._文件长度.Equals(value) = False) Then
                Call Me.SendPropertyChanging()
                Me._文件长度 = value
                Call Me.SendPropertyChanged("文件长度")
            End If
        End Set
    End Property

    <Column(Storage:="_文件格式", DbType:="VarChar(50)")> _
    Public Property 文件格式() As String
        Get
            Return Me._文件格式
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._文件格式, value) = False) Then
                Call Me.SendPropertyChanging()
                Me._文件格式 = value
                Call Me.SendPropertyChanged("文件格式")
            End If
        End Set
    End Property

    <Column(Storage:="_文件名称", DbType:="VarChar(50)")> _
    Public Property 文件名称() As String
        Get
            Return Me._文件名称
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._文件名称, value) = False) Then
                Call Me.SendPropertyChanging()
                Me._文件名称 = value
                Call Me.SendPropertyChanged("文件名称")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(2) is fixed-length, so the database pads shorter values with spaces. A value read back
    ''' may therefore not equal the string that was saved.
    ''' </summary>
    <Column(Storage:="_性别", DbType:="Char(2)")> _
    Public Property 性别() As String
        Get
            Return Me._性别
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._性别, value) = False) Then
                Call Me.SendPropertyChanging()
                Me._性别 = value
                Call Me.SendPropertyChanged("性别")
            End If
        End Set
    End Property

    <Column(Storage:="_任职期限", DbType:="VarChar(50)")> _
    Public Property 任职期限() As String
        Get
            Return Me._任职期限
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._任职期限, value) = False) Then
                Call Me.SendPropertyChanging()
                Me._任职期限 = value
                Call Me.SendPropertyChanged("任职期限")
            End If
        End Set
    End Property

    <Column(Storage:="_领导次序", DbType:="Int")> _
    Public Property 领导次序() As Nullable(Of Integer)
        Get
            Return Me._领导次序
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._领导次序.Equals(value) = False) Then
                Call Me.SendPropertyChanging()
                Me._领导次序 = value
                Call Me.SendPropertyChanged("领导次序")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The nullable Bit column has three states: True, False, or Nothing for a NULL in the row.
    ''' </summary>
    <Column(Storage:="_是否现职", DbType:="Bit")> _
    Public Property 是否现职() As Nullable(Of Boolean)
        Get
            Return Me._是否现职
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._是否现职.Equals(value) = False) Then
                Call Me.SendPropertyChanging()
                Me._是否现职 = value
                Call Me.SendPropertyChanged("是否现职")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before a field is assigned, so a listener can record the old state first.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the assignment, with the property's name, for anything observing the new value.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises PropertyChanging only when a handler is attached. Being Overridable lets a subclass
    ''' intercept every change before it happens.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds new args carrying the name the caller passed. Each setter passes its own property
    ''' name as a literal, so renaming a property requires updating that string too.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
