Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="数学题库")>  _
Partial Public Class JXTQDataLinqsql
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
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
	
	Public ReadOnly Property JX() As System.Data.Linq.Table(Of JX)
		Get
			Return Me.GetTable(Of JX)
		End Get
	End Property
  Public ReadOnly Property TQ() As System.Data.Linq.Table(Of TQ)
    Get
      Return Me.GetTable(Of TQ)
    End Get
  End Property

  Public ReadOnly Property GSD() As System.Data.Linq.Table(Of GSD)
    Get
      Return Me.GetTable(Of GSD)
    End Get
  End Property

  Public ReadOnly Property JKS() As System.Data.Linq.Table(Of JKS)
    Get
      Return Me.GetTable(Of JKS)
    End Get
  End Property

  Public ReadOnly Property KIMJX() As System.Data.Linq.Table(Of KIMJX)
    Get
      Return Me.GetTable(Of KIMJX)
    End Get
  End Property

  Public ReadOnly Property KM() As System.Data.Linq.Table(Of KM)
    Get
      Return Me.GetTable(Of KM)
    End Get
  End Property

  Public ReadOnly Property NEJ() As System.Data.Linq.Table(Of NEJ)
    Get
      Return Me.GetTable(Of NEJ)
    End Get
  End Property

  Public ReadOnly Property TS() As System.Data.Linq.Table(Of TS)
    Get
      Return Me.GetTable(Of TS)
    End Get
  End Property

  Public ReadOnly Property USEM() As System.Data.Linq.Table(Of USEM)
    Get
      Return Me.GetTable(Of USEM)
    End Get
  End Property

  Public ReadOnly Property XGFS() As System.Data.Linq.Table(Of XGFS)
    Get
      Return Me.GetTable(Of XGFS)
    End Get
  End Property

  Public ReadOnly Property XGSW() As System.Data.Linq.Table(Of XGSW)
    Get
      Return Me.GetTable(Of XGSW)
    End Get
  End Property
  Public ReadOnly Property 大题描述() As System.Data.Linq.Table(Of 大题描述)
    Get
      Return Me.GetTable(Of 大题描述)
    End Get
  End Property
  Public ReadOnly Property 考试类型() As System.Data.Linq.Table(Of 考试类型)
    Get
      Return Me.GetTable(Of 考试类型)
    End Get
  End Property
  Public ReadOnly Property 试卷() As System.Data.Linq.Table(Of 试卷)
    Get
      Return Me.GetTable(Of 试卷)
    End Get
  End Property
  Public ReadOnly Property 试题库() As System.Data.Linq.Table(Of 试题库)
    Get
      Return Me.GetTable(Of 试题库)
    End Get
  End Property

End Class

<Table(Name:="dbo.GSD")> Partial Public Class GSD
  Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

  Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

  Private _id As Integer

  Private _年级 As String

  Private _科目 As String

  Private _章节 As String

  Private _单元 As String

  Public Sub New()
    MyBase.New()
  End Sub

  <Column(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property id() As Integer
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

  <Column(Storage:="_年级", DbType:="VarChar(12)")> Public Property 年级() As String
    Get
      Return Me._年级
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._年级, value) = False) Then
        Me.SendPropertyChanging()
        Me._年级 = value
        Me.SendPropertyChanged("年级")
      End If
    End Set
  End Property

  <Column(Storage:="_科目", DbType:="VarChar(12)")> Public Property 科目() As String
    Get
      Return Me._科目
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._科目, value) = False) Then
        Me.SendPropertyChanging()
        Me._科目 = value
        Me.SendPropertyChanged("科目")
      End If
    End Set
  End Property

  <Column(Storage:="_章节", DbType:="VarChar(50)")> Public Property 章节() As String
    Get
      Return Me._章节
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._章节, value) = False) Then
        Me.SendPropertyChanging()
        Me._章节 = value
        Me.SendPropertyChanged("章节")
      End If
    End Set
  End Property

  <Column(Storage:="_单元", DbType:="VarChar(50)")> Public Property 单元() As String
    Get
      Return Me._单元
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._单元, value) = False) Then
        Me.SendPropertyChanging()
        Me._单元 = value
        Me.SendPropertyChanged("单元")
      End If
    End Set
  End Property


  Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

  Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Overridable Sub SendPropertyChanging()
    If (Not (Me.PropertyChangingEvent) Is Nothing) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub

  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
    If (Not (Me.PropertyChangedEvent) Is Nothing) Then
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End If
  End Sub
