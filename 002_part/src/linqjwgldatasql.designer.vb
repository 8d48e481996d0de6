Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="sqldata")>  _
Public Class linqjwgldatasql
    Inherits System.Data.Linq.DataContext
    
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    Public Sub New()
        MyBase.New(Global.System.Configuration.ConfigurationManager.ConnectionStrings("sqldataConnectionString").ConnectionString, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public ReadOnly Property bzn() As System.Data.Linq.Table(Of bzn)
        Get
            Return Me.GetTable(Of bzn)
        End Get
    End Property
    
    Public ReadOnly Property csd() As System.Data.Linq.Table(Of csd)
        Get
            Return Me.GetTable(Of csd)
        End Get
    End Property
    
    Public ReadOnly Property csd_jw() As System.Data.Linq.Table(Of csd_jw)
        Get
            Return Me.GetTable(Of csd_jw)
        End Get
    End Property
    
    Public ReadOnly Property CSDJFZJ() As System.Data.Linq.Table(Of TeachingMaterial)
        Get
            Return Me.GetTable(Of TeachingMaterial)
        End Get
    End Property
    
    Public ReadOnly Property DTGWJ() As System.Data.Linq.Table(Of OfficialDocument)
        Get
            Return Me.GetTable(Of OfficialDocument)
        End Get
    End Property
    
    Public ReadOnly Property dywj() As System.Data.Linq.Table(Of NewsArticle)
        Get
            Return Me.GetTable(Of NewsArticle)
        End Get
    End Property
    
    Public ReadOnly Property GZJTwj() As System.Data.Linq.Table(Of WorkFile)
        Get
            Return Me.GetTable(Of WorkFile)
        End Get
    End Property
    
    Public ReadOnly Property HTTPUSE() As System.Data.Linq.Table(Of HTTPUSE)
        Get
            Return Me.GetTable(Of HTTPUSE)
        End Get
    End Property
    
    Public ReadOnly Property hu() As System.Data.Linq.Table(Of StudentRecord)
        Get
            Return Me.GetTable(Of StudentRecord)
        End Get
    End Property
    
    Public ReadOnly Property hu_pi() As System.Data.Linq.Table(Of MoralEvaluation)
        Get
            Return Me.GetTable(Of MoralEvaluation)
        End Get
    End Property
    
    Public ReadOnly Property imgwj() As System.Data.Linq.Table(Of DocumentFile)
        Get
            Return Me.GetTable(Of DocumentFile)
        End Get
    End Property
    
    Public ReadOnly Property jcbw2() As System.Data.Linq.Table(Of PeriodScheduleRecord)
        Get
            Return Me.GetTable(Of PeriodScheduleRecord)
        End Get
    End Property
    
    Public ReadOnly Property jlsf() As System.Data.Linq.Table(Of RewardPunishmentRecord)
        Get
            Return Me.GetTable(Of RewardPunishmentRecord)
        End Get
    End Property
    
    Public ReadOnly Property JUWJ() As System.Data.Linq.Table(Of FileDocument)
        Get
            Return Me.GetTable(Of FileDocument)
        End Get
    End Property
    
    Public ReadOnly Property jwgl_log() As System.Data.Linq.Table(Of jwgl_log)
        Get
            Return Me.GetTable(Of jwgl_log)
        End Get
    End Property
    
    Public ReadOnly Property jwwj() As System.Data.Linq.Table(Of ArchivedDocument)
        Get
            Return Me.GetTable(Of ArchivedDocument)
        End Get
    End Property
    
    Public ReadOnly Property kim() As System.Data.Linq.Table(Of SubjectScore)
        Get
            Return Me.GetTable(Of SubjectScore)
        End Get
    End Property
    
    Public ReadOnly Property ljs() As System.Data.Linq.Table(Of StudentRecord2)
        Get
            Return Me.GetTable(Of StudentRecord2)
        End Get
    End Property
    
    Public ReadOnly Property ljs_qs() As System.Data.Linq.Table(Of ljs_qs)
        Get
            Return Me.GetTable(Of ljs_qs)
        End Get
    End Property
    
    Public ReadOnly Property LYDAWJ() As System.Data.Linq.Table(Of LYDAWJ)
        Get
            Return Me.GetTable(Of LYDAWJ)
        End Get
    End Property
    
    Public ReadOnly Property lyzjw() As System.Data.Linq.Table(Of SubjectScoreSummary)
        Get
            Return Me.GetTable(Of SubjectScoreSummary)
        End Get
    End Property
    
    Public ReadOnly Property nej() As System.Data.Linq.Table(Of GradeRecord)
        Get
            Return Me.GetTable(Of GradeRecord)
        End Get
    End Property
    
    Public ReadOnly Property pbj() As System.Data.Linq.Table(Of ClassRecord)
        Get
            Return Me.GetTable(Of ClassRecord)
        End Get
    End Property
    
    Public ReadOnly Property pisf() As System.Data.Linq.Table(Of VocabularyEntry)
        Get
            Return Me.GetTable(Of VocabularyEntry)
        End Get
    End Property
    
    Public ReadOnly Property qs() As System.Data.Linq.Table(Of StudentExamScore)
        Get
            Return Me.GetTable(Of StudentExamScore)
        End Get
    End Property
    
    Public ReadOnly Property schoolname() As System.Data.Linq.Table(Of schoolname)
        Get
            Return Me.GetTable(Of schoolname)
        End Get
    End Property
    
    Public ReadOnly Property THXXJL() As System.Data.Linq.Table(Of AwardRecord)
        Get
            Return Me.GetTable(Of AwardRecord)
        End Get
    End Property
    
    Public ReadOnly Property wjbm() As System.Data.Linq.Table(Of DocumentRecord)
        Get
            Return Me.GetTable(Of DocumentRecord)
        End Get
    End Property
    
    Public ReadOnly Property WJNAME11() As System.Data.Linq.Table(Of WJNAME11)
        Get
            Return Me.GetTable(Of WJNAME11)
        End Get
    End Property
    
    Public ReadOnly Property WJNAME12() As System.Data.Linq.Table(Of WJNAME12)
        Get
            Return Me.GetTable(Of WJNAME12)
        End Get
    End Property
    
    Public ReadOnly Property WJNAME13() As System.Data.Linq.Table(Of WJNAME13)
        Get
            Return Me.GetTable(Of WJNAME13)
        End Get
    End Property
    
    Public ReadOnly Property WJNAME14() As System.Data.Linq.Table(Of WJNAME14)
        Get
            Return Me.GetTable(Of WJNAME14)
        End Get
    End Property
    
    Public ReadOnly Property WJNAME15() As System.Data.Linq.Table(Of WJNAME15)
        Get
            Return Me.GetTable(Of WJNAME15)
        End Get
    End Property
    
    Public ReadOnly Property wjUSER() As System.Data.Linq.Table(Of wjUSER)
        Get
            Return Me.GetTable(Of wjUSER)
        End Get
    End Property
    
    Public ReadOnly Property chjwgl() As System.Data.Linq.Table(Of VisitCounter)
        Get
            Return Me.GetTable(Of VisitCounter)
        End Get
    End Property
    
    Public ReadOnly Property counname() As System.Data.Linq.Table(Of counname)
        Get
            Return Me.GetTable(Of counname)
        End Get
    End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.bzn")>  _
Public Class bzn
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Integer
    
    Private _学年度 As String
    
    Private _学期 As String
    
    Private _班别 As String
    
    Private _人数 As System.Nullable(Of Decimal)
    
    Private _男生 As System.Nullable(Of Decimal)
    
    Private _女生 As System.Nullable(Of Decimal)
    
    Private _班主任 As String
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学年度", DbType:="Char(10)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学期", DbType:="Char(8)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班别", DbType:="Char(10)")>  _
    Public Property 班别() As String
        Get
            Return Me._班别
        End Get
        Set
            If (String.Equals(Me._班别, value) = false) Then
                Me.SendPropertyChanging
                Me._班别 = value
                Me.SendPropertyChanged("班别")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_人数", DbType:="Decimal(4,0)")>  _
    Public Property 人数() As System.Nullable(Of Decimal)
        Get
            Return Me._人数
        End Get
        Set
            If (Me._人数.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._人数 = value
                Me.SendPropertyChanged("人数")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_男生", DbType:="Decimal(4,0)")>  _
    Public Property 男生() As System.Nullable(Of Decimal)
        Get
            Return Me._男生
        End Get
        Set
            If (Me._男生.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._男生 = value
                Me.SendPropertyChanged("男生")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_女生", DbType:="Decimal(4,0)")>  _
    Public Property 女生() As System.Nullable(Of Decimal)
        Get
            Return Me._女生
        End Get
        Set
            If (Me._女生.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._女生 = value
                Me.SendPropertyChanged("女生")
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
                Me.SendPropertyChanging
                Me._班主任 = value
                Me.SendPropertyChanged("班主任")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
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
