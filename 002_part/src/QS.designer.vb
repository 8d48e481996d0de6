Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.qs")>  _
Public Class StudentExamScore
    
    Private _id As Integer
    
    Private _学年度 As String
    
    Private _学期 As String
    
    Private _考试类型 As String
    
    Private _学号 As String
    
    Private _姓名 As String
    
    Private _性别 As String
    
    Private _班别 As String
    
    Private _政治 As System.Nullable(Of Decimal)
    
    Private _语文 As System.Nullable(Of Decimal)
    
    Private _数学 As System.Nullable(Of Decimal)
    
    Private _英语 As System.Nullable(Of Decimal)
    
    Private _物理 As System.Nullable(Of Decimal)
    
    Private _历史 As System.Nullable(Of Decimal)
    
    Private _地理 As System.Nullable(Of Decimal)
    
    Private _化学 As System.Nullable(Of Decimal)
    
    Private _生物 As System.Nullable(Of Decimal)
    
    Private _体育 As System.Nullable(Of Decimal)
    
    Private _电脑 As System.Nullable(Of Decimal)
    
    Private _音乐 As System.Nullable(Of Decimal)
    
    Private _美术 As System.Nullable(Of Decimal)
    
    Private _劳技 As System.Nullable(Of Decimal)
    
    Private _自然 As System.Nullable(Of Decimal)
    
    Private _总分 As System.Nullable(Of Decimal)
    
    Private _名次 As System.Nullable(Of Decimal)
    
    Private _加权分 As System.Nullable(Of Decimal)
    
    Private _级名 As System.Nullable(Of Decimal)
    
    Private _班主任 As String
    
    Private _班名 As System.Nullable(Of Decimal)
    
    Private _均分 As System.Nullable(Of Decimal)
    
    Private _科别 As String
    
    Private _考号 As System.Nullable(Of Integer)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If ((Me._id = value)  _
                        = false) Then
                Me._id = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学年度", DbType:="Char(10)")>  _
    Public Property 学年度() As String
        Get
            Return Me._学年度
        End Get
        Set
            If (String.Equals(Me._学年度, value) = false) Then
                Me._学年度 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学期", DbType:="Char(8)")>  _
    Public Property 学期() As String
        Get
            Return Me._学期
        End Get
        Set
            If (String.Equals(Me._学期, value) = false) Then
                Me._学期 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_考试类型", DbType:="Char(4)")>  _
    Public Property 考试类型() As String
        Get
            Return Me._考试类型
        End Get
        Set
            If (String.Equals(Me._考试类型, value) = false) Then
                Me._考试类型 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学号", DbType:="Char(10)")>  _
    Public Property 学号() As String
        Get
            Return Me._学号
        End Get
        Set
            If (String.Equals(Me._学号, value) = false) Then
                Me._学号 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_姓名", DbType:="Char(8)")>  _
    Public Property 姓名() As String
        Get
            Return Me._姓名
        End Get
        Set
            If (String.Equals(Me._姓名, value) = false) Then
                Me._姓名 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_性别", DbType:="Char(2)")>  _
    Public Property 性别() As String
        Get
            Return Me._性别
        End Get
        Set
            If (String.Equals(Me._性别, value) = false) Then
                Me._性别 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班别", DbType:="Char(8)")>  _
    Public Property 班别() As String
        Get
            Return Me._班别
        End Get
        Set
            If (String.Equals(Me._班别, value) = false) Then
                Me._班别 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政治", DbType:="Decimal(5,1)")>  _
    Public Property 政治() As System.Nullable(Of Decimal)
        Get
            Return Me._政治
        End Get
        Set
            If (Me._政治.Equals(value) = false) Then
                Me._政治 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_语文", DbType:="Decimal(5,1)")>  _
    Public Property 语文() As System.Nullable(Of Decimal)
        Get
            Return Me._语文
        End Get
        Set
            If (Me._语文.Equals(value) = false) Then
                Me._语文 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_数学", DbType:="Decimal(5,1)")>  _
    Public Property 数学() As System.Nullable(Of Decimal)
        Get
            Return Me._数学
        End Get
        Set
            If (Me._数学.Equals(value) = false) Then
                Me._数学 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_英语", DbType:="Decimal(5,1)")>  _
    Public Property 英语() As System.Nullable(Of Decimal)
        Get
            Return Me._英语
        End Get
        Set
            If (Me._英语.Equals(value) = false) Then
                Me._英语 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_物理", DbType:="Decimal(5,1)")>  _
    Public Property 物理() As System.Nullable(Of Decimal)
        Get
            Return Me._物理
        End Get
        Set
            If (Me._物理.Equals(value) = false) Then
                Me._物理 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_历史", DbType:="Decimal(5,1)")>  _
    Public Property 历史() As System.Nullable(Of Decimal)
        Get
            Return Me._历史
        End Get
        Set
            If (Me._历史.Equals(value) = false) Then
                Me._历史 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_地理", DbType:="Decimal(5,1)")>  _
    Public Property 地理() As System.Nullable(Of Decimal)
        Get
            Return Me._地理
        End Get
        Set
            If (Me._地理.Equals(value) = false) Then
                Me._地理 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_化学", DbType:="Decimal(5,1)")>  _
    Public Property 化学() As System.Nullable(Of Decimal)
        Get
            Return Me._化学
        End Get
        Set
            If (Me._化学.Equals(value) = false) Then
                Me._化学 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_生物", DbType:="Decimal(5,1)")>  _
    Public Property 生物() As System.Nullable(Of Decimal)
        Get
            Return Me._生物
        End Get
        Set
            If (Me._生物.Equals(value) = false) Then
                Me._生物 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_体育", DbType:="Decimal(5,1)")>  _
    Public Property 体育() As System.Nullable(Of Decimal)
        Get
            Return Me._体育
        End Get
        Set
            If (Me._体育.Equals(value) = false) Then
                Me._体育 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_电脑", DbType:="Decimal(5,1)")>  _
    Public Property 电脑() As System.Nullable(Of Decimal)
        Get
            Return Me._电脑
        End Get
        Set
            If (Me._电脑.Equals(value) = false) Then
                Me._电脑 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_音乐", DbType:="Decimal(5,1)")>  _
    Public Property 音乐() As System.Nullable(Of Decimal)
        Get
            Return Me._音乐
        End Get
        Set
            If (Me._音乐.Equals(value) = false) Then
                Me._音乐 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_美术", DbType:="Decimal(5,1)")>  _
    Public Property 美术() As System.Nullable(Of Decimal)
        Get
            Return Me._美术
        End Get
        Set
            If (Me._美术.Equals(value) = false) Then
                Me._美术 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_劳技", DbType:="Decimal(5,1)")>  _
    Public Property 劳技() As System.Nullable(Of Decimal)
        Get
            Return Me._劳技
        End Get
        Set
            If (Me._劳技.Equals(value) = false) Then
                Me._劳技 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_自然", DbType:="Decimal(5,1)")>  _
    Public Property 自然() As System.Nullable(Of Decimal)
        Get
            Return Me._自然
        End Get
        Set
            If (Me._自然.Equals(value) = false) Then
                Me._自然 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_总分", DbType:="Decimal(5,1)")>  _
    Public Property 总分() As System.Nullable(Of Decimal)
        Get
            Return Me._总分
        End Get
        Set
            If (Me._总分.Equals(value) = false) Then
                Me._总分 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_名次", DbType:="Decimal(5,0)")>  _
    Public Property 名次() As System.Nullable(Of Decimal)
        Get
            Return Me._名次
        End Get
        Set
            If (Me._名次.Equals(value) = false) Then
                Me._名次 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_加权分", DbType:="Decimal(7,1)")>  _
    Public Property 加权分() As System.Nullable(Of Decimal)
        Get
            Return Me._加权分
        End Get
        Set
            If (Me._加权分.Equals(value) = false) Then
                Me._加权分 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_级名", DbType:="Decimal(5,0)")>  _
    Public Property 级名() As System.Nullable(Of Decimal)
        Get
            Return Me._级名
        End Get
        Set
            If (Me._级名.Equals(value) = false) Then
                Me._级名 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班主任", DbType:="Char(8)")>  _
    Public Property 班主任() As String
        Get
            Return Me._班主任
        End Get
        Set
            If (String.Equals(Me._班主任, value) = false) Then
                Me._班主任 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班名", DbType:="Decimal(5,0)")>  _
    Public Property 班名() As System.Nullable(Of Decimal)
        Get
            Return Me._班名
        End Get
        Set
            If (Me._班名.Equals(value) = false) Then
                Me._班名 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_均分", DbType:="Decimal(5,1)")>  _
    Public Property 均分() As System.Nullable(Of Decimal)
        Get
            Return Me._均分
        End Get
        Set
            If (Me._均分.Equals(value) = false) Then
                Me._均分 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_科别", DbType:="Char(6)")>  _
    Public Property 科别() As String
        Get
            Return Me._科别
        End Get
        Set
            If (String.Equals(Me._科别, value) = false) Then
                Me._科别 = value
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_考号", DbType:="Int")>  _
    Public Property 考号() As System.Nullable(Of Integer)
        Get
            Return Me._考号
        End Get
        Set
            If (Me._考号.Equals(value) = false) Then
                Me._考号 = value
            End If
        End Set
    End Property
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.schoolname")>  _
Public Class schoolname
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Integer
    
    Private _学校代码 As String
    
    Private _学校名称 As String
    
    Private _学校性质 As String
    
    Private _学校等级 As String
    
    Private _学校地址 As String
    
    Private _学校网址 As String
    
    Private _电子邮箱 As String
    
    Private _学校所地省市 As String
    
    Private _电话号码 As String
    
    Private _学校邮编 As String
    
    Private _文件标题 As String
    
    Private _内容题要 As String
    
    Private _文件内容 As System.Data.Linq.Binary
    
    Private _文件长度 As System.Nullable(Of Integer)
    
    Private _文件格式 As String
    
    Private _文件名称 As String
    
    Private _文件部门 As String
    
    Private _文件作者 As String
    
    Private _发布日期 As System.Nullable(Of Date)
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学校代码", DbType:="VarChar(50)")>  _
    Public Property 学校代码() As String
        Get
            Return Me._学校代码
        End Get
        Set
            If (String.Equals(Me._学校代码, value) = false) Then
                Me.SendPropertyChanging
                Me._学校代码 = value
                Me.SendPropertyChanged("学校代码")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学校名称", DbType:="VarChar(50)")>  _
    Public Property 学校名称() As String
        Get
            Return Me._学校名称
        End Get
        Set
            If (String.Equals(Me._学校名称, value) = false) Then
                Me.SendPropertyChanging
                Me._学校名称 = value
                Me.SendPropertyChanged("学校名称")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学校性质", DbType:="VarChar(50)")>  _
    Public Property 学校性质() As String
        Get
            Return Me._学校性质
        End Get
        Set
            If (String.Equals(Me._学校性质, value) = false) Then
                Me.SendPropertyChanging
                Me._学校性质 = value
                Me.SendPropertyChanged("学校性质")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学校等级", DbType:="VarChar(50)")>  _
    Public Property 学校等级() As String
        Get
            Return Me._学校等级
        End Get
        Set
            If (String.Equals(Me._学校等级, value) = false) Then
                Me.SendPropertyChanging
                Me._学校等级 = value
                Me.SendPropertyChanged("学校等级")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学校地址", DbType:="VarChar(50)")>  _
    Public Property 学校地址() As String
        Get
            Return Me._学校地址
        End Get
        Set
            If (String.Equals(Me._学校地址, value) = false) Then
                Me.SendPropertyChanging
                Me._学校地址 = value
                Me.SendPropertyChanged("学校地址")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学校网址", DbType:="VarChar(50)")>  _
    Public Property 学校网址() As String
        Get
            Return Me._学校网址
        End Get
        Set
            If (String.Equals(Me._学校网址, value) = false) Then
                Me.SendPropertyChanging
                Me._学校网址 = value
                Me.SendPropertyChanged("学校网址")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_电子邮箱", DbType:="VarChar(50)")>  _
    Public Property 电子邮箱() As String
        Get
            Return Me._电子邮箱
        End Get
        Set
            If (String.Equals(Me._电子邮箱, value) = false) Then
                Me.SendPropertyChanging
                Me._电子邮箱 = value
                Me.SendPropertyChanged("电子邮箱")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学校所地省市", DbType:="VarChar(50)")>  _
    Public Property 学校所地省市() As String
        Get
            Return Me._学校所地省市
        End Get
        Set
            If (String.Equals(Me._学校所地省市, value) = false) Then
                Me.SendPropertyChanging
                Me._学校所地省市 = value
                Me.SendPropertyChanged("学校所地省市")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_电话号码", DbType:="VarChar(50)")>  _
    Public Property 电话号码() As String
        Get
            Return Me._电话号码
        End Get
        Set
            If (String.Equals(Me._电话号码, value) = false) Then
                Me.SendPropertyChanging
                Me._电话号码 = value
                Me.SendPropertyChanged("电话号码")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学校邮编", DbType:="VarChar(50)")>  _
    Public Property 学校邮编() As String
        Get
            Return Me._学校邮编
        End Get
        Set
            If (String.Equals(Me._学校邮编, value) = false) Then
                Me.SendPropertyChanging
                Me._学校邮编 = value
                Me.SendPropertyChanged("学校邮编")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件标题", DbType:="VarChar(50)")>  _
    Public Property 文件标题() As String
        Get
            Return Me._文件标题
        End Get
        Set
            If (String.Equals(Me._文件标题, value) = false) Then
                Me.SendPropertyChanging
                Me._文件标题 = value
                Me.SendPropertyChanged("文件标题")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_内容题要", DbType:="NText", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property 内容题要() As String
        Get
            Return Me._内容题要
        End Get
        Set
            If (String.Equals(Me._内容题要, value) = false) Then
                Me.SendPropertyChanging
                Me._内容题要 = value
                Me.SendPropertyChanged("内容题要")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件内容", DbType:="Image", CanBeNull:=true, UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property 文件内容() As System.Data.Linq.Binary
        Get
            Return Me._文件内容
        End Get
        Set
            If (Object.Equals(Me._文件内容, value) = false) Then
                Me.SendPropertyChanging
                Me._文件内容 = value
                Me.SendPropertyChanged("文件内容")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件长度", DbType:="Int")>  _
    Public Property 文件长度() As System.Nullable(Of Integer)
        Get
            Return Me._文件长度
        End Get
        Set
            If (Me._文件长度.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._文件长度 = value
                Me.SendPropertyChanged("文件长度")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件格式", DbType:="VarChar(50)")>  _
    Public Property 文件格式() As String
        Get
            Return Me._文件格式
        End Get
        Set
            If (String.Equals(Me._文件格式, value) = false) Then
                Me.SendPropertyChanging
                Me._文件格式 = value
                Me.SendPropertyChanged("文件格式")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件名称", DbType:="VarChar(50)")>  _
    Public Property 文件名称() As String
        Get
            Return Me._文件名称
        End Get
        Set
            If (String.Equals(Me._文件名称, value) = false) Then
                Me.SendPropertyChanging
                Me._文件名称 = value
                Me.SendPropertyChanged("文件名称")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件部门", DbType:="VarChar(50)")>  _
    Public Property 文件部门() As String
        Get
            Return Me._文件部门
        End Get
        Set
            If (String.Equals(Me._文件部门, value) = false) Then
                Me.SendPropertyChanging
                Me._文件部门 = value
                Me.SendPropertyChanged("文件部门")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件作者", DbType:="VarChar(50)")>  _
    Public Property 文件作者() As String
        Get
            Return Me._文件作者
        End Get
        Set
            If (String.Equals(Me._文件作者, value) = false) Then
                Me.SendPropertyChanging
                Me._文件作者 = value
                Me.SendPropertyChanged("文件作者")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_发布日期", DbType:="SmallDateTime")>  _
    Public Property 发布日期() As System.Nullable(Of Date)
        Get
            Return Me._发布日期
        End Get
        Set
            If (Me._发布日期.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._发布日期 = value
                Me.SendPropertyChanged("发布日期")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.THXXJL")>  _
Public Class AwardRecord
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _ID As Integer
    
    Private _学年度 As String
    
    Private _学期 As String
    
    Private _获奖名称 As String
    
    Private _奖级 As String
    
    Private _奖项 As String
    
    Private _颁奖单位 As String
    
    Private _颁奖时间 As String
    
    Private _类别 As String
    
    Private _姓名 As String
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学年度", DbType:="VarChar(50)")>  _
    Public Property 学年度() As String
        Get
            Return Me._学年度
        End Get
        Set
            If (String.Equals(Me._学年度, value) = false) Then
                Me.SendPropertyChanging
                Me._学年度 = value
                Me.SendPropertyChanged("学年度")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学期", DbType:="VarChar(50)")>  _
    Public Property 学期() As String
        Get
            Return Me._学期
        End Get
        Set
            If (String.Equals(Me._学期, value) = false) Then
                Me.SendPropertyChanging
                Me._学期 = value
                Me.SendPropertyChanged("学期")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_获奖名称", DbType:="VarChar(50)")>  _
    Public Property 获奖名称() As String
        Get
            Return Me._获奖名称
        End Get
        Set
            If (String.Equals(Me._获奖名称, value) = false) Then
                Me.SendPropertyChanging
                Me._获奖名称 = value
                Me.SendPropertyChanged("获奖名称")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_奖级", DbType:="VarChar(50)")>  _
    Public Property 奖级() As String
        Get
            Return Me._奖级
        End Get
        Set
            If (String.Equals(Me._奖级, value) = false) Then
                Me.SendPropertyChanging
                Me._奖级 = value
                Me.SendPropertyChanged("奖级")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_奖项", DbType:="VarChar(50)")>  _
    Public Property 奖项() As String
        Get
            Return Me._奖项
        End Get
        Set
            If (String.Equals(Me._奖项, value) = false) Then
                Me.SendPropertyChanging
                Me._奖项 = value
                Me.SendPropertyChanged("奖项")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_颁奖单位", CanBeNull:=false, DbType:="VarChar(50) NOT NULL")>  _
    Public Property 颁奖单位() As String
        Get
            Return Me._颁奖单位
        End Get
        Set
            If (String.Equals(Me._颁奖单位, value) = false) Then
                Me.SendPropertyChanging
                Me._颁奖单位 = value
                Me.SendPropertyChanged("颁奖单位")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_颁奖时间", DbType:="VarChar(50)")>  _
    Public Property 颁奖时间() As String
        Get
            Return Me._颁奖时间
        End Get
        Set
            If (String.Equals(Me._颁奖时间, value) = false) Then
                Me.SendPropertyChanging
                Me._颁奖时间 = value
                Me.SendPropertyChanged("颁奖时间")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_类别", DbType:="VarChar(50)")>  _
    Public Property 类别() As String
        Get
            Return Me._类别
        End Get
        Set
            If (String.Equals(Me._类别, value) = false) Then
                Me.SendPropertyChanging
                Me._类别 = value
                Me.SendPropertyChanged("类别")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_姓名", DbType:="VarChar(50)")>  _
    Public Property 姓名() As String
        Get
            Return Me._姓名
        End Get
        Set
            If (String.Equals(Me._姓名, value) = false) Then
                Me.SendPropertyChanging
                Me._姓名 = value
                Me.SendPropertyChanged("姓名")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
