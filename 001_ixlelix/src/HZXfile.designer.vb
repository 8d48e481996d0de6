<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.XGSW")>  _
Public Class XGSW
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _科目 As String
    
    Private _年级 As String
    
    Private _论文标题 As String
    
    Private _论文作者 As String
    
    Private _获奖级别 As String
    
    Private _获奖等级 As String
    
    Private _论文内容 As String
    
    Private _备注 As String
    
    Private _发表时间 As String
    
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_科目", DbType:="VarChar(12)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年级", DbType:="VarChar(12)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_论文标题", DbType:="VarChar(50)")>  _
    Public Property 论文标题() As String
        Get
            Return Me._论文标题
        End Get
        Set
            If (String.Equals(Me._论文标题, value) = false) Then
                Me.SendPropertyChanging
                Me._论文标题 = value
                Me.SendPropertyChanged("论文标题")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_论文作者", DbType:="VarChar(50)")>  _
    Public Property 论文作者() As String
        Get
            Return Me._论文作者
        End Get
        Set
            If (String.Equals(Me._论文作者, value) = false) Then
                Me.SendPropertyChanging
                Me._论文作者 = value
                Me.SendPropertyChanged("论文作者")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_获奖级别", DbType:="VarChar(50)")>  _
    Public Property 获奖级别() As String
        Get
            Return Me._获奖级别
        End Get
        Set
            If (String.Equals(Me._获奖级别, value) = false) Then
                Me.SendPropertyChanging
                Me._获奖级别 = value
                Me.SendPropertyChanged("获奖级别")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_获奖等级", DbType:="VarChar(50)")>  _
    Public Property 获奖等级() As String
        Get
            Return Me._获奖等级
        End Get
        Set
            If (String.Equals(Me._获奖等级, value) = false) Then
                Me.SendPropertyChanging
                Me._获奖等级 = value
                Me.SendPropertyChanged("获奖等级")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_论文内容", DbType:="Text", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property 论文内容() As String
        Get
            Return Me._论文内容
        End Get
        Set
            If (String.Equals(Me._论文内容, value) = false) Then
                Me.SendPropertyChanging
                Me._论文内容 = value
                Me.SendPropertyChanged("论文内容")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_备注", DbType:="Text", UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_发表时间", DbType:="VarChar(10)")>  _
    Public Property 发表时间() As String
        Get
            Return Me._发表时间
        End Get
        Set
            If (String.Equals(Me._发表时间, value) = false) Then
                Me.SendPropertyChanging
                Me._发表时间 = value
                Me.SendPropertyChanged("发表时间")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.大题描述")>  _