End Class
<Table(Name:="dbo.JKS")> Partial Public Class JKS
  Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

  Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

  Private _ID As Integer

  Private _课时 As String

  Private _科目 As String

  Private _课时号码 As System.Nullable(Of Integer)

  Public Sub New()
    MyBase.New()
  End Sub

  <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property ID() As Integer
    Get
      Return Me._ID
    End Get
    Set(ByVal value As Integer)
      If ((Me._ID = value) = False) Then
        Me.SendPropertyChanging()
        Me._ID = value
        Me.SendPropertyChanged("ID")
      End If
    End Set
  End Property

  <Column(Storage:="_课时", DbType:="VarChar(12)")> Public Property 课时() As String
    Get
      Return Me._课时
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._课时, value) = False) Then
        Me.SendPropertyChanging()
        Me._课时 = value
        Me.SendPropertyChanged("课时")
      End If
    End Set
  End Property

  <Column(Storage:="_科目", DbType:="VarChar(12)")> Public Property 科目() As String
    Get
      Return Me._科目
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._科目, value) = False) Then
        Me.SendPropertyChanging()
        Me._科目 = value
        Me.SendPropertyChanged("科目")
      End If
    End Set
  End Property

  <Column(Storage:="_课时号码", DbType:="Int")> Public Property 课时号码() As System.Nullable(Of Integer)
    Get
      Return Me._课时号码
    End Get
    Set(ByVal value As System.Nullable(Of Integer))
      If (Me._课时号码.Equals(value) = False) Then
        Me.SendPropertyChanging()
        Me._课时号码 = value
        Me.SendPropertyChanged("课时号码")
      End If
    End Set
  End Property


  Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

  Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Overridable Sub SendPropertyChanging()
    If (Not (Me.PropertyChangingEvent) Is Nothing) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub

  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
    If (Not (Me.PropertyChangedEvent) Is Nothing) Then
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End If
  End Sub
End Class
<Table(Name:="dbo.KIMJX")> Partial Public Class KIMJX
  Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

  Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

  Private _ID As Integer

  Private _科目 As String

  Private _年级 As String

  Private _章节 As String

  Private _单元 As String

  Public Sub New()
    MyBase.New()
  End Sub

  <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property ID() As Integer
    Get
      Return Me._ID
    End Get
    Set(ByVal value As Integer)
      If ((Me._ID = value) = False) Then
        Me.SendPropertyChanging()
        Me._ID = value
        Me.SendPropertyChanged("ID")
      End If
    End Set
  End Property

  <Column(Storage:="_科目", DbType:="VarChar(12)")> Public Property 科目() As String
    Get
      Return Me._科目
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._科目, value) = False) Then
        Me.SendPropertyChanging()
        Me._科目 = value
        Me.SendPropertyChanged("科目")
      End If
    End Set
  End Property

  <Column(Storage:="_年级", DbType:="VarChar(12)")> Public Property 年级() As String
    Get
      Return Me._年级
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._年级, value) = False) Then
        Me.SendPropertyChanging()
        Me._年级 = value
        Me.SendPropertyChanged("年级")
      End If
    End Set
  End Property

  <Column(Storage:="_章节", DbType:="VarChar(50)")> Public Property 章节() As String
    Get
      Return Me._章节
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._章节, value) = False) Then
        Me.SendPropertyChanging()
        Me._章节 = value
        Me.SendPropertyChanged("章节")
      End If
    End Set
  End Property

  <Column(Storage:="_单元", DbType:="VarChar(50)")> Public Property 单元() As String
    Get
      Return Me._单元
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._单元, value) = False) Then
        Me.SendPropertyChanging()
        Me._单元 = value
        Me.SendPropertyChanged("单元")
      End If
    End Set
  End Property


  Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

  Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Overridable Sub SendPropertyChanging()
    If (Not (Me.PropertyChangingEvent) Is Nothing) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub

  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
    If (Not (Me.PropertyChangedEvent) Is Nothing) Then
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End If
  End Sub
