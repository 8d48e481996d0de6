' Maps each row of the dbo.ljs table to one object for LINQ to SQL, with one private field and one
' public property per column. Each ColumnAttribute names its field in Storage, so the mapper reads
' and writes that field directly. Every setter compares the incoming value with the stored one
' and, only when they differ, calls SendPropertyChanging, assigns the field, then calls
' SendPropertyChanged with the property's name. A DataContext listening to PropertyChanging can
' copy the original values before anything is overwritten and later work out which columns to send
' in an update.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ljs")> _
Public Class StudentRecord2
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared PropertyChangingEventArgs with an empty property name is reused for every
	''' PropertyChanging raise across all instances. Handlers of that event therefore learn only
	''' that some property of the sender is about to change, never which one; PropertyChanged, by
	''' contrast, carries the name.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' On construction the backing fields hold their type defaults: 0 for _ID, and Nothing for
	''' every String, Nullable and Binary field. LINQ to SQL fills them straight from query results
	''' through the Storage names, which bypasses the setters, so loading a row raises no events and
	''' does not mark it modified.
	''' </summary>
	Private _ID As Integer
	
	Private _学号 As String
	
	Private _密码 As String
	
	Private _姓名 As String
	
	Private _性别 As String
	
	Private _出生 As String
	
	''' <summary>
	''' Nullable fields hold Nothing when the column is NULL, and the setters' Equals checks keep
	''' that distinct from zero.
	''' </summary>
	Private _年龄 As System.Nullable(Of Decimal)
	
	Private _家长姓名 As String
	
	Private _家长职业 As String
	
	Private _家庭地址 As String
	
	Private _家庭详址 As String
	
	Private _户口所在地 As String
	
	Private _电话 As String
	
	Private _班别 As String
	
	Private _备注 As String
	
	Private _学籍变动 As String
	
	Private _变动时间 As String
	
	Private _变动去向 As String
	
	Private _变动原因 As String
	
	Private _届别 As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Holds the bytes of the Image column. No code in this class relates it to _相片长度, _相片格式 or
	''' _相片名称, which are separate columns that callers must keep consistent themselves.
	''' </summary>
	Private _相片 As System.Data.Linq.Binary
	
	Private _统编号 As String
	
	Private _籍贯 As String
	
	Private _入学时间 As String
	
	Private _入学方式 As String
	
	Private _民族 As String
	
	Private _毕业类别 As String
	
	Private _毕业去向 As String
	
	Private _去向地方 As String
	
	Private _政治面貌 As String
	
	Private _相片长度 As System.Nullable(Of Integer)
	
	Private _相片格式 As String
	
	Private _相片名称 As String
	
	Private _身份证号 As String
	
	Private _户口类型 As String
	
	Private _是否华侨 As String
	
	Private _享受待遇 As String
	
	Private _考号 As System.Nullable(Of Integer)
	
	Private _户口簿地址 As String
	
	Private _入户日期 As String
	
	Private _户口属地 As String
	
	Private _健康状况 As String
	
	Private _就读方式 As String
	
	Private _独生子女 As String
	
	Private _称呼 As String
	
	Private _邮政编码 As String
	
	Private _低保家庭 As String
	
	Private _代耕农 As String
	
	Private _家长身份证号 As String
	
	Private _入组织时间 As String
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Only runs the base constructor and sets no column values. A record inserted straight after
	''' construction therefore writes NULL into every mapped column except ID, which the database
	''' generates.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' ID is the primary key and an identity column. The database assigns its value, so a value set
	''' before insert is not sent, and AutoSync.OnInsert makes LINQ to SQL read the generated number
	''' back into _ID after the insert. Until then a new record's ID stays 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Plain Integer equality. Assigning the number already held raises no events, so
			' re-assigning an unchanged key leaves the record unmodified.
			If ((Me._ID = value)  _
						= false) Then
				' The Changing notification goes out before the assignment on purpose, so a
				' tracker that snapshots the object in its handler still sees the old value.
				' Swapping these two lines would let the snapshot capture the new value, and the
				' update would then miss this column.
				Me.SendPropertyChanging
				Me._ID = value
				' Listeners such as data bindings match on this string, so it must equal the
				' property name exactly. A misspelling would leave bound controls showing the old
				' value.
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter accepts a string of any length. Only the database's VarChar(50) limit applies,
	''' and an over-long value fails when changes are submitted rather than here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学号", DbType:="VarChar(50)")>  _
	Public Property 学号() As String
		Get
			Return Me._学号
		End Get
		Set
			' Shared String.Equals compares ordinally and treats Nothing as equal only to Nothing.
			' Changing Nothing to an empty string therefore counts as a change and raises both
			' events, while assigning a different string instance with the same characters raises
			' none.
			If (String.Equals(Me._学号, value) = false) Then
				Me.SendPropertyChanging
				Me._学号 = value
				Me.SendPropertyChanged("学号")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_密码", DbType:="VarChar(50)")>  _
	Public Property 密码() As String
		Get
			Return Me._密码
		End Get
		Set
			If (String.Equals(Me._密码, value) = false) Then
				Me.SendPropertyChanging
				Me._密码 = value
				Me.SendPropertyChanged("密码")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_姓名", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_性别", DbType:="VarChar(50)")>  _
	Public Property 性别() As String
		Get
			Return Me._性别
		End Get
		Set
			If (String.Equals(Me._性别, value) = false) Then
				Me.SendPropertyChanging
				Me._性别 = value
				Me.SendPropertyChanged("性别")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_出生", DbType:="VarChar(50)")>  _
	Public Property 出生() As String
		Get
			Return Me._出生
		End Get
		Set
			If (String.Equals(Me._出生, value) = false) Then
				Me.SendPropertyChanging
				Me._出生 = value
				Me.SendPropertyChanged("出生")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(4,0) holds whole numbers of at most four digits, -9999 to 9999. The setter neither
	''' rounds nor range-checks, so a value such as 10000 is only rejected by the database on
	''' submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年龄", DbType:="Decimal(4,0)")>  _
	Public Property 年龄() As System.Nullable(Of Decimal)
		Get
			Return Me._年龄
		End Get
		Set
			' Nullable(Of Decimal).Equals is True when both are Nothing or both hold equal values.
			' Going from Nothing to 0 is a change, but 16 to 16.0 is not, because Decimal equality
			' ignores scale.
			If (Me._年龄.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._年龄 = value
				Me.SendPropertyChanged("年龄")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_家长姓名", DbType:="VarChar(50)")>  _
	Public Property 家长姓名() As String
		Get
			Return Me._家长姓名
		End Get
		Set
			If (String.Equals(Me._家长姓名, value) = false) Then
				Me.SendPropertyChanging
				Me._家长姓名 = value
				Me.SendPropertyChanged("家长姓名")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_家长职业", DbType:="VarChar(50)")>  _
	Public Property 家长职业() As String
		Get
			Return Me._家长职业
		End Get
		Set
			If (String.Equals(Me._家长职业, value) = false) Then
				Me.SendPropertyChanging
				Me._家长职业 = value
				Me.SendPropertyChanged("家长职业")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_家庭地址", DbType:="VarChar(50)")>  _
	Public Property 家庭地址() As String
		Get
			Return Me._家庭地址
		End Get
		Set
			If (String.Equals(Me._家庭地址, value) = false) Then
				Me.SendPropertyChanging
				Me._家庭地址 = value
				Me.SendPropertyChanged("家庭地址")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_家庭详址", DbType:="VarChar(50)")>  _
	Public Property 家庭详址() As String
		Get
			Return Me._家庭详址
		End Get
		Set
			If (String.Equals(Me._家庭详址, value) = false) Then
				Me.SendPropertyChanging
				Me._家庭详址 = value
				Me.SendPropertyChanged("家庭详址")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_户口所在地", DbType:="VarChar(50)")>  _
	Public Property 户口所在地() As String
		Get
			Return Me._户口所在地
		End Get
		Set
			If (String.Equals(Me._户口所在地, value) = false) Then
				Me.SendPropertyChanging
				Me._户口所在地 = value
				Me.SendPropertyChanged("户口所在地")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_电话", DbType:="VarChar(50)")>  _
	Public Property 电话() As String
		Get
			Return Me._电话
		End Get
		Set
			If (String.Equals(Me._电话, value) = false) Then
				Me.SendPropertyChanging
				Me._电话 = value
				Me.SendPropertyChanged("电话")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班别", DbType:="VarChar(50)")>  _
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
	
	''' <summary>
	''' SQL Server cannot compare Text columns with equality in a WHERE clause, so UpdateCheck.Never
	''' leaves this column out of the optimistic-concurrency check. Another writer's change to this
	''' column alone is therefore not detected when this record is updated.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_备注", DbType:="Text", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property 备注() As String
		Get
			Return Me._备注
		End Get
		Set
			If (String.Equals(Me._备注, value) = false) Then
				Me.SendPropertyChanging
				Me._备注 = value
				Me.SendPropertyChanged("备注")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学籍变动", DbType:="VarChar(50)")>  _
	Public Property 学籍变动() As String
		Get
			Return Me._学籍变动
		End Get
		Set
			If (String.Equals(Me._学籍变动, value) = false) Then
				Me.SendPropertyChanging
				Me._学籍变动 = value
				Me.SendPropertyChanged("学籍变动")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_变动时间", DbType:="VarChar(50)")>  _
	Public Property 变动时间() As String
		Get
			Return Me._变动时间
		End Get
		Set
			If (String.Equals(Me._变动时间, value) = false) Then
				Me.SendPropertyChanging
				Me._变动时间 = value
				Me.SendPropertyChanged("变动时间")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_变动去向", DbType:="VarChar(50)")>  _
	Public Property 变动去向() As String
		Get
			Return Me._变动去向
		End Get
		Set
			If (String.Equals(Me._变动去向, value) = false) Then
				Me.SendPropertyChanging
				Me._变动去向 = value
				Me.SendPropertyChanged("变动去向")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_变动原因", DbType:="VarChar(50)")>  _
	Public Property 变动原因() As String
		Get
			Return Me._变动原因
		End Get
		Set
			If (String.Equals(Me._变动原因, value) = false) Then
				Me.SendPropertyChanging
				Me._变动原因 = value
				Me.SendPropertyChanged("变动原因")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_届别", DbType:="Decimal(4,0)")>  _
	Public Property 届别() As System.Nullable(Of Decimal)
		Get
			Return Me._届别
		End Get
		Set
			If (Me._届别.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._届别 = value
				Me.SendPropertyChanged("届别")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The Image column is likewise excluded from the concurrency comparison for the same reason.
	''' CanBeNull lets the column be NULL, which loads as Nothing here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_相片", DbType:="Image", CanBeNull:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property 相片() As System.Data.Linq.Binary
		Get
			Return Me._相片
		End Get
		Set
			' Object.Equals handles Nothing on either side before deferring to the Binary's own
			' Equals. A freshly built Binary holding the same bytes as the stored one therefore
			' counts as unchanged and raises no events.
			If (Object.Equals(Me._相片, value) = false) Then
				Me.SendPropertyChanging
				Me._相片 = value
				Me.SendPropertyChanged("相片")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_统编号", DbType:="VarChar(50)")>  _
	Public Property 统编号() As String
		Get
			Return Me._统编号
		End Get
		Set
			If (String.Equals(Me._统编号, value) = false) Then
				Me.SendPropertyChanging
				Me._统编号 = value
				Me.SendPropertyChanged("统编号")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_籍贯", DbType:="VarChar(50)")>  _
	Public Property 籍贯() As String
		Get
			Return Me._籍贯
		End Get
		Set
			If (String.Equals(Me._籍贯, value) = false) Then
				Me.SendPropertyChanging
				Me._籍贯 = value
				Me.SendPropertyChanged("籍贯")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_入学时间", DbType:="VarChar(50)")>  _
	Public Property 入学时间() As String
		Get
			Return Me._入学时间
		End Get
		Set
			If (String.Equals(Me._入学时间, value) = false) Then
				Me.SendPropertyChanging
				Me._入学时间 = value
				Me.SendPropertyChanged("入学时间")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_入学方式", DbType:="VarChar(50)")>  _
	Public Property 入学方式() As String
		Get
			Return Me._入学方式
		End Get
		Set
			If (String.Equals(Me._入学方式, value) = false) Then
				Me.SendPropertyChanging
				Me._入学方式 = value
				Me.SendPropertyChanged("入学方式")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_民族", DbType:="VarChar(50)")>  _
	Public Property 民族() As String
		Get
			Return Me._民族
		End Get
		Set
			If (String.Equals(Me._民族, value) = false) Then
				Me.SendPropertyChanging
				Me._民族 = value
				Me.SendPropertyChanged("民族")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_毕业类别", DbType:="VarChar(50)")>  _
	Public Property 毕业类别() As String
		Get
			Return Me._毕业类别
		End Get
		Set
			If (String.Equals(Me._毕业类别, value) = false) Then
				Me.SendPropertyChanging
				Me._毕业类别 = value
				Me.SendPropertyChanged("毕业类别")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_毕业去向", DbType:="VarChar(50)")>  _
	Public Property 毕业去向() As String
		Get
			Return Me._毕业去向
		End Get
		Set
			If (String.Equals(Me._毕业去向, value) = false) Then
				Me.SendPropertyChanging
				Me._毕业去向 = value
				Me.SendPropertyChanged("毕业去向")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_去向地方", DbType:="VarChar(50)")>  _
	Public Property 去向地方() As String
		Get
			Return Me._去向地方
		End Get
		Set
			If (String.Equals(Me._去向地方, value) = false) Then
				Me.SendPropertyChanging
				Me._去向地方 = value
				Me.SendPropertyChanged("去向地方")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政治面貌", DbType:="VarChar(50)")>  _
	Public Property 政治面貌() As String
		Get
			Return Me._政治面貌
		End Get
		Set
			If (String.Equals(Me._政治面貌, value) = false) Then
				Me.SendPropertyChanging
				Me._政治面貌 = value
				Me.SendPropertyChanged("政治面貌")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored independently of 相片. Assigning a new photo leaves this value as it was unless the
	''' caller sets it too.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_相片长度", DbType:="Int")>  _
	Public Property 相片长度() As System.Nullable(Of Integer)
		Get
			Return Me._相片长度
		End Get
		Set
			' Same Nullable comparison as the Decimal columns: Nothing and 0 differ, and two equal
			' integers raise nothing.
			If (Me._相片长度.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._相片长度 = value
				Me.SendPropertyChanged("相片长度")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_相片格式", DbType:="VarChar(50)")>  _
	Public Property 相片格式() As String
		Get
			Return Me._相片格式
		End Get
		Set
			If (String.Equals(Me._相片格式, value) = false) Then
				Me.SendPropertyChanging
				Me._相片格式 = value
				Me.SendPropertyChanged("相片格式")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_相片名称", DbType:="VarChar(50)")>  _
	Public Property 相片名称() As String
		Get
			Return Me._相片名称
		End Get
		Set
			If (String.Equals(Me._相片名称, value) = false) Then
				Me.SendPropertyChanging
				Me._相片名称 = value
				Me.SendPropertyChanged("相片名称")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_身份证号", DbType:="VarChar(50)")>  _
	Public Property 身份证号() As String
		Get
			Return Me._身份证号
		End Get
		Set
			If (String.Equals(Me._身份证号, value) = false) Then
				Me.SendPropertyChanging
				Me._身份证号 = value
				Me.SendPropertyChanged("身份证号")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_户口类型", DbType:="VarChar(50)")>  _
	Public Property 户口类型() As String
		Get
			Return Me._户口类型
		End Get
		Set
			If (String.Equals(Me._户口类型, value) = false) Then
				Me.SendPropertyChanging
				Me._户口类型 = value
				Me.SendPropertyChanged("户口类型")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(2) is fixed-length, so SQL Server pads a shorter stored value with trailing spaces, and
	''' it comes back that way on the next load.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_是否华侨", DbType:="Char(2)")>  _
	Public Property 是否华侨() As String
		Get
			Return Me._是否华侨
		End Get
		Set
			' Because of that padding, assigning the unpadded form of a loaded value fails
			' String.Equals and marks the record modified even though the stored content would not
			' change.
			If (String.Equals(Me._是否华侨, value) = false) Then
				Me.SendPropertyChanging
				Me._是否华侨 = value
				Me.SendPropertyChanged("是否华侨")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_享受待遇", DbType:="VarChar(50)")>  _
	Public Property 享受待遇() As String
		Get
			Return Me._享受待遇
		End Get
		Set
			If (String.Equals(Me._享受待遇, value) = false) Then
				Me.SendPropertyChanging
				Me._享受待遇 = value
				Me.SendPropertyChanged("享受待遇")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_考号", DbType:="Int")>  _
	Public Property 考号() As System.Nullable(Of Integer)
		Get
			Return Me._考号
		End Get
		Set
			' Nullable Int column, compared with Nullable Equals: clearing it to Nothing is a
			' change, and re-assigning the same number is not.
			If (Me._考号.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._考号 = value
				Me.SendPropertyChanged("考号")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_户口簿地址", DbType:="VarChar(50)")>  _
	Public Property 户口簿地址() As String
		Get
			Return Me._户口簿地址
		End Get
		Set
			If (String.Equals(Me._户口簿地址, value) = false) Then
				Me.SendPropertyChanging
				Me._户口簿地址 = value
				Me.SendPropertyChanged("户口簿地址")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Worked example for the Char(10) columns: "A" stored here reads back as "A" followed by nine
	''' spaces. Comparing against "A" then fails, so code that checks these values should trim them
	''' first.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_入户日期", DbType:="Char(10)")>  _
	Public Property 入户日期() As String
		Get
			Return Me._入户日期
		End Get
		Set
			If (String.Equals(Me._入户日期, value) = false) Then
				Me.SendPropertyChanging
				Me._入户日期 = value
				Me.SendPropertyChanged("入户日期")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(20) pads the same way, up to twenty positions.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_户口属地", DbType:="Char(20)")>  _
	Public Property 户口属地() As String
		Get
			Return Me._户口属地
		End Get
		Set
			If (String.Equals(Me._户口属地, value) = false) Then
				Me.SendPropertyChanging
				Me._户口属地 = value
				Me.SendPropertyChanged("户口属地")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_健康状况", DbType:="Char(10)")>  _
	Public Property 健康状况() As String
		Get
			Return Me._健康状况
		End Get
		Set
			If (String.Equals(Me._健康状况, value) = false) Then
				Me.SendPropertyChanging
				Me._健康状况 = value
				Me.SendPropertyChanged("健康状况")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_就读方式", DbType:="Char(10)")>  _
	Public Property 就读方式() As String
		Get
			Return Me._就读方式
		End Get
		Set
			If (String.Equals(Me._就读方式, value) = false) Then
				Me.SendPropertyChanging
				Me._就读方式 = value
				Me.SendPropertyChanged("就读方式")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Another Char(2) column with the same padding behaviour as 是否华侨.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_独生子女", DbType:="Char(2)")>  _
	Public Property 独生子女() As String
		Get
			Return Me._独生子女
		End Get
		Set
			If (String.Equals(Me._独生子女, value) = false) Then
				Me.SendPropertyChanging
				Me._独生子女 = value
				Me.SendPropertyChanged("独生子女")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_称呼", DbType:="Char(10)")>  _
	Public Property 称呼() As String
		Get
			Return Me._称呼
		End Get
		Set
			If (String.Equals(Me._称呼, value) = false) Then
				Me.SendPropertyChanging
				Me._称呼 = value
				Me.SendPropertyChanged("称呼")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_邮政编码", DbType:="Char(10)")>  _
	Public Property 邮政编码() As String
		Get
			Return Me._邮政编码
		End Get
		Set
			If (String.Equals(Me._邮政编码, value) = false) Then
				Me.SendPropertyChanging
				Me._邮政编码 = value
				Me.SendPropertyChanged("邮政编码")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_低保家庭", DbType:="Char(2)")>  _
	Public Property 低保家庭() As String
		Get
			Return Me._低保家庭
		End Get
		Set
			If (String.Equals(Me._低保家庭, value) = false) Then
				Me.SendPropertyChanging
				Me._低保家庭 = value
				Me.SendPropertyChanged("低保家庭")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_代耕农", DbType:="Char(2)")>  _
	Public Property 代耕农() As String
		Get
			Return Me._代耕农
		End Get
		Set
			If (String.Equals(Me._代耕农, value) = false) Then
				Me.SendPropertyChanging
				Me._代耕农 = value
				Me.SendPropertyChanged("代耕农")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(18): a value of exactly eighteen single-byte characters reads back unchanged, while
	''' anything shorter gains trailing spaces on reload.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_家长身份证号", DbType:="Char(18)")>  _
	Public Property 家长身份证号() As String
		Get
			Return Me._家长身份证号
		End Get
		Set
			If (String.Equals(Me._家长身份证号, value) = false) Then
				Me.SendPropertyChanging
				Me._家长身份证号 = value
				Me.SendPropertyChanged("家长身份证号")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Last mapped column; a new column needs its own field, a property with a ColumnAttribute
	''' whose Storage names that field, and the same compare, Changing, assign, Changed sequence in
	''' its setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_入组织时间", DbType:="Char(10)")>  _
	Public Property 入组织时间() As String
		Get
			Return Me._入组织时间
		End Get
		Set
			If (String.Equals(Me._入组织时间, value) = false) Then
				Me.SendPropertyChanging
				Me._入组织时间 = value
				Me.SendPropertyChanged("入组织时间")
			End If
		End Set
	End Property
	
	''' <summary>
	''' PropertyChangingEvent is the backing delegate Visual Basic generates for the event, so this
	''' raises only when at least one handler is attached. The method is Overridable, but an
	''' override that skips the base call stops every change tracker from being notified.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			' Every property passes the same shared args here; a handler cannot use the event
			' arguments to tell which property is changing.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called by each setter after the field is assigned, so handlers read the new value when they
	''' query the property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Checking for subscribers first avoids building a PropertyChangedEventArgs when nobody
		' listens.
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' A new args object is created per raise because, unlike the Changing case, it carries
			' the specific property name.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
