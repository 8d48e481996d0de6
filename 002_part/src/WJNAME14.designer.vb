Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.WJNAME14")>  _
Public Class WJNAME14
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _文件标题 As String
	
	Private _年级 As String
	
	Private _文件作者 As String
	
	Private _发布日期 As System.Nullable(Of Date)
	
	Private _文件路径 As String
	
	Private _点击次数 As System.Nullable(Of Integer)
	
	Private _科目 As String
	
	Private _文件类型 As String
	
	Private _内容题要 As String
	
	Private _文件内容 As System.Data.Linq.Binary
	
	Private _文件格式 As String
	
	Private _文件长度 As System.Nullable(Of Integer)
	
	Private _文件名称 As String
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件标题", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年级", DbType:="VarChar(50)")>  _
	Public Property 年级() As String
		Get
			Return Me._年级
		End Get
		Set
			If (String.Equals(Me._年级, value) = false) Then
				Me.SendPropertyChanging
				Me._年级 = value
				Me.SendPropertyChanged("年级")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件作者", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_发布日期", DbType:="SmallDateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件路径", DbType:="VarChar(200)")>  _
	Public Property 文件路径() As String
		Get
			Return Me._文件路径
		End Get
		Set
			If (String.Equals(Me._文件路径, value) = false) Then
				Me.SendPropertyChanging
				Me._文件路径 = value
				Me.SendPropertyChanged("文件路径")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_点击次数", DbType:="Int")>  _
	Public Property 点击次数() As System.Nullable(Of Integer)
		Get
			Return Me._点击次数
		End Get
		Set
			If (Me._点击次数.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._点击次数 = value
				Me.SendPropertyChanged("点击次数")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_科目", DbType:="VarChar(50)")>  _
	Public Property 科目() As String
		Get
			Return Me._科目
		End Get
		Set
			If (String.Equals(Me._科目, value) = false) Then
				Me.SendPropertyChanging
				Me._科目 = value
				Me.SendPropertyChanged("科目")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件类型", DbType:="VarChar(50)")>  _
	Public Property 文件类型() As String
		Get
			Return Me._文件类型
		End Get
		Set
			If (String.Equals(Me._文件类型, value) = false) Then
				Me.SendPropertyChanging
				Me._文件类型 = value
				Me.SendPropertyChanged("文件类型")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_内容题要", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件内容", DbType:="Image", CanBeNull:=true, UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件格式", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件长度", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件名称", DbType:="VarChar(50)")>  _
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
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
