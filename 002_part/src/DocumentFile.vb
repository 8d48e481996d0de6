' Maps each row of the dbo.imgwj table to an object for LINQ to SQL, holding a stored file's text
' columns, numeric columns and raw bytes. Every property setter follows the same order: skip if
' the value is unchanged, raise PropertyChanging, write the backing field, then raise
' PropertyChanged with the property's name. A DataContext tracking an instance listens to
' PropertyChanging to copy the original values before the first edit, so that order lets it build
' the UPDATE on SubmitChanges. Because each Column attribute names its private field as Storage,
' LINQ to SQL fills those fields directly when loading rows, and no change events fire then.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' The Table attribute binds the class to dbo.imgwj; the Column attributes below decide which
''' members are read and written, and in which SQL types.
''' </summary>
<Table(Name:="dbo.imgwj")> _
Public Class DocumentFile
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared, nameless instance is reused by every changing notification in the class, so no
    ''' new object is allocated per edit; the tracker only needs to know that some change is coming.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _id As Integer

    Private _文件标题 As String

    Private _文件部门 As String

    Private _文件作者 As String

    Private _发布日期 As System.Nullable(Of Date)

    Private _文件路径 As String

    Private _点击次数 As System.Nullable(Of Integer)

    Private _内容题要 As String

    Private _文件内容 As System.Data.Linq.Binary

    Private _文件长度 As System.Nullable(Of Integer)

    Private _文件格式 As String

    Private _文件名称 As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' IsDbGenerated with IsPrimaryKey means the database assigns the identity; with
    ''' AutoSync.OnInsert, the generated key is read back into _id after the INSERT.
    ''' </summary>
    <Column(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current value again raises no events, so the row is not marked changed
            ' needlessly.
            If ((Me._id = value) = False) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    <Column(Storage:="_文件标题", DbType:="VarChar(50)")> _
    Public Property 文件标题() As String
        Get
            Return Me._文件标题
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so going from Nothing to an
            ' empty string counts as a change, but Nothing to Nothing does not.
            If (String.Equals(Me._文件标题, value) = False) Then
                Me.SendPropertyChanging()
                Me._文件标题 = value
                Me.SendPropertyChanged("文件标题")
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
                Me.SendPropertyChanging()
                Me._文件部门 = value
                Me.SendPropertyChanged("文件部门")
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
                Me.SendPropertyChanging()
                Me._文件作者 = value
                Me.SendPropertyChanged("文件作者")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallDateTime holds only minutes and a narrower year range than Date, so seconds are lost on
    ''' save, and out-of-range dates fail when SubmitChanges runs.
    ''' </summary>
    <Column(Storage:="_发布日期", DbType:="SmallDateTime")> _
    Public Property 发布日期() As System.Nullable(Of Date)
        Get
            Return Me._发布日期
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals treats two empty values as equal, so setting Nothing over Nothing
            ' raises nothing, while setting a date over Nothing does.
            If (Me._发布日期.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._发布日期 = value
                Me.SendPropertyChanged("发布日期")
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
                Me.SendPropertyChanging()
                Me._文件路径 = value
                Me.SendPropertyChanged("文件路径")
            End If
        End Set
    End Property

    <Column(Storage:="_点击次数", DbType:="Int")> _
    Public Property 点击次数() As System.Nullable(Of Integer)
        Get
            Return Me._点击次数
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._点击次数.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._点击次数 = value
                Me.SendPropertyChanged("点击次数")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this NText column out of the optimistic concurrency WHERE clause,
    ''' since SQL Server cannot compare text-type columns with equality.
    ''' </summary>
    <Column(Storage:="_内容题要", DbType:="NText", UpdateCheck:=UpdateCheck.Never)> _
    Public Property 内容题要() As String
        Get
            Return Me._内容题要
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._内容题要, value) = False) Then
                Me.SendPropertyChanging()
                Me._内容题要 = value
                Me.SendPropertyChanged("内容题要")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Image column for the file bytes, also kept out of concurrency checks. When the row loads,
    ''' the whole byte block is read along with the other columns.
    ''' </summary>
    <Column(Storage:="_文件内容", DbType:="Image", CanBeNull:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property 文件内容() As System.Data.Linq.Binary
        Get
            Return Me._文件内容
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals handles Nothing on either side and otherwise defers to Binary's own
            ' Equals, so assigning a new Binary with the same bytes raises no events.
            If (Object.Equals(Me._文件内容, value) = False) Then
                Me.SendPropertyChanging()
                Me._文件内容 = value
                Me.SendPropertyChanged("文件内容")
            End If
        End Set
    End Property

    <Column(Storage:="_文件长度", DbType:="Int")> _
    Public Property 文件长度() As System.Nullable(Of Integer)
        Get
            Return Me._文件长度
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._文件长度.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._文件长度 = value
                Me.SendPropertyChanged("文件长度")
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
                Me.SendPropertyChanging()
                Me._文件格式 = value
                Me.SendPropertyChanged("文件格式")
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
                Me.SendPropertyChanging()
                Me._文件名称 = value
                Me.SendPropertyChanged("文件名称")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The check reads the PropertyChangingEvent delegate field that Visual Basic declares
    ''' implicitly for the event; with no subscribers, nothing is raised. Overridable so a subclass
    ''' can hook in before every edit.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, this one carries the property name, so bound UI can
    ''' refresh only the column that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