End Class
<Table(Name:="dbo.NEJ")> Partial Public Class NEJ
  Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

  Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

  Private _ID As Integer

  Private _科目 As String

  Private _年级 As String

  Public Sub New()
    MyBase.New()
  End Sub

  <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property ID() As Integer
    Get
      Return Me._ID
    End Get
    Set(ByVal value As Integer)
      If ((Me._ID = value) = False) Then
        Me.SendPropertyChanging()
        Me._ID = value
        Me.SendPropertyChanged("ID")
      End If
    End Set
  End Property

  <Column(Storage:="_科目", DbType:="VarChar(12)")> Public Property 科目() As String
    Get
      Return Me._科目
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._科目, value) = False) Then
        Me.SendPropertyChanging()
        Me._科目 = value
        Me.SendPropertyChanged("科目")
      End If
    End Set
  End Property

  <Column(Storage:="_年级", DbType:="VarChar(12)")> Public Property 年级() As String
    Get
      Return Me._年级
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._年级, value) = False) Then
        Me.SendPropertyChanging()
        Me._年级 = value
        Me.SendPropertyChanged("年级")
      End If
    End Set
  End Property


  Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

  Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Overridable Sub SendPropertyChanging()
    If (Not (Me.PropertyChangingEvent) Is Nothing) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub

  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
    If (Not (Me.PropertyChangedEvent) Is Nothing) Then
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End If
  End Sub
End Class
<Table(Name:="dbo.USEM")> Partial Public Class USEM
  Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

  Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

  Private _ID As Integer

  Private _NAME As String

  Private _PASSE As String

  Public Sub New()
    MyBase.New()
  End Sub

  <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property ID() As Integer
    Get
      Return Me._ID
    End Get
    Set(ByVal value As Integer)
      If ((Me._ID = value) = False) Then
        Me.SendPropertyChanging()
        Me._ID = value
        Me.SendPropertyChanged("ID")
      End If
    End Set
  End Property

  <Column(Storage:="_NAME", DbType:="VarChar(50)")> Public Property NAME() As String
    Get
      Return Me._NAME
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._NAME, value) = False) Then
        Me.SendPropertyChanging()
        Me._NAME = value
        Me.SendPropertyChanged("NAME")
      End If
    End Set
  End Property

  <Column(Storage:="_PASSE", DbType:="VarChar(50)")> Public Property PASSE() As String
    Get
      Return Me._PASSE
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._PASSE, value) = False) Then
        Me.SendPropertyChanging()
        Me._PASSE = value
        Me.SendPropertyChanged("PASSE")
      End If
    End Set
  End Property


  <Column(DbType:="Bit")> Public Property USECHECK() As System.Nullable(Of Boolean)

  Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

  Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Overridable Sub SendPropertyChanging()
    If (Not (Me.PropertyChangingEvent) Is Nothing) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub

  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
    If (Not (Me.PropertyChangedEvent) Is Nothing) Then
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End If
  End Sub
