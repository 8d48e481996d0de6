' Maps four SQL Server tables to LINQ to SQL entity classes, whose attributes tell a DataContext
' which table and column each property reads and writes. Every class follows one pattern: a
' private backing field per column, and a property whose setter compares the old and new value,
' raises PropertyChanging, stores the value, then raises PropertyChanged with the property's name.
' A DataContext tracking these objects relies on that order to snapshot originals before a change
' and to mark the entity modified for SubmitChanges. Instances share no state except one Shared
' event-args object per class.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

#Region "Linq实体类"
	''' <summary>
	''' Binds to dbo.JUWJ. The column list and DbType strings here must match the table, because
	''' LINQ to SQL builds its SQL from these attributes and not from the live schema.
	''' </summary>
	<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.JUWJ")>  _
	Public Class FileDocument
		Inherits Object
		Implements INotifyPropertyChanging, INotifyPropertyChanged
		
		''' <summary>
		''' Shared, so every PropertyChanging notification from any instance reuses one object. Its
		''' property name is empty, so a listener learns that something on the entity is about to
		''' change but not which property.
		''' </summary>
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
		
		''' <summary>
		''' Backing fields are what each Storage setting names, so LINQ to SQL writes fetched values
		''' straight into them without running the setters or raising events. Renaming a field
		''' without updating its Storage string breaks loading.
		''' </summary>
		Private _id As Integer
		
		Private _文件标题 As String
		
		Private _文件部门 As String
		
		Private _文件作者 As String
		
		Private _发布日期 As Nullable(Of Date)
		
		Private _文件路径 As String
		
		Private _点击次数 As Nullable(Of Integer)
		
		Private _内容题要 As String
		
		Private _文件内容 As System.Data.Linq.Binary
		
		Private _文件长度 As Nullable(Of Integer)
		
		Private _文件格式 As String
		
		Private _文件名称 As String
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Identity primary key. IsDbGenerated keeps LINQ to SQL from sending a value on INSERT,
		''' and AutoSync.OnInsert copies the generated number back into _id afterwards, so a new
		''' object reads 0 until SubmitChanges has run.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
		Public Property id() As Integer
			Get
				Return Me._id
			End Get
			Set
				' Compares by value, so only a real change raises events; assigning the same
				' number again leaves the entity unmodified in the change tracker.
				If ((Me._id = value)  _
							= false) Then
					' PropertyChanging has to fire before the field is overwritten, because a
					' listening DataContext copies the original state at this point for its UPDATE
					' and concurrency check.
					Me.SendPropertyChanging
					Me._id = value
					Me.SendPropertyChanged("id")
				End If
			End Set
		End Property
		
		''' <summary>
		''' VarChar(50): the setter accepts a string of any length, and the limit exists only on the
		''' database column.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件标题", DbType:="VarChar(50)")>  _
		Public Property 文件标题() As String
			Get
				Return Me._文件标题
			End Get
			Set
				' String.Equals is ordinal and treats two Nothing values as equal. Nothing to
				' Nothing raises no events, while Nothing to an empty string, or "A" to "a",
				' counts as a change.
				If (String.Equals(Me._文件标题, value) = false) Then
					Me.SendPropertyChanging
					Me._文件标题 = value
					Me.SendPropertyChanged("文件标题")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件部门", DbType:="VarChar(50)")>  _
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
		
		''' <summary>
		''' SmallDateTime has a much narrower range than Date and keeps only minutes. A Date the
		''' setter accepts can therefore fail to store, and its seconds do not survive the round
		''' trip.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_发布日期", DbType:="SmallDateTime")>  _
		Public Property 发布日期() As Nullable(Of Date)
			Get
				Return Me._发布日期
			End Get
			Set
				' Nullable(Of Date).Equals is true when both are empty or both hold the same date.
				' Going from Nothing to a date, or from a date to Nothing, counts as a change.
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
		Public Property 点击次数() As Nullable(Of Integer)
			Get
				Return Me._点击次数
			End Get
			Set
				' A fresh object holds Nothing. Setting 0 fires both events, because an empty
				' Nullable does not equal one holding 0; setting 0 again fires none.
				If (Me._点击次数.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._点击次数 = value
					Me.SendPropertyChanged("点击次数")
				End If
			End Set
		End Property
		
		''' <summary>
		''' UpdateCheck.Never leaves this NText column out of the WHERE clause LINQ to SQL builds
		''' for optimistic concurrency on update and delete. SQL Server cannot compare text-type
		''' columns with =, so those statements would fail if it were included.
		''' </summary>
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
		
		''' <summary>
		''' Image column of raw bytes, also kept out of concurrency checks. CanBeNull lets a row
		''' exist with no content.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件内容", DbType:="Image", CanBeNull:=true, UpdateCheck:=UpdateCheck.Never)>  _
		Public Property 文件内容() As System.Data.Linq.Binary
			Get
				Return Me._文件内容
			End Get
			Set
				' Object.Equals settles the Nothing cases itself: both Nothing is equal, one
				' Nothing is not. Only when both are set does it defer to the Binary's own
				' equality, so first setting or clearing the content always raises the events.
				If (Object.Equals(Me._文件内容, value) = false) Then
					Me.SendPropertyChanging
					Me._文件内容 = value
					Me.SendPropertyChanged("文件内容")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件长度", DbType:="Int")>  _
		Public Property 文件长度() As Nullable(Of Integer)
			Get
				Return Me._文件长度
			End Get
			Set
				' Set on its own; nothing in this class derives it from 文件内容 or keeps the two in
				' step.
				If (Me._文件长度.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._文件长度 = value
					Me.SendPropertyChanged("文件长度")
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
		
		''' <summary>
		''' Every setter calls this before changing a field. PropertyChangingEvent is the hidden
		''' field VB creates for the event and stays Nothing until a handler is attached, so an
		''' object nobody tracks raises nothing.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			If (Not (Me.PropertyChangingEvent) Is Nothing) Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub
		
		''' <summary>
		''' Unlike the changing notification, this one builds a new args object on each call,
		''' because it carries the property name. Each setter passes its own property name, for
		''' example "文件标题", so listeners that match on names rely on these strings matching the
		''' property names exactly.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
			If (Not (Me.PropertyChangedEvent) Is Nothing) Then
				RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	''' <summary>
	''' Binds to dbo.jwgl_log with the same notification pattern as the class above. Its text
	''' columns are fixed-length Char rather than VarChar.
	''' </summary>
	<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.jwgl_log")>  _
	Public Class jwgl_log
		Inherits Object
		Implements INotifyPropertyChanging, INotifyPropertyChanged
		
		''' <summary>
		''' One name-less args object for all instances of this class, as in the other entities.
		''' </summary>
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
		
		Private _id As Integer
		
		Private _用户名 As String
		
		Private _密码 As String
		
		Private _使用权限 As Nullable(Of Boolean)
		
		Private _年级 As String
		
		Private _班级 As String
		
		Private _科目 As String
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Same identity key handling: the database assigns id on INSERT, and AutoSync copies it
		''' back into the object.
		''' </summary>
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
		
		''' <summary>
		''' Char(20) is fixed length, so SQL Server pads stored values with trailing spaces. "ab"
		''' comes back as "ab" plus 18 spaces, and the ordinal comparison in the setter treats those
		''' as different strings.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_用户名", DbType:="Char(20)")>  _
		Public Property 用户名() As String
			Get
				Return Me._用户名
			End Get
			Set
				If (String.Equals(Me._用户名, value) = false) Then
					Me.SendPropertyChanging
					Me._用户名 = value
					Me.SendPropertyChanged("用户名")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_密码", DbType:="Char(10)")>  _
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
		
		''' <summary>
		''' Bit column mapped to Nullable(Of Boolean), so it has three states: Nothing, True and
		''' False. A move between any two of them raises the events.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_使用权限", DbType:="Bit")>  _
		Public Property 使用权限() As Nullable(Of Boolean)
			Get
				Return Me._使用权限
			End Get
			Set
				If (Me._使用权限.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._使用权限 = value
					Me.SendPropertyChanged("使用权限")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Char(10), padded the same way as 用户名, so code comparing against a loaded value sees the
		''' trailing spaces.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年级", DbType:="Char(10)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班级", DbType:="Char(10)")>  _
		Public Property 班级() As String
			Get
				Return Me._班级
			End Get
			Set
				If (String.Equals(Me._班级, value) = false) Then
					Me.SendPropertyChanging
					Me._班级 = value
					Me.SendPropertyChanged("班级")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_科目", DbType:="Char(10)")>  _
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
	
	''' <summary>
	''' Same columns, types and attributes as FileDocument but bound to dbo.jwwj. To LINQ to SQL the
	''' two classes are unrelated tables, so an object of one cannot be saved through the other's
	''' Table.
	''' </summary>
	<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.jwwj")>  _
	Public Class ArchivedDocument
		Inherits Object
		Implements INotifyPropertyChanging, INotifyPropertyChanged
		
		''' <summary>
		''' Reused by every instance, for the same reason as in FileDocument.
		''' </summary>
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
		
		Private _id As Integer
		
		Private _文件标题 As String
		
		Private _文件部门 As String
		
		Private _文件作者 As String
		
		Private _发布日期 As Nullable(Of Date)
		
		Private _文件路径 As String
		
		Private _点击次数 As Nullable(Of Integer)
		
		Private _内容题要 As String
		
		Private _文件内容 As System.Data.Linq.Binary
		
		Private _文件长度 As Nullable(Of Integer)
		
		Private _文件格式 As String
		
		Private _文件名称 As String
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' The database generates this key; it reads 0 until an inserted object has been submitted.
		''' </summary>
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件部门", DbType:="VarChar(50)")>  _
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
		Public Property 发布日期() As Nullable(Of Date)
			Get
				Return Me._发布日期
			End Get
			Set
				' An empty Nullable and one holding a date never compare equal, so clearing the
				' date raises both events.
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
		Public Property 点击次数() As Nullable(Of Integer)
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
		
		''' <summary>
		''' Excluded from concurrency checks, as NText columns cannot take part in an equality
		''' comparison in SQL Server.
		''' </summary>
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
				' Both Nothing compares equal here, so setting Nothing on an object that never had
				' content raises nothing.
				If (Object.Equals(Me._文件内容, value) = false) Then
					Me.SendPropertyChanging
					Me._文件内容 = value
					Me.SendPropertyChanged("文件内容")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_文件长度", DbType:="Int")>  _
		Public Property 文件长度() As Nullable(Of Integer)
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
		
		''' <summary>
		''' Raises only when a handler is attached, passing the shared empty-name args.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			If (Not (Me.PropertyChangingEvent) Is Nothing) Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub
		
		''' <summary>
		''' Carries the changed property's name, so it allocates fresh args on every call.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
			If (Not (Me.PropertyChangedEvent) Is Nothing) Then
				RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	''' <summary>
	''' Binds to dbo.kim: an identity key, one Char(12) text column and four nullable Int columns,
	''' with the same change notification as the other entities.
	''' </summary>
	<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.kim")>  _
	Public Class SubjectScore
		Inherits Object
		Implements INotifyPropertyChanging, INotifyPropertyChanged
		
		''' <summary>
		''' Shared across all instances of this class only; the other entity classes each hold their
		''' own.
		''' </summary>
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
		
		Private _id As Integer
		
		Private _科目 As String
		
		''' <summary>
		''' The four Int columns are independent. No setter checks a range or any relation between
		''' them, and each accepts Nothing.
		''' </summary>
		Private _优分 As Nullable(Of Integer)
		
		Private _良分 As Nullable(Of Integer)
		
		Private _合分 As Nullable(Of Integer)
		
		Private _差分 As Nullable(Of Integer)
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Database-assigned identity, copied back after INSERT by AutoSync.
		''' </summary>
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
		
		''' <summary>
		''' Char(12) pads shorter values with trailing spaces, so a loaded value can differ from the
		''' one assigned even when the text looks the same.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_科目", DbType:="Char(12)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_优分", DbType:="Int")>  _
		Public Property 优分() As Nullable(Of Integer)
			Get
				Return Me._优分
			End Get
			Set
				' Example: _优分 holds 5 and value is 5, so nothing fires. When value is Nothing,
				' Equals returns False, and the field is cleared with both events raised.
				If (Me._优分.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._优分 = value
					Me.SendPropertyChanged("优分")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_良分", DbType:="Int")>  _
		Public Property 良分() As Nullable(Of Integer)
			Get
				Return Me._良分
			End Get
			Set
				If (Me._良分.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._良分 = value
					Me.SendPropertyChanged("良分")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_合分", DbType:="Int")>  _
		Public Property 合分() As Nullable(Of Integer)
			Get
				Return Me._合分
			End Get
			Set
				If (Me._合分.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._合分 = value
					Me.SendPropertyChanged("合分")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_差分", DbType:="Int")>  _
		Public Property 差分() As Nullable(Of Integer)
			Get
				Return Me._差分
			End Get
			Set
				If (Me._差分.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._差分 = value
					Me.SendPropertyChanged("差分")
				End If
			End Set
		End Property
		
		Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
		
		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Called by each setter before its field changes; does nothing while no handler is
		''' attached.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			If (Not (Me.PropertyChangingEvent) Is Nothing) Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub
		
		''' <summary>
		''' Called after the field is stored, so handlers already see the new value when they read
		''' the property.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
			If (Not (Me.PropertyChangedEvent) Is Nothing) Then
				RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
#End Region
