Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.csd_jw")> _
Public Class csd_jw
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _姓名 As String
	
	Private _学年度 As String
	
	Private _学期 As String
	
	Private _任教年级 As String
	
	Private _学生人数 As System.Nullable(Of Decimal)
	
	Private _任教科目 As String
	
	Private _节数 As String
	
	Private _教学成绩 As System.Nullable(Of Decimal)
	
	Private _班主任 As String
	
	Private _优秀率 As String
	
	Private _合格率 As String
	
	Private _差生率 As String
	
	Private _校平均分 As System.Nullable(Of Decimal)
	
	Private _校优秀率 As String
	
	Private _校合格率 As String
	
	Private _校差生率 As String
	
	Private _成绩对比 As System.Nullable(Of Decimal)
	
	Private _优秀对比 As String
	
	Private _差生对比 As String
	
	Private _合格对比 As String
	
	Private _论著 As String
	
	Private _论著级别 As String
	
	Private _论著奖别 As String
	
	Private _获奖名称 As String
	
	Private _年度考核 As String
	
	Private _论文级别 As String
	
	Private _竞赛级别 As String
	
	Private _思政 As String
	
	Private _遵纪 As String
	
	Private _师德 As String
	
	Private _级类 As String
	
	Private _上课 As String
	
	Private _兼职 As String
	
	Private _备课 As String
	
	Private _公课 As String
	
	Private _第二课 As String
	
	Private _班能 As String
	
	Private _教研 As String
	
	Private _出勤 As String
	
	Private _生评 As String
	
	Private _教评 As String
	
	Private _级评 As String
	
	Private _校评 As String
	
	Private _平均分 As String
	
	Private _合格 As String
	
	Private _优秀 As String
	
	Private _其他 As String
	
	Private _排名记号 As System.Nullable(Of Char)
	
	Private _总评等级 As String
	
	Private _思分值 As System.Nullable(Of Decimal)
	
	Private _遵分值 As System.Nullable(Of Decimal)
	
	Private _师分值 As System.Nullable(Of Decimal)
	
	Private _德得分 As System.Nullable(Of Decimal)
	
	Private _级分值 As System.Nullable(Of Decimal)
	
	Private _课分值 As System.Nullable(Of Decimal)
	
	Private _兼分值 As System.Nullable(Of Decimal)
	
	Private _备分值 As System.Nullable(Of Decimal)
	
	Private _公分值 As System.Nullable(Of Decimal)
	
	Private _二分值 As System.Nullable(Of Decimal)
	
	Private _班分值 As System.Nullable(Of Decimal)
	
	Private _研分值 As System.Nullable(Of Decimal)
	
	Private _能得分 As System.Nullable(Of Decimal)
	
	Private _勤分值 As System.Nullable(Of Decimal)
	
	Private _生分值 As System.Nullable(Of Decimal)
	
	Private _教分值 As System.Nullable(Of Decimal)
	
	Private _组分值 As System.Nullable(Of Decimal)
	
	Private _校分值 As System.Nullable(Of Decimal)
	
	Private _勤得分 As System.Nullable(Of Decimal)
	
	Private _平分值 As System.Nullable(Of Decimal)
	
	Private _合分值 As System.Nullable(Of Decimal)
	
	Private _优分值 As System.Nullable(Of Decimal)
	
	Private _论文加分 As System.Nullable(Of Decimal)
	
	Private _竞赛加分 As System.Nullable(Of Decimal)
	
	Private _其他加分 As System.Nullable(Of Decimal)
	
	Private _绩得分 As System.Nullable(Of Decimal)
	
	Private _总得分 As System.Nullable(Of Decimal)
	
	Private _排名 As System.Nullable(Of Decimal)
	
	Private _年度得分 As System.Nullable(Of Decimal)
	
	Private _年度排名 As System.Nullable(Of Decimal)
	
	Private _年度评等级 As String
	
	Private _总排名记号 As System.Nullable(Of Char)
	
	Private _标准差 As System.Nullable(Of Decimal)
	
	Private _均差分 As System.Nullable(Of Decimal)
	
	Private _基础平均 As System.Nullable(Of Decimal)
	
	Private _基础加权 As System.Nullable(Of Decimal)
	
	Private _提高分 As System.Nullable(Of Decimal)
	
	Private _基础优秀 As String
	
	Private _基础合格 As String
	
	Private _基础差生 As String
	
	Private _提高差 As String
	
	Private _提高优 As String
	
	Private _提高合 As String
	
	Private _提高 As String
	
	Private _提高分值 As System.Nullable(Of Decimal)
	
	Private _工作计划 As String
	
	Private _工作总结 As String
	
	Private _考试类型 As String
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_姓名", DbType:="Char(8)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_任教年级", DbType:="Char(46)")>  _
	Public Property 任教年级() As String
		Get
			Return Me._任教年级
		End Get
		Set
			If (String.Equals(Me._任教年级, value) = false) Then
				Me.SendPropertyChanging
				Me._任教年级 = value
				Me.SendPropertyChanged("任教年级")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学生人数", DbType:="Decimal(3,0)")>  _
	Public Property 学生人数() As System.Nullable(Of Decimal)
		Get
			Return Me._学生人数
		End Get
		Set
			If (Me._学生人数.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._学生人数 = value
				Me.SendPropertyChanged("学生人数")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_任教科目", DbType:="Char(4)")>  _
	Public Property 任教科目() As String
		Get
			Return Me._任教科目
		End Get
		Set
			If (String.Equals(Me._任教科目, value) = false) Then
				Me.SendPropertyChanging
				Me._任教科目 = value
				Me.SendPropertyChanged("任教科目")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_节数", DbType:="Char(6)")>  _
	Public Property 节数() As String
		Get
			Return Me._节数
		End Get
		Set
			If (String.Equals(Me._节数, value) = false) Then
				Me.SendPropertyChanging
				Me._节数 = value
				Me.SendPropertyChanged("节数")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_教学成绩", DbType:="Decimal(5,1)")>  _
	Public Property 教学成绩() As System.Nullable(Of Decimal)
		Get
			Return Me._教学成绩
		End Get
		Set
			If (Me._教学成绩.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._教学成绩 = value
				Me.SendPropertyChanged("教学成绩")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班主任", DbType:="Char(12)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_优秀率", DbType:="Char(5)")>  _
	Public Property 优秀率() As String
		Get
			Return Me._优秀率
		End Get
		Set
			If (String.Equals(Me._优秀率, value) = false) Then
				Me.SendPropertyChanging
				Me._优秀率 = value
				Me.SendPropertyChanged("优秀率")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_合格率", DbType:="Char(5)")>  _
	Public Property 合格率() As String
		Get
			Return Me._合格率
		End Get
		Set
			If (String.Equals(Me._合格率, value) = false) Then
				Me.SendPropertyChanging
				Me._合格率 = value
				Me.SendPropertyChanged("合格率")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_差生率", DbType:="Char(5)")>  _
	Public Property 差生率() As String
		Get
			Return Me._差生率
		End Get
		Set
			If (String.Equals(Me._差生率, value) = false) Then
				Me.SendPropertyChanging
				Me._差生率 = value
				Me.SendPropertyChanged("差生率")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_校平均分", DbType:="Decimal(5,1)")>  _
	Public Property 校平均分() As System.Nullable(Of Decimal)
		Get
			Return Me._校平均分
		End Get
		Set
			If (Me._校平均分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._校平均分 = value
				Me.SendPropertyChanged("校平均分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_校优秀率", DbType:="Char(5)")>  _
	Public Property 校优秀率() As String
		Get
			Return Me._校优秀率
		End Get
		Set
			If (String.Equals(Me._校优秀率, value) = false) Then
				Me.SendPropertyChanging
				Me._校优秀率 = value
				Me.SendPropertyChanged("校优秀率")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_校合格率", DbType:="Char(5)")>  _
	Public Property 校合格率() As String
		Get
			Return Me._校合格率
		End Get
		Set
			If (String.Equals(Me._校合格率, value) = false) Then
				Me.SendPropertyChanging
				Me._校合格率 = value
				Me.SendPropertyChanged("校合格率")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_校差生率", DbType:="Char(5)")>  _
	Public Property 校差生率() As String
		Get
			Return Me._校差生率
		End Get
		Set
			If (String.Equals(Me._校差生率, value) = false) Then
				Me.SendPropertyChanging
				Me._校差生率 = value
				Me.SendPropertyChanged("校差生率")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_成绩对比", DbType:="Decimal(5,1)")>  _
	Public Property 成绩对比() As System.Nullable(Of Decimal)
		Get
			Return Me._成绩对比
		End Get
		Set
			If (Me._成绩对比.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._成绩对比 = value
				Me.SendPropertyChanged("成绩对比")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_优秀对比", DbType:="Char(5)")>  _
	Public Property 优秀对比() As String
		Get
			Return Me._优秀对比
		End Get
		Set
			If (String.Equals(Me._优秀对比, value) = false) Then
				Me.SendPropertyChanging
				Me._优秀对比 = value
				Me.SendPropertyChanged("优秀对比")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_差生对比", DbType:="Char(5)")>  _
	Public Property 差生对比() As String
		Get
			Return Me._差生对比
		End Get
		Set
			If (String.Equals(Me._差生对比, value) = false) Then
				Me.SendPropertyChanging
				Me._差生对比 = value
				Me.SendPropertyChanged("差生对比")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_合格对比", DbType:="Char(5)")>  _
	Public Property 合格对比() As String
		Get
			Return Me._合格对比
		End Get
		Set
			If (String.Equals(Me._合格对比, value) = false) Then
				Me.SendPropertyChanging
				Me._合格对比 = value
				Me.SendPropertyChanged("合格对比")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_论著", DbType:="Char(120)")>  _
	Public Property 论著() As String
		Get
			Return Me._论著
		End Get
		Set
			If (String.Equals(Me._论著, value) = false) Then
				Me.SendPropertyChanging
				Me._论著 = value
				Me.SendPropertyChanged("论著")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_论著级别", DbType:="Char(6)")>  _
	Public Property 论著级别() As String
		Get
			Return Me._论著级别
		End Get
		Set
			If (String.Equals(Me._论著级别, value) = false) Then
				Me.SendPropertyChanging
				Me._论著级别 = value
				Me.SendPropertyChanged("论著级别")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_论著奖别", DbType:="Char(6)")>  _
	Public Property 论著奖别() As String
		Get
			Return Me._论著奖别
		End Get
		Set
			If (String.Equals(Me._论著奖别, value) = false) Then
				Me.SendPropertyChanging
				Me._论著奖别 = value
				Me.SendPropertyChanged("论著奖别")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_获奖名称", DbType:="Char(120)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年度考核", DbType:="Char(8)")>  _
	Public Property 年度考核() As String
		Get
			Return Me._年度考核
		End Get
		Set
			If (String.Equals(Me._年度考核, value) = false) Then
				Me.SendPropertyChanging
				Me._年度考核 = value
				Me.SendPropertyChanged("年度考核")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_论文级别", DbType:="Char(10)")>  _
	Public Property 论文级别() As String
		Get
			Return Me._论文级别
		End Get
		Set
			If (String.Equals(Me._论文级别, value) = false) Then
				Me.SendPropertyChanging
				Me._论文级别 = value
				Me.SendPropertyChanged("论文级别")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_竞赛级别", DbType:="Char(10)")>  _
	Public Property 竞赛级别() As String
		Get
			Return Me._竞赛级别
		End Get
		Set
			If (String.Equals(Me._竞赛级别, value) = false) Then
				Me.SendPropertyChanging
				Me._竞赛级别 = value
				Me.SendPropertyChanged("竞赛级别")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_思政", DbType:="Char(4)")>  _
	Public Property 思政() As String
		Get
			Return Me._思政
		End Get
		Set
			If (String.Equals(Me._思政, value) = false) Then
				Me.SendPropertyChanging
				Me._思政 = value
				Me.SendPropertyChanged("思政")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_遵纪", DbType:="Char(4)")>  _
	Public Property 遵纪() As String
		Get
			Return Me._遵纪
		End Get
		Set
			If (String.Equals(Me._遵纪, value) = false) Then
				Me.SendPropertyChanging
				Me._遵纪 = value
				Me.SendPropertyChanged("遵纪")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_师德", DbType:="Char(4)")>  _
	Public Property 师德() As String
		Get
			Return Me._师德
		End Get
		Set
			If (String.Equals(Me._师德, value) = false) Then
				Me.SendPropertyChanging
				Me._师德 = value
				Me.SendPropertyChanged("师德")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_级类", DbType:="Char(8)")>  _
	Public Property 级类() As String
		Get
			Return Me._级类
		End Get
		Set
			If (String.Equals(Me._级类, value) = false) Then
				Me.SendPropertyChanging
				Me._级类 = value
				Me.SendPropertyChanged("级类")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_上课", DbType:="Char(4)")>  _
	Public Property 上课() As String
		Get
			Return Me._上课
		End Get
		Set
			If (String.Equals(Me._上课, value) = false) Then
				Me.SendPropertyChanging
				Me._上课 = value
				Me.SendPropertyChanged("上课")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_兼职", DbType:="Char(4)")>  _
	Public Property 兼职() As String
		Get
			Return Me._兼职
		End Get
		Set
			If (String.Equals(Me._兼职, value) = false) Then
				Me.SendPropertyChanging
				Me._兼职 = value
				Me.SendPropertyChanged("兼职")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_备课", DbType:="Char(4)")>  _
	Public Property 备课() As String
		Get
			Return Me._备课
		End Get
		Set
			If (String.Equals(Me._备课, value) = false) Then
				Me.SendPropertyChanging
				Me._备课 = value
				Me.SendPropertyChanged("备课")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_公课", DbType:="Char(4)")>  _
	Public Property 公课() As String
		Get
			Return Me._公课
		End Get
		Set
			If (String.Equals(Me._公课, value) = false) Then
				Me.SendPropertyChanging
				Me._公课 = value
				Me.SendPropertyChanged("公课")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_第二课", DbType:="Char(4)")>  _
	Public Property 第二课() As String
		Get
			Return Me._第二课
		End Get
		Set
			If (String.Equals(Me._第二课, value) = false) Then
				Me.SendPropertyChanging
				Me._第二课 = value
				Me.SendPropertyChanged("第二课")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班能", DbType:="Char(4)")>  _
	Public Property 班能() As String
		Get
			Return Me._班能
		End Get
		Set
			If (String.Equals(Me._班能, value) = false) Then
				Me.SendPropertyChanging
				Me._班能 = value
				Me.SendPropertyChanged("班能")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_教研", DbType:="Char(4)")>  _
	Public Property 教研() As String
		Get
			Return Me._教研
		End Get
		Set
			If (String.Equals(Me._教研, value) = false) Then
				Me.SendPropertyChanging
				Me._教研 = value
				Me.SendPropertyChanged("教研")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_出勤", DbType:="Char(4)")>  _
	Public Property 出勤() As String
		Get
			Return Me._出勤
		End Get
		Set
			If (String.Equals(Me._出勤, value) = false) Then
				Me.SendPropertyChanging
				Me._出勤 = value
				Me.SendPropertyChanged("出勤")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_生评", DbType:="Char(4)")>  _
	Public Property 生评() As String
		Get
			Return Me._生评
		End Get
		Set
			If (String.Equals(Me._生评, value) = false) Then
				Me.SendPropertyChanging
				Me._生评 = value
				Me.SendPropertyChanged("生评")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_教评", DbType:="Char(4)")>  _
	Public Property 教评() As String
		Get
			Return Me._教评
		End Get
		Set
			If (String.Equals(Me._教评, value) = false) Then
				Me.SendPropertyChanging
				Me._教评 = value
				Me.SendPropertyChanged("教评")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_级评", DbType:="Char(4)")>  _
	Public Property 级评() As String
		Get
			Return Me._级评
		End Get
		Set
			If (String.Equals(Me._级评, value) = false) Then
				Me.SendPropertyChanging
				Me._级评 = value
				Me.SendPropertyChanged("级评")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_校评", DbType:="Char(4)")>  _
	Public Property 校评() As String
		Get
			Return Me._校评
		End Get
		Set
			If (String.Equals(Me._校评, value) = false) Then
				Me.SendPropertyChanging
				Me._校评 = value
				Me.SendPropertyChanged("校评")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_平均分", DbType:="Char(4)")>  _
	Public Property 平均分() As String
		Get
			Return Me._平均分
		End Get
		Set
			If (String.Equals(Me._平均分, value) = false) Then
				Me.SendPropertyChanging
				Me._平均分 = value
				Me.SendPropertyChanged("平均分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_合格", DbType:="Char(4)")>  _
	Public Property 合格() As String
		Get
			Return Me._合格
		End Get
		Set
			If (String.Equals(Me._合格, value) = false) Then
				Me.SendPropertyChanging
				Me._合格 = value
				Me.SendPropertyChanged("合格")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_优秀", DbType:="Char(4)")>  _
	Public Property 优秀() As String
		Get
			Return Me._优秀
		End Get
		Set
			If (String.Equals(Me._优秀, value) = false) Then
				Me.SendPropertyChanging
				Me._优秀 = value
				Me.SendPropertyChanged("优秀")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_其他", DbType:="Char(10)")>  _
	Public Property 其他() As String
		Get
			Return Me._其他
		End Get
		Set
			If (String.Equals(Me._其他, value) = false) Then
				Me.SendPropertyChanging
				Me._其他 = value
				Me.SendPropertyChanged("其他")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_排名记号", DbType:="Char(1)")>  _
	Public Property 排名记号() As System.Nullable(Of Char)
		Get
			Return Me._排名记号
		End Get
		Set
			If (Me._排名记号.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._排名记号 = value
				Me.SendPropertyChanged("排名记号")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_总评等级", DbType:="Char(4)")>  _
	Public Property 总评等级() As String
		Get
			Return Me._总评等级
		End Get
		Set
			If (String.Equals(Me._总评等级, value) = false) Then
				Me.SendPropertyChanging
				Me._总评等级 = value
				Me.SendPropertyChanged("总评等级")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_思分值", DbType:="Decimal(6,2)")>  _
	Public Property 思分值() As System.Nullable(Of Decimal)
		Get
			Return Me._思分值
		End Get
		Set
			If (Me._思分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._思分值 = value
				Me.SendPropertyChanged("思分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_遵分值", DbType:="Decimal(6,2)")>  _
	Public Property 遵分值() As System.Nullable(Of Decimal)
		Get
			Return Me._遵分值
		End Get
		Set
			If (Me._遵分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._遵分值 = value
				Me.SendPropertyChanged("遵分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_师分值", DbType:="Decimal(6,2)")>  _
	Public Property 师分值() As System.Nullable(Of Decimal)
		Get
			Return Me._师分值
		End Get
		Set
			If (Me._师分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._师分值 = value
				Me.SendPropertyChanged("师分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_德得分", DbType:="Decimal(6,2)")>  _
	Public Property 德得分() As System.Nullable(Of Decimal)
		Get
			Return Me._德得分
		End Get
		Set
			If (Me._德得分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._德得分 = value
				Me.SendPropertyChanged("德得分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_级分值", DbType:="Decimal(6,2)")>  _
	Public Property 级分值() As System.Nullable(Of Decimal)
		Get
			Return Me._级分值
		End Get
		Set
			If (Me._级分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._级分值 = value
				Me.SendPropertyChanged("级分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_课分值", DbType:="Decimal(6,2)")>  _
	Public Property 课分值() As System.Nullable(Of Decimal)
		Get
			Return Me._课分值
		End Get
		Set
			If (Me._课分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._课分值 = value
				Me.SendPropertyChanged("课分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_兼分值", DbType:="Decimal(6,2)")>  _
	Public Property 兼分值() As System.Nullable(Of Decimal)
		Get
			Return Me._兼分值
		End Get
		Set
			If (Me._兼分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._兼分值 = value
				Me.SendPropertyChanged("兼分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_备分值", DbType:="Decimal(6,2)")>  _
	Public Property 备分值() As System.Nullable(Of Decimal)
		Get
			Return Me._备分值
		End Get
		Set
			If (Me._备分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._备分值 = value
				Me.SendPropertyChanged("备分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_公分值", DbType:="Decimal(6,2)")>  _
	Public Property 公分值() As System.Nullable(Of Decimal)
		Get
			Return Me._公分值
		End Get
		Set
			If (Me._公分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._公分值 = value
				Me.SendPropertyChanged("公分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_二分值", DbType:="Decimal(6,2)")>  _
	Public Property 二分值() As System.Nullable(Of Decimal)
		Get
			Return Me._二分值
		End Get
		Set
			If (Me._二分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._二分值 = value
				Me.SendPropertyChanged("二分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_班分值", DbType:="Decimal(6,2)")>  _
	Public Property 班分值() As System.Nullable(Of Decimal)
		Get
			Return Me._班分值
		End Get
		Set
			If (Me._班分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._班分值 = value
				Me.SendPropertyChanged("班分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_研分值", DbType:="Decimal(6,2)")>  _
	Public Property 研分值() As System.Nullable(Of Decimal)
		Get
			Return Me._研分值
		End Get
		Set
			If (Me._研分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._研分值 = value
				Me.SendPropertyChanged("研分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_能得分", DbType:="Decimal(6,2)")>  _
	Public Property 能得分() As System.Nullable(Of Decimal)
		Get
			Return Me._能得分
		End Get
		Set
			If (Me._能得分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._能得分 = value
				Me.SendPropertyChanged("能得分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_勤分值", DbType:="Decimal(6,2)")>  _
	Public Property 勤分值() As System.Nullable(Of Decimal)
		Get
			Return Me._勤分值
		End Get
		Set
			If (Me._勤分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._勤分值 = value
				Me.SendPropertyChanged("勤分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_生分值", DbType:="Decimal(6,2)")>  _
	Public Property 生分值() As System.Nullable(Of Decimal)
		Get
			Return Me._生分值
		End Get
		Set
			If (Me._生分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._生分值 = value
				Me.SendPropertyChanged("生分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_教分值", DbType:="Decimal(6,2)")>  _
	Public Property 教分值() As System.Nullable(Of Decimal)
		Get
			Return Me._教分值
		End Get
		Set
			If (Me._教分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._教分值 = value
				Me.SendPropertyChanged("教分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_组分值", DbType:="Decimal(6,2)")>  _
	Public Property 组分值() As System.Nullable(Of Decimal)
		Get
			Return Me._组分值
		End Get
		Set
			If (Me._组分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._组分值 = value
				Me.SendPropertyChanged("组分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_校分值", DbType:="Decimal(6,2)")>  _
	Public Property 校分值() As System.Nullable(Of Decimal)
		Get
			Return Me._校分值
		End Get
		Set
			If (Me._校分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._校分值 = value
				Me.SendPropertyChanged("校分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_勤得分", DbType:="Decimal(6,2)")>  _
	Public Property 勤得分() As System.Nullable(Of Decimal)
		Get
			Return Me._勤得分
		End Get
		Set
			If (Me._勤得分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._勤得分 = value
				Me.SendPropertyChanged("勤得分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_平分值", DbType:="Decimal(6,2)")>  _
	Public Property 平分值() As System.Nullable(Of Decimal)
		Get
			Return Me._平分值
		End Get
		Set
			If (Me._平分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._平分值 = value
				Me.SendPropertyChanged("平分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_合分值", DbType:="Decimal(6,2)")>  _
	Public Property 合分值() As System.Nullable(Of Decimal)
		Get
			Return Me._合分值
		End Get
		Set
			If (Me._合分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._合分值 = value
				Me.SendPropertyChanged("合分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_优分值", DbType:="Decimal(6,2)")>  _
	Public Property 优分值() As System.Nullable(Of Decimal)
		Get
			Return Me._优分值
		End Get
		Set
			If (Me._优分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._优分值 = value
				Me.SendPropertyChanged("优分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_论文加分", DbType:="Decimal(6,2)")>  _
	Public Property 论文加分() As System.Nullable(Of Decimal)
		Get
			Return Me._论文加分
		End Get
		Set
			If (Me._论文加分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._论文加分 = value
				Me.SendPropertyChanged("论文加分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_竞赛加分", DbType:="Decimal(6,2)")>  _
	Public Property 竞赛加分() As System.Nullable(Of Decimal)
		Get
			Return Me._竞赛加分
		End Get
		Set
			If (Me._竞赛加分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._竞赛加分 = value
				Me.SendPropertyChanged("竞赛加分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_其他加分", DbType:="Decimal(6,2)")>  _
	Public Property 其他加分() As System.Nullable(Of Decimal)
		Get
			Return Me._其他加分
		End Get
		Set
			If (Me._其他加分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._其他加分 = value
				Me.SendPropertyChanged("其他加分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_绩得分", DbType:="Decimal(6,2)")>  _
	Public Property 绩得分() As System.Nullable(Of Decimal)
		Get
			Return Me._绩得分
		End Get
		Set
			If (Me._绩得分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._绩得分 = value
				Me.SendPropertyChanged("绩得分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_总得分", DbType:="Decimal(7,2)")>  _
	Public Property 总得分() As System.Nullable(Of Decimal)
		Get
			Return Me._总得分
		End Get
		Set
			If (Me._总得分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._总得分 = value
				Me.SendPropertyChanged("总得分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_排名", DbType:="Decimal(4,0)")>  _
	Public Property 排名() As System.Nullable(Of Decimal)
		Get
			Return Me._排名
		End Get
		Set
			If (Me._排名.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._排名 = value
				Me.SendPropertyChanged("排名")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年度得分", DbType:="Decimal(7,2)")>  _
	Public Property 年度得分() As System.Nullable(Of Decimal)
		Get
			Return Me._年度得分
		End Get
		Set
			If (Me._年度得分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._年度得分 = value
				Me.SendPropertyChanged("年度得分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年度排名", DbType:="Decimal(4,0)")>  _
	Public Property 年度排名() As System.Nullable(Of Decimal)
		Get
			Return Me._年度排名
		End Get
		Set
			If (Me._年度排名.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._年度排名 = value
				Me.SendPropertyChanged("年度排名")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年度评等级", DbType:="Char(4)")>  _
	Public Property 年度评等级() As String
		Get
			Return Me._年度评等级
		End Get
		Set
			If (String.Equals(Me._年度评等级, value) = false) Then
				Me.SendPropertyChanging
				Me._年度评等级 = value
				Me.SendPropertyChanged("年度评等级")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_总排名记号", DbType:="Char(1)")>  _
	Public Property 总排名记号() As System.Nullable(Of Char)
		Get
			Return Me._总排名记号
		End Get
		Set
			If (Me._总排名记号.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._总排名记号 = value
				Me.SendPropertyChanged("总排名记号")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_标准差", DbType:="Decimal(5,2)")>  _
	Public Property 标准差() As System.Nullable(Of Decimal)
		Get
			Return Me._标准差
		End Get
		Set
			If (Me._标准差.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._标准差 = value
				Me.SendPropertyChanged("标准差")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_均差分", DbType:="Decimal(5,2)")>  _
	Public Property 均差分() As System.Nullable(Of Decimal)
		Get
			Return Me._均差分
		End Get
		Set
			If (Me._均差分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._均差分 = value
				Me.SendPropertyChanged("均差分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_基础平均", DbType:="Decimal(5,2)")>  _
	Public Property 基础平均() As System.Nullable(Of Decimal)
		Get
			Return Me._基础平均
		End Get
		Set
			If (Me._基础平均.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._基础平均 = value
				Me.SendPropertyChanged("基础平均")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_基础加权", DbType:="Decimal(5,1)")>  _
	Public Property 基础加权() As System.Nullable(Of Decimal)
		Get
			Return Me._基础加权
		End Get
		Set
			If (Me._基础加权.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._基础加权 = value
				Me.SendPropertyChanged("基础加权")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_提高分", DbType:="Decimal(5,1)")>  _
	Public Property 提高分() As System.Nullable(Of Decimal)
		Get
			Return Me._提高分
		End Get
		Set
			If (Me._提高分.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._提高分 = value
				Me.SendPropertyChanged("提高分")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_基础优秀", DbType:="Char(5)")>  _
	Public Property 基础优秀() As String
		Get
			Return Me._基础优秀
		End Get
		Set
			If (String.Equals(Me._基础优秀, value) = false) Then
				Me.SendPropertyChanging
				Me._基础优秀 = value
				Me.SendPropertyChanged("基础优秀")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_基础合格", DbType:="Char(5)")>  _
	Public Property 基础合格() As String
		Get
			Return Me._基础合格
		End Get
		Set
			If (String.Equals(Me._基础合格, value) = false) Then
				Me.SendPropertyChanging
				Me._基础合格 = value
				Me.SendPropertyChanged("基础合格")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_基础差生", DbType:="Char(5)")>  _
	Public Property 基础差生() As String
		Get
			Return Me._基础差生
		End Get
		Set
			If (String.Equals(Me._基础差生, value) = false) Then
				Me.SendPropertyChanging
				Me._基础差生 = value
				Me.SendPropertyChanged("基础差生")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_提高差", DbType:="Char(5)")>  _
	Public Property 提高差() As String
		Get
			Return Me._提高差
		End Get
		Set
			If (String.Equals(Me._提高差, value) = false) Then
				Me.SendPropertyChanging
				Me._提高差 = value
				Me.SendPropertyChanged("提高差")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_提高优", DbType:="Char(5)")>  _
	Public Property 提高优() As String
		Get
			Return Me._提高优
		End Get
		Set
			If (String.Equals(Me._提高优, value) = false) Then
				Me.SendPropertyChanging
				Me._提高优 = value
				Me.SendPropertyChanged("提高优")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_提高合", DbType:="Char(5)")>  _
	Public Property 提高合() As String
		Get
			Return Me._提高合
		End Get
		Set
			If (String.Equals(Me._提高合, value) = false) Then
				Me.SendPropertyChanging
				Me._提高合 = value
				Me.SendPropertyChanged("提高合")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_提高", DbType:="Char(4)")>  _
	Public Property 提高() As String
		Get
			Return Me._提高
		End Get
		Set
			If (String.Equals(Me._提高, value) = false) Then
				Me.SendPropertyChanging
				Me._提高 = value
				Me.SendPropertyChanged("提高")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_提高分值", DbType:="Decimal(6,2)")>  _
	Public Property 提高分值() As System.Nullable(Of Decimal)
		Get
			Return Me._提高分值
		End Get
		Set
			If (Me._提高分值.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._提高分值 = value
				Me.SendPropertyChanged("提高分值")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_工作计划", DbType:="Text", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property 工作计划() As String
		Get
			Return Me._工作计划
		End Get
		Set
			If (String.Equals(Me._工作计划, value) = false) Then
				Me.SendPropertyChanging
				Me._工作计划 = value
				Me.SendPropertyChanged("工作计划")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_工作总结", DbType:="Text", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property 工作总结() As String
		Get
			Return Me._工作总结
		End Get
		Set
			If (String.Equals(Me._工作总结, value) = false) Then
				Me.SendPropertyChanging
				Me._工作总结 = value
				Me.SendPropertyChanged("工作总结")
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
				Me.SendPropertyChanging
				Me._考试类型 = value
				Me.SendPropertyChanged("考试类型")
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