End Class
<Table(Name:="dbo.XGFS")> Partial Public Class XGFS
  Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

  Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

  Private _ID As Integer

  Private _科目 As String

  Private _内容 As String

  Private _标题 As String

  Public Sub New()
    MyBase.New()
  End Sub

  <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property ID() As Integer
    Get
      Return Me._ID
    End Get
    Set(ByVal value As Integer)
      If ((Me._ID = value) = False) Then
        Me.SendPropertyChanging()
        Me._ID = value
        Me.SendPropertyChanged("ID")
      End If
    End Set
  End Property

  <Column(Storage:="_科目", DbType:="VarChar(12)")> Public Property 科目() As String
    Get
      Return Me._科目
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._科目, value) = False) Then
        Me.SendPropertyChanging()
        Me._科目 = value
        Me.SendPropertyChanged("科目")
      End If
    End Set
  End Property

  <Column(Storage:="_内容", UpdateCheck:=UpdateCheck.Never, DbType:="Text")> Public Property 内容() As String
    Get
      Return Me._内容
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._内容, value) = False) Then
        Me.SendPropertyChanging()
        Me._内容 = value
        Me.SendPropertyChanged("内容")
      End If
    End Set
  End Property

  <Column(Storage:="_标题", DbType:="VarChar(50)")> Public Property 标题() As String
    Get
      Return Me._标题
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._标题, value) = False) Then
        Me.SendPropertyChanging()
        Me._标题 = value
        Me.SendPropertyChanged("标题")
      End If
    End Set
  End Property


  Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

  Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Protected Overridable Sub SendPropertyChanging()
    If (Not (Me.PropertyChangingEvent) Is Nothing) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub

  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
    If (Not (Me.PropertyChangedEvent) Is Nothing) Then
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End If
  End Sub
End Class

<Table(Name:="dbo.JX")> Partial Public Class JX
  <Column(AutoSync:=AutoSync.OnInsert, UpdateCheck:=UpdateCheck.Never, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property ID() As Integer
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(12)")> Public Property 科目() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(12)")> Public Property 年级() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(50)")> Public Property 章节() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(50)")> Public Property 单元() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(50)")> Public Property 课时() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Int")> Public Property 课时号码() As System.Nullable(Of Integer)
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Text")> Public Property 教学目的() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Text")> Public Property 教学重点() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Text")> Public Property 教学难点() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(50)")> Public Property 课题名称() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Image")> Public Property 内容() As Byte()
End Class
<Table(Name:="dbo.TQ")> Partial Public Class TQ
  <Column(AutoSync:=AutoSync.OnInsert, UpdateCheck:=UpdateCheck.Never, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property ID() As Integer
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(12)")> Public Property 科目() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(12)")> Public Property 年级() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(50)")> Public Property 章节() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(50)")> Public Property 单元() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(50)")> Public Property 题目类型() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Int")> Public Property 题目号码() As System.Nullable(Of Integer)
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="VarChar(50)")> Public Property 题目难度() As String
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Float")> Public Property 题目信度() As System.Nullable(Of Double)
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Float")> Public Property 题目效度() As System.Nullable(Of Double)
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="DateTime")> Public Property 用题时间() As System.Nullable(Of Date)
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Int")> Public Property 用题次数() As System.Nullable(Of Integer)
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="DateTime")> Public Property 输入时间() As System.Nullable(Of Date)
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Image")> Public Property 题目内容() As Byte()
  <Column(UpdateCheck:=UpdateCheck.Never, DbType:="Image")> Public Property 题目答案() As Byte()
End Class
<Table(Name:="dbo.KM")> Partial Public Class KM
  <Column(AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property ID() As Integer
  <Column(DbType:="VarChar(12)")> Public Property 科目() As String
  <Column(DbType:="VarChar(12)")> Public Property 年级() As String
  <Column(DbType:="VarChar(50)")> Public Property 章节() As String
End Class
<Table(Name:="dbo.TS")> Partial Public Class TS
  <Column(AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property ID() As Integer
  <Column(DbType:="VarChar(12)")> Public Property 科目() As String
  <Column(DbType:="VarChar(50)")> Public Property 题型() As String
End Class
<Table(Name:="dbo.试卷")> Partial Public Class 试卷
  <Column(AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> Public Property ID() As Integer
  <Column(DbType:="VarChar(50)")> Public Property 试卷名称() As String
  <Column(DbType:="Char(12)")> Public Property 考试类型() As String
  <Column(DbType:="VarChar(50)")> Public Property 试卷难度() As String
  <Column(DbType:="Float")> Public Property 试卷总分() As System.Nullable(Of Double)
  <Column(DbType:="Char(12)")> Public Property 年级() As String
  <Column(DbType:="Char(12)")> Public Property 科目() As String
End Class
