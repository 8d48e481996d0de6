<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ljs_qs")>  _
Public Class ljs_qs
    Inherits Object
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=true)>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学年度", DbType:="Char(10)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学期", DbType:="Char(8)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_考试类型", DbType:="Char(4)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学号", DbType:="Char(10)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_姓名", DbType:="Char(8)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_性别", DbType:="Char(2)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班别", DbType:="Char(8)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政治", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_语文", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_数学", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_英语", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_物理", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_历史", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_地理", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_化学", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_生物", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_体育", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_电脑", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_音乐", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_美术", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_劳技", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_自然", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_总分", DbType:="Decimal(5,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_名次", DbType:="Decimal(5,0)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_加权分", DbType:="Decimal(7,1)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_级名", DbType:="Decimal(5,0)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班主任", DbType:="Char(8)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班名", DbType:="Decimal(5,0)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_均分", DbType:="Decimal(5,2)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_科别", DbType:="Char(6)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_考号", DbType:="Int")>  _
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