Public Class 大题描述
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _id As Integer
    
    Private _试卷id As System.Nullable(Of Integer)
    
    Private _题目说明 As String
    
    Private _题目类型 As String
    
    Private _题目数量 As System.Nullable(Of Integer)
    
    Private _大题分数 As System.Nullable(Of Double)
    
    Private _可选题数 As System.Nullable(Of Integer)
    
    Private _年级 As String
    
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_试卷id", DbType:="Int")>  _
    Public Property 试卷id() As System.Nullable(Of Integer)
        Get
            Return Me._试卷id
        End Get
        Set
            If ((Me._试卷id.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._试卷id = value
                Me.SendPropertyChanged("试卷id")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_题目说明", DbType:="Char(50)")>  _
    Public Property 题目说明() As String
        Get
            Return Me._题目说明
        End Get
        Set
            If (String.Equals(Me._题目说明, value) = false) Then
                Me.SendPropertyChanging
                Me._题目说明 = value
                Me.SendPropertyChanged("题目说明")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_题目类型", DbType:="Char(50)")>  _
    Public Property 题目类型() As String
        Get
            Return Me._题目类型
        End Get
        Set
            If (String.Equals(Me._题目类型, value) = false) Then
                Me.SendPropertyChanging
                Me._题目类型 = value
                Me.SendPropertyChanged("题目类型")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_题目数量", DbType:="Int")>  _
    Public Property 题目数量() As System.Nullable(Of Integer)
        Get
            Return Me._题目数量
        End Get
        Set
            If ((Me._题目数量.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._题目数量 = value
                Me.SendPropertyChanged("题目数量")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_大题分数", DbType:="Float")>  _
    Public Property 大题分数() As System.Nullable(Of Double)
        Get
            Return Me._大题分数
        End Get
        Set
            If ((Me._大题分数.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._大题分数 = value
                Me.SendPropertyChanged("大题分数")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_可选题数", DbType:="Int")>  _
    Public Property 可选题数() As System.Nullable(Of Integer)
        Get
            Return Me._可选题数
        End Get
        Set
            If ((Me._可选题数.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._可选题数 = value
                Me.SendPropertyChanged("可选题数")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年级", DbType:="Char(12)")>  _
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
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.考试类型")>  _
Public Class 考试类型
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _id As Integer
    
    Private _考试级别 As String
    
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_考试级别", DbType:="Char(12)")>  _
    Public Property 考试级别() As String
        Get
            Return Me._考试级别
        End Get
        Set
            If (String.Equals(Me._考试级别, value) = false) Then
                Me.SendPropertyChanging
                Me._考试级别 = value
                Me.SendPropertyChanged("考试级别")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.试题库")>  _
Public Class 试题库
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _id As Integer
    
    Private _试卷名称 As String
    
    Private _考试级别 As String
    
    Private _试卷id As System.Nullable(Of Integer)
    
    Private _试题id As System.Nullable(Of Integer)
    
    Private _题库ID As System.Nullable(Of Integer)
    
    Private _科目 As String
    
    Private _年级 As String
    
    Private _章节 As String
    
    Private _单元 As String
    
    Private _题目类型 As String
    
    Private _题目难度 As String
    
    Private _题目信度 As System.Nullable(Of Double)
    
    Private _题目效度 As System.Nullable(Of Double)
    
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_试卷名称", DbType:="Char(50)")>  _
    Public Property 试卷名称() As String
        Get
            Return Me._试卷名称
        End Get
        Set
            If (String.Equals(Me._试卷名称, value) = false) Then
                Me.SendPropertyChanging
                Me._试卷名称 = value
                Me.SendPropertyChanged("试卷名称")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_考试级别", DbType:="Char(12)")>  _
    Public Property 考试级别() As String
        Get
            Return Me._考试级别
        End Get
        Set
            If (String.Equals(Me._考试级别, value) = false) Then
                Me.SendPropertyChanging
                Me._考试级别 = value
                Me.SendPropertyChanged("考试级别")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_试卷id", DbType:="Int")>  _
    Public Property 试卷id() As System.Nullable(Of Integer)
        Get
            Return Me._试卷id
        End Get
        Set
            If ((Me._试卷id.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._试卷id = value
                Me.SendPropertyChanged("试卷id")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_试题id", DbType:="Int")>  _
    Public Property 试题id() As System.Nullable(Of Integer)
        Get
            Return Me._试题id
        End Get
        Set
            If ((Me._试题id.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._试题id = value
                Me.SendPropertyChanged("试题id")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_题库ID", DbType:="Int")>  _
    Public Property 题库ID() As System.Nullable(Of Integer)
        Get
            Return Me._题库ID
        End Get
        Set
            If ((Me._题库ID.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._题库ID = value
                Me.SendPropertyChanged("题库ID")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_科目", DbType:="Char(12)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年级", DbType:="Char(12)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_章节", DbType:="Char(50)")>  _
    Public Property 章节() As String
        Get
            Return Me._章节
        End Get
        Set
            If (String.Equals(Me._章节, value) = false) Then
                Me.SendPropertyChanging
                Me._章节 = value
                Me.SendPropertyChanged("章节")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_单元", DbType:="Char(50)")>  _
    Public Property 单元() As String
        Get
            Return Me._单元
        End Get
        Set
            If (String.Equals(Me._单元, value) = false) Then
                Me.SendPropertyChanging
                Me._单元 = value
                Me.SendPropertyChanged("单元")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_题目类型", DbType:="Char(50)")>  _
    Public Property 题目类型() As String
        Get
            Return Me._题目类型
        End Get
        Set
            If (String.Equals(Me._题目类型, value) = false) Then
                Me.SendPropertyChanging
                Me._题目类型 = value
                Me.SendPropertyChanged("题目类型")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_题目难度", DbType:="Char(50)")>  _
    Public Property 题目难度() As String
        Get
            Return Me._题目难度
        End Get
        Set
            If (String.Equals(Me._题目难度, value) = false) Then
                Me.SendPropertyChanging
                Me._题目难度 = value
                Me.SendPropertyChanged("题目难度")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_题目信度", DbType:="Float")>  _
    Public Property 题目信度() As System.Nullable(Of Double)
        Get
            Return Me._题目信度
        End Get
        Set
            If ((Me._题目信度.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._题目信度 = value
                Me.SendPropertyChanged("题目信度")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_题目效度", DbType:="Float")>  _
    Public Property 题目效度() As System.Nullable(Of Double)
        Get
            Return Me._题目效度
        End Get
        Set
            If ((Me._题目效度.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._题目效度 = value
                Me.SendPropertyChanged("题目效度")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
