Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' Entity for dbo.csd. No mapped column gives a Name, so each column name is the property name
''' itself. Renaming a property here renames the column it binds to, and reads and writes of that
''' column then fail. With both notification interfaces, a DataContext can track edits from the
''' events instead of keeping a copy of every loaded row. This only works while every setter keeps
''' the changing-then-changed pattern used below.
''' </summary>
<Table(Name:="dbo.csd")> _
Public Class csd
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every instance and every property,
    ''' so a set allocates nothing for this event. The DataContext only needs to know that some
    ''' member of this entity is about to change, not which one. A listener that needs the name must
    ''' use PropertyChanged. PropertyName on these args is read-only, so a handler cannot alter the
    ''' shared object.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing field for id, found through the string Storage:="_id" in the mapping on the id
    ''' property. That string is matched to the field by name, so renaming the field without
    ''' changing the string leaves the mapping naming a member that does not exist. As an Integer it
    ''' starts at 0, which is also the key every new, not yet inserted entity reports.
    ''' </summary>
    Private _id As Integer

    ''' <summary>
    ''' Each text field starts as Nothing, and an insert writes NULL for any column whose setter
    ''' never ran. Code inside this class that writes a field like this one directly, instead of
    ''' through its property, skips SendPropertyChanging and SendPropertyChanged. A DataContext
    ''' tracking the entity through those events would then not learn of the edit and would not
    ''' write it.
    ''' </summary>
    Private _科组 As String

    Private _编号 As String

    Private _姓名 As String

    Private _出生年月 As String

    Private _民族 As String

    ''' <summary>
    ''' Nullable Decimal, where Nothing stands for a NULL column value and is distinct from 0.
    ''' Reading .Value while it is Nothing throws InvalidOperationException, so code that does
    ''' arithmetic on 年龄 has to test HasValue first or use GetValueOrDefault.
    ''' </summary>
    Private _年龄 As System.Nullable(Of Decimal)

    Private _性别 As String

    Private _身高 As System.Nullable(Of Decimal)

    Private _身份证 As String

    Private _血型 As String

    Private _学历 As String

    Private _职称 As String

    Private _评定时间 As String

    Private _职务 As String

    Private _聘任职务 As String

    Private _聘用时间 As String

    Private _工资级别 As String

    ''' <summary>
    ''' Same Nullable Decimal shape as _年龄 and _身高. The one decimal place of the column is not
    ''' enforced on this field, so in memory it can hold 1234.56 even though Decimal(8,1) keeps only
    ''' one digit after the point.
    ''' </summary>
    Private _基础工资 As System.Nullable(Of Decimal)

    Private _毕业院校 As String

    Private _所学专业 As String

    Private _毕业时间 As String

    Private _籍贯 As String

    Private _参加工作 As String

    Private _参加教育 As String

    Private _政治面貌 As String

    Private _入党团时 As String

    Private _调入时间 As String

    Private _教师资格 As String

    Private _资格时间 As String

    Private _变动情况 As String

    Private _调离时间 As String

    Private _获奖情况 As String

    Private _备注 As String

    ''' <summary>
    ''' Holds the photo as a System.Data.Linq.Binary. It starts as Nothing, which the
    ''' CanBeNull:=True mapping allows to be written as a NULL Image value.
    ''' </summary>
    Private _相片 As System.Data.Linq.Binary

    ''' <summary>
    ''' First of the numbered education slots. Each slot is its own field with its own property and
    ''' ColumnAttribute, and nothing builds them from a count. Adding a slot therefore means adding
    ''' all three by hand, with a Storage string that matches the new field's name.
    ''' </summary>
    Private _学历时间1 As String

    Private _学历1 As String

    Private _毕业院校1 As String

    Private _学历时间2 As String

    Private _学历2 As String

    Private _毕业院校2 As String

    Private _学历时间3 As String

    Private _学历时间4 As String

    Private _学历时间5 As String

    Private _学历3 As String

    Private _学历4 As String

    Private _学历5 As String

    Private _毕业院校3 As String

    Private _毕业院校4 As String

    Private _毕业院校5 As String

    ''' <summary>
    ''' The numbered title slots are separate fields, not a collection, so there is nothing to
    ''' index. Code that walks slots 1 to 5 has to name each property in turn.
    ''' </summary>
    Private _职称1 As String

    Private _职称2 As String

    Private _职称3 As String

    Private _职称4 As String

    Private _职称5 As String

    Private _职称时间1 As String

    Private _职称时间2 As String

    Private _职称时间3 As String

    Private _职称时间4 As String

    Private _职称时间5 As String

    ''' <summary>
    ''' This group holds four slots of five kinds each (start time, end time, post, join time,
    ''' political status), 20 fields in all, and every one is an independent column.
    ''' </summary>
    Private _行起时间1 As String

    Private _行起时间2 As String

    Private _行起时间3 As String

    Private _行起时间4 As String

    Private _行终时间1 As String

    Private _行终时间2 As String

    Private _行终时间3 As String

    Private _行终时间4 As String

    Private _行政职务1 As String

    Private _行政职务2 As String

    Private _行政职务3 As String

    Private _行政职务4 As String

    Private _政加入时1 As String

    Private _政加入时2 As String

    Private _政加入时3 As String

    Private _政加入时4 As String

    Private _政治面目1 As String

    Private _政治面目2 As String

    Private _政治面目3 As String

    Private _政治面目4 As String

    ''' <summary>
    ''' This group holds eight slots of five kinds each (start, end, work, post, witness), 40 fields
    ''' in all. Each is an independent column with no code here linking one slot to the next.
    ''' </summary>
    Private _简历起时1 As String

    Private _简历起时2 As String

    Private _简历起时3 As String

    Private _简历起时4 As String

    Private _简历起时5 As String

    Private _简历起时6 As String

    Private _简历起时7 As String

    Private _简历起时8 As String

    Private _简历终时1 As String

    Private _简历终时2 As String

    Private _简历终时3 As String

    Private _简历终时4 As String

    Private _简历终时5 As String

    Private _简历终时6 As String

    Private _简历终时7 As String

    Private _简历终时8 As String

    Private _简历工作1 As String

    Private _简历工作2 As String

    Private _简历工作3 As String

    Private _简历工作4 As String

    Private _简历工作5 As String

    Private _简历工作6 As String

    Private _简历工作7 As String

    Private _简历工作8 As String

    Private _简历职务1 As String

    Private _简历职务2 As String

    Private _简历职务3 As String

    Private _简历职务4 As String

    Private _简历职务5 As String

    Private _简历职务6 As String

    Private _简历职务7 As String

    Private _简历职务8 As String

    Private _简证明人1 As String

    Private _简证明人2 As String

    Private _简证明人3 As String

    Private _简证明人4 As String

    Private _简证明人5 As String

    Private _简证明人6 As String

    Private _简证明人7 As String

    Private _简证明人8 As String

    ''' <summary>
    ''' Stored on its own and never computed from _相片. Nothing here says nothing about whether _相片
    ''' holds bytes, and a number here need not equal the byte count of the photo.
    ''' </summary>
    Private _相片长度 As System.Nullable(Of Integer)

    ''' <summary>
    ''' Kept beside _相片 and _相片名称 but set only through its own property. Changing the photo leaves
    ''' this text as it was.
    ''' </summary>
    Private _相片格式 As String

    Private _相片名称 As String

    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to build an entity for each row it reads.
    ''' It then fills the fields named in Storage directly, without running the setters, so loading
    ''' a row raises no change events.
    ''' </summary>
    Public Sub New()
        ' This is the only constructor, and it sets no field. New csd() therefore yields id 0 and
        ' Nothing for every text, Binary and nullable number, and those defaults are what an
        ' insert writes for any column the caller leaves unset.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The database assigns id as an IDENTITY. IsDbGenerated keeps it out of the INSERT.
    ''' AutoSync.OnInsert reads the generated value back after SubmitChanges and writes it to _id
    ''' through Storage, so no change events fire for it. On a new entity, id stays 0 until then
    ''' unless a caller sets it. LINQ to SQL rejects, at submit, a change to the key of a row a
    ''' DataContext already tracks.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property id() As Integer
        Get
            ' Before SubmitChanges inserts a new entity, this returns 0 for every new instance, so
            ' id cannot tell unsaved entities apart. After the insert it returns the key that
            ' AutoSync copied into _id.
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            ' id is a non-nullable Integer, so a plain <> compare covers every case here.
            If (Me._id <> value) Then
                ' Every setter below follows this order: compare, raise changing, assign, raise
                ' changed. Because of the compare, assigning the value already held raises nothing
                ' and leaves the entity unmodified, so no UPDATE is sent for it.
                Me.SendPropertyChanging()
                ' A value assigned here to an entity not yet inserted is not part of the INSERT,
                ' because IsDbGenerated leaves the column out. AutoSync then replaces it with the
                ' key the database generated.
                Me._id = value
                ' The string must equal the property name exactly. A listener that filters
                ' PropertyChanged on the name would otherwise never match this property.
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(n) columns are fixed-length and hold n bytes, not n characters, so fewer characters fit
    ''' when the text uses a multi-byte code page. Values come back padded with trailing spaces up
    ''' to n: "ab" stored in Char(10) reads as "ab" followed by 8 spaces. Nothing here checks length
    ''' before the value is sent; the database decides what happens to a longer one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_科组", DbType:="Char(10)")> _
    Public Property 科组() As String
        Get
            ' Returns the field as stored, so a value loaded from the column keeps its trailing
            ' spaces. A caller comparing 科组 with a literal has to trim first, or "ab" never equals
            ' the loaded "ab" plus 8 spaces.
            Return Me._科组
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal and case-sensitive. Nothing equals Nothing, but Nothing and
            ' "" differ, so replacing Nothing with "" counts as a change. A padded value read from
            ' the database is also not equal to the same text without the padding. Assigning the
            ' unpadded text therefore raises both events and marks the entity modified, even
            ' though the stored content is the same.
            If (String.Equals(Me._科组, value) = False) Then
                Me.SendPropertyChanging()
                Me._科组 = value
                Me.SendPropertyChanged("科组")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(3) is three bytes. A shorter value comes back padded with spaces to three.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_编号", DbType:="Char(3)")> _
    Public Property 编号() As String
        Get
            ' Worked case: a two-character single-byte value "A1" is written and read back as "A1
            ' " with one trailing space. Code that looks rows up by 编号 in memory has to compare
            ' trimmed values.
            Return Me._编号
        End Get
        Set(ByVal value As String)
            ' Because of that padding, loading a row and assigning the trimmed 编号 back from an
            ' input field counts as a change and puts this column into the next UPDATE.
            If (String.Equals(Me._编号, value) = False) Then
                Me.SendPropertyChanging()
                Me._编号 = value
                Me.SendPropertyChanged("编号")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Twelve bytes hold six double-byte characters or twelve single-byte ones. A longer name is
    ''' passed on without any check in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_姓名", DbType:="Char(12)")> _
    Public Property 姓名() As String
        Get
            Return Me._姓名
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._姓名, value) = False) Then
                Me.SendPropertyChanging()
                Me._姓名 = value
                Me.SendPropertyChanged("姓名")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Dates in this class are Char(10) text, not a date type. Nothing checks their form, and they
    ''' compare and sort as strings: "2010-9-1" sorts after "2010-10-01". A date written as
    ''' yyyy-MM-dd uses exactly the 10 bytes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_出生年月", DbType:="Char(10)")> _
    Public Property 出生年月() As String
        Get
            ' Returns the raw text. Any conversion to a date, and any check that the text is one,
            ' has to happen in calling code; an empty string or a partial value such as "1980-05"
            ' comes back unchanged.
            Return Me._出生年月
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._出生年月, value) = False) Then
                Me.SendPropertyChanging()
                Me._出生年月 = value
                Me.SendPropertyChanged("出生年月")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same Char(12) width as 姓名 and 变动情况, so the same six double-byte or twelve single-byte
    ''' characters fit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_民族", DbType:="Char(12)")> _
    Public Property 民族() As String
        Get
            Return Me._民族
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._民族, value) = False) Then
                Me.SendPropertyChanging()
                Me._民族 = value
                Me.SendPropertyChanged("民族")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(3,0) holds whole numbers up to 999. 年龄 is stored as given. Nothing in this class
    ''' derives it from 出生年月, so the two can disagree.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_年龄", DbType:="Decimal(3,0)")> _
    Public Property 年龄() As System.Nullable(Of Decimal)
        Get
            Return Me._年龄
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable equality treats two Nothing values as equal and treats a value against
            ' Nothing as different. Decimal equality is numeric, so 30 and 30.0 count as the same
            ' value and raise nothing.
            If (Me._年龄.Equals(value) = False) Then
                ' Stores the value exactly as passed, with no rounding to whole years. A value of
                ' 30.5 is kept in memory even though the Decimal(3,0) column has no decimal
                ' places.
                Me.SendPropertyChanging()
                Me._年龄 = value
                Me.SendPropertyChanged("年龄")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(2) is two bytes: one double-byte character or two single-byte ones.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_性别", DbType:="Char(2)")> _
    Public Property 性别() As String
        Get
            Return Me._性别
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._性别, value) = False) Then
                Me.SendPropertyChanging()
                Me._性别 = value
                Me.SendPropertyChanged("性别")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(6,2) allows four digits before the point and two after, so the largest value is
    ''' 9999.99; 175.50 fits.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_身高", DbType:="Decimal(6,2)")> _
    Public Property 身高() As System.Nullable(Of Decimal)
        Get
            Return Me._身高
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Equality is numeric, so 175.5 and 175.50 count as the same value. Assigning one over
            ' the other raises no events, even though the two Decimal values print differently.
            If (Me._身高.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._身高 = value
                Me.SendPropertyChanged("身高")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Twenty bytes hold up to 20 single-byte digits and letters. An 18-character value reads back
    ''' with 2 trailing spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_身份证", DbType:="Char(20)")> _
    Public Property 身份证() As String
        Get
            Return Me._身份证
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._身份证, value) = False) Then
                Me.SendPropertyChanging()
                Me._身份证 = value
                Me.SendPropertyChanged("身份证")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(2), the same width and padding as 性别: one double-byte character, or up to two
    ''' single-byte ones.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_血型", DbType:="Char(2)")> _
    Public Property 血型() As String
        Get
            Return Me._血型
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._血型, value) = False) Then
                Me.SendPropertyChanging()
                Me._血型 = value
                Me.SendPropertyChanged("血型")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10), the same width as the numbered 学历1 to 学历5. A value moved between the single column
    ''' and any slot therefore cannot become too long on the way.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历", DbType:="Char(10)")> _
    Public Property 学历() As String
        Get
            Return Me._学历
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学历, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历 = value
                Me.SendPropertyChanged("学历")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(16), the same width as 职称1 to 职称5, so a value can be copied between them without
    ''' exceeding the column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称", DbType:="Char(16)")> _
    Public Property 职称() As String
        Get
            Return Me._职称
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职称, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称 = value
                Me.SendPropertyChanged("职称")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text in the same Char(10) form as the other date columns and as 职称时间1 to 职称时间5. It is
    ''' compared and sorted as a string.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_评定时间", DbType:="Char(10)")> _
    Public Property 评定时间() As String
        Get
            Return Me._评定时间
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._评定时间, value) = False) Then
                Me.SendPropertyChanging()
                Me._评定时间 = value
                Me.SendPropertyChanged("评定时间")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Twenty bytes, twice the width of 聘任职务 and of 简历职务1 to 简历职务8.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职务", DbType:="Char(20)")> _
    Public Property 职务() As String
        Get
            Return Me._职务
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职务, value) = False) Then
                Me.SendPropertyChanging()
                Me._职务 = value
                Me.SendPropertyChanged("职务")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10), half the width of 职务. A 职务 value longer than 10 bytes copied here exceeds the
    ''' column, and nothing in this class shortens it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_聘任职务", DbType:="Char(10)")> _
    Public Property 聘任职务() As String
        Get
            Return Me._聘任职务
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._聘任职务, value) = False) Then
                Me.SendPropertyChanging()
                Me._聘任职务 = value
                Me.SendPropertyChanged("聘任职务")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10) text like the other time columns. Nothing checks its form or compares it with 参加工作
    ''' or 调入时间.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_聘用时间", DbType:="Char(10)")> _
    Public Property 聘用时间() As String
        Get
            Return Me._聘用时间
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._聘用时间, value) = False) Then
                Me.SendPropertyChanging()
                Me._聘用时间 = value
                Me.SendPropertyChanged("聘用时间")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text, not a number. As strings "10" sorts before "9", because the first characters '1' and
    ''' '9' decide, so ordering rows by this column does not give numeric order.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_工资级别", DbType:="Char(10)")> _
    Public Property 工资级别() As String
        Get
            Return Me._工资级别
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._工资级别, value) = False) Then
                Me.SendPropertyChanging()
                Me._工资级别 = value
                Me.SendPropertyChanged("工资级别")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(8,1) allows seven digits before the point and one after, so the largest value is
    ''' 9999999.9.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_基础工资", DbType:="Decimal(8,1)")> _
    Public Property 基础工资() As System.Nullable(Of Decimal)
        Get
            ' Nothing means NULL, not zero. Adding values with + in Visual Basic lifts to
            ' Nullable, so a running total becomes Nothing as soon as one 基础工资 is Nothing.
            Return Me._基础工资
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Same Nullable equality as 年龄: 5000 and 5000.0 are equal, while Nothing and 0 differ
            ' and raise both events.
            If (Me._基础工资.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._基础工资 = value
                Me.SendPropertyChanged("基础工资")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(36), the same width as 毕业院校1 to 毕业院校5, so a value fits when moved between them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_毕业院校", DbType:="Char(36)")> _
    Public Property 毕业院校() As String
        Get
            ' Thirty-six bytes hold 18 double-byte characters. A shorter value reads back padded
            ' to 36 bytes.
            Return Me._毕业院校
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._毕业院校, value) = False) Then
                Me.SendPropertyChanging()
                Me._毕业院校 = value
                Me.SendPropertyChanged("毕业院校")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(20): ten double-byte or twenty single-byte characters, padded on read.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_所学专业", DbType:="Char(20)")> _
    Public Property 所学专业() As String
        Get
            Return Me._所学专业
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._所学专业, value) = False) Then
                Me.SendPropertyChanging()
                Me._所学专业 = value
                Me.SendPropertyChanged("所学专业")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10) time text. Nothing relates it to 学历时间1 to 学历时间5 or to 毕业院校.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_毕业时间", DbType:="Char(10)")> _
    Public Property 毕业时间() As String
        Get
            Return Me._毕业时间
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._毕业时间, value) = False) Then
                Me.SendPropertyChanging()
                Me._毕业时间 = value
                Me.SendPropertyChanged("毕业时间")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(50), the widest fixed-length text column in this class apart from the photo name and
    ''' format columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_籍贯", DbType:="Char(50)")> _
    Public Property 籍贯() As String
        Get
            ' A short value reads back padded out to 50 bytes, so a 4-byte value carries 46
            ' trailing spaces.
            Return Me._籍贯
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._籍贯, value) = False) Then
                Me.SendPropertyChanging()
                Me._籍贯 = value
                Me.SendPropertyChanged("籍贯")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10), the same width as the date columns. Nothing checks what form the text takes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_参加工作", DbType:="Char(10)")> _
    Public Property 参加工作() As String
        Get
            Return Me._参加工作
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._参加工作, value) = False) Then
                Me.SendPropertyChanging()
                Me._参加工作 = value
                Me.SendPropertyChanged("参加工作")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same width and handling as 参加工作; the two columns are set independently.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_参加教育", DbType:="Char(10)")> _
    Public Property 参加教育() As String
        Get
            Return Me._参加教育
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._参加教育, value) = False) Then
                Me.SendPropertyChanging()
                Me._参加教育 = value
                Me.SendPropertyChanged("参加教育")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(20), wider than the Char(8) of 政治面目1 to 政治面目4, so a value from here can exceed those
    ''' columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政治面貌", DbType:="Char(20)")> _
    Public Property 政治面貌() As String
        Get
            Return Me._政治面貌
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._政治面貌, value) = False) Then
                Me.SendPropertyChanging()
                Me._政治面貌 = value
                Me.SendPropertyChanged("政治面貌")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10) time text, set independently of 政治面貌 and of the numbered 政加入时 columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_入党团时", DbType:="Char(10)")> _
    Public Property 入党团时() As String
        Get
            Return Me._入党团时
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._入党团时, value) = False) Then
                Me.SendPropertyChanging()
                Me._入党团时 = value
                Me.SendPropertyChanged("入党团时")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing ties this to 调离时间. A leave date earlier than an arrival date is stored as given, and
    ''' a string comparison between the two means something only when both use the same fixed form.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_调入时间", DbType:="Char(10)")> _
    Public Property 调入时间() As String
        Get
            Return Me._调入时间
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._调入时间, value) = False) Then
                Me.SendPropertyChanging()
                Me._调入时间 = value
                Me.SendPropertyChanged("调入时间")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(20), padded on read like the other Char columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_教师资格", DbType:="Char(20)")> _
    Public Property 教师资格() As String
        Get
            Return Me._教师资格
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._教师资格, value) = False) Then
                Me.SendPropertyChanging()
                Me._教师资格 = value
                Me.SendPropertyChanged("教师资格")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10) time text, set independently of 教师资格.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_资格时间", DbType:="Char(10)")> _
    Public Property 资格时间() As String
        Get
            Return Me._资格时间
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._资格时间, value) = False) Then
                Me.SendPropertyChanging()
                Me._资格时间 = value
                Me.SendPropertyChanged("资格时间")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(12): six double-byte or twelve single-byte characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_变动情况", DbType:="Char(12)")> _
    Public Property 变动情况() As String
        Get
            Return Me._变动情况
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._变动情况, value) = False) Then
                Me.SendPropertyChanging()
                Me._变动情况 = value
                Me.SendPropertyChanged("变动情况")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. Clearing it means assigning Nothing, which writes NULL, while an empty
    ''' string is a different value and raises a change against Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_调离时间", DbType:="Char(10)")> _
    Public Property 调离时间() As String
        Get
            Return Me._调离时间
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._调离时间, value) = False) Then
                Me.SendPropertyChanging()
                Me._调离时间 = value
                Me.SendPropertyChanged("调离时间")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text columns cannot be compared with = in SQL Server, so UpdateCheck.Never leaves this
    ''' column out of the WHERE clause of updates and deletes. The other columns here keep the
    ''' default check, so SubmitChanges raises a conflict when any of them was changed by someone
    ''' else after the row was loaded. A concurrent change to this column alone is not detected, and
    ''' the later write to it wins.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_获奖情况", DbType:="Text", UpdateCheck:=UpdateCheck.Never)> _
    Public Property 获奖情况() As String
        Get
            ' Text is variable-length, so unlike the Char columns this value comes back without
            ' trailing padding. Comparing it with unpadded text gives the expected result.
            Return Me._获奖情况
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._获奖情况, value) = False) Then
                Me.SendPropertyChanging()
                Me._获奖情况 = value
                Me.SendPropertyChanged("获奖情况")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same mapping as 获奖情况: Text, left out of the update check, so concurrent edits to this column
    ''' overwrite each other without a conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_备注", DbType:="Text", UpdateCheck:=UpdateCheck.Never)> _
    Public Property 备注() As String
        Get
            ' Variable-length like 获奖情况, so no trimming is needed after a load.
            Return Me._备注
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._备注, value) = False) Then
                Me.SendPropertyChanging()
                Me._备注 = value
                Me.SendPropertyChanged("备注")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Image column, nullable, and left out of the update check like the Text columns. Setting the
    ''' photo does not touch 相片长度, 相片格式 or 相片名称. They are separate columns, set separately, and
    ''' nothing in this class keeps them consistent with the bytes held here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_相片", DbType:="Image", CanBeNull:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property 相片() As System.Data.Linq.Binary
        Get
            ' Returns the Binary as held. Its ToArray gives the bytes and its Length their count,
            ' which a caller can check against 相片长度, since nothing here compares them.
            Return Me._相片
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals handles Nothing on either side before it calls Binary's own Equals.
            ' Clearing the photo to Nothing, or setting one where there was none, therefore counts
            ' as a change.
            If (Object.Equals(Me._相片, value) = False) Then
                ' Binary equality compares content. Assigning a new Binary that holds the same
                ' bytes therefore raises nothing and leaves the entity unmodified.
                Me.SendPropertyChanging()
                Me._相片 = value
                Me.SendPropertyChanged("相片")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 学历时间, 学历 and 毕业院校 are separate columns numbered 1 to 5. There is no slot past 5, and
    ''' clearing a middle slot does not move the later ones down.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历时间1", DbType:="Char(10)")> _
    Public Property 学历时间1() As String
        Get
            Return Me._学历时间1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学历时间1, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历时间1 = value
                Me.SendPropertyChanged("学历时间1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 1 of the level. It pairs with 学历时间1 and 毕业院校1 only through the shared number in the
    ''' names; no code here keeps the three in step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历1", DbType:="Char(10)")> _
    Public Property 学历1() As String
        Get
            Return Me._学历1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学历1, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历1 = value
                Me.SendPropertyChanged("学历1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(36), the same width as 毕业院校, so the single column and any slot take the same values.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_毕业院校1", DbType:="Char(36)")> _
    Public Property 毕业院校1() As String
        Get
            Return Me._毕业院校1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._毕业院校1, value) = False) Then
                Me.SendPropertyChanging()
                Me._毕业院校1 = value
                Me.SendPropertyChanged("毕业院校1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历时间2", DbType:="Char(10)")> _
    Public Property 学历时间2() As String
        Get
            Return Me._学历时间2
        End Get
        Set(ByVal value As String)
            ' Clearing slot 2 does not shift slots 3 to 5 down. Code that reads the slots in order
            ' has to skip empty ones itself.
            If (String.Equals(Me._学历时间2, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历时间2 = value
                Me.SendPropertyChanged("学历时间2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历2", DbType:="Char(10)")> _
    Public Property 学历2() As String
        Get
            Return Me._学历2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学历2, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历2 = value
                Me.SendPropertyChanged("学历2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_毕业院校2", DbType:="Char(36)")> _
    Public Property 毕业院校2() As String
        Get
            Return Me._毕业院校2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._毕业院校2, value) = False) Then
                Me.SendPropertyChanging()
                Me._毕业院校2 = value
                Me.SendPropertyChanged("毕业院校2")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Properties are bound to columns by name. The order they are declared in, here or in the
    ''' fields above, has no effect on the mapping.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历时间3", DbType:="Char(10)")> _
    Public Property 学历时间3() As String
        Get
            Return Me._学历时间3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学历时间3, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历时间3 = value
                Me.SendPropertyChanged("学历时间3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历时间4", DbType:="Char(10)")> _
    Public Property 学历时间4() As String
        Get
            Return Me._学历时间4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学历时间4, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历时间4 = value
                Me.SendPropertyChanged("学历时间4")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last time slot of the education group. A sixth entry has no column in this entity.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历时间5", DbType:="Char(10)")> _
    Public Property 学历时间5() As String
        Get
            Return Me._学历时间5
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学历时间5, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历时间5 = value
                Me.SendPropertyChanged("学历时间5")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历3", DbType:="Char(10)")> _
    Public Property 学历3() As String
        Get
            Return Me._学历3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学历3, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历3 = value
                Me.SendPropertyChanged("学历3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历4", DbType:="Char(10)")> _
    Public Property 学历4() As String
        Get
            Return Me._学历4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学历4, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历4 = value
                Me.SendPropertyChanged("学历4")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Slot 5 of the level, the last one. It pairs with 学历时间5 and 毕业院校5.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_学历5", DbType:="Char(10)")> _
    Public Property 学历5() As String
        Get
            Return Me._学历5
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._学历5, value) = False) Then
                Me.SendPropertyChanging()
                Me._学历5 = value
                Me.SendPropertyChanged("学历5")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_毕业院校3", DbType:="Char(36)")> _
    Public Property 毕业院校3() As String
        Get
            Return Me._毕业院校3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._毕业院校3, value) = False) Then
                Me.SendPropertyChanging()
                Me._毕业院校3 = value
                Me.SendPropertyChanged("毕业院校3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_毕业院校4", DbType:="Char(36)")> _
    Public Property 毕业院校4() As String
        Get
            Return Me._毕业院校4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._毕业院校4, value) = False) Then
                Me.SendPropertyChanging()
                Me._毕业院校4 = value
                Me.SendPropertyChanged("毕业院校4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_毕业院校5", DbType:="Char(36)")> _
    Public Property 毕业院校5() As String
        Get
            Return Me._毕业院校5
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._毕业院校5, value) = False) Then
                Me.SendPropertyChanging()
                Me._毕业院校5 = value
                Me.SendPropertyChanged("毕业院校5")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 职称 and 职称时间 run 1 to 5, at Char(16) and Char(10), beside the single 职称 and 评定时间 columns.
    ''' Nothing here copies values between the single and the numbered columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称1", DbType:="Char(16)")> _
    Public Property 职称1() As String
        Get
            Return Me._职称1
        End Get
        Set(ByVal value As String)
            ' Same ordinal String.Equals as the single 职称, so "A" and "a" count as different
            ' titles and either replacing the other raises a change.
            If (String.Equals(Me._职称1, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称1 = value
                Me.SendPropertyChanged("职称1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称2", DbType:="Char(16)")> _
    Public Property 职称2() As String
        Get
            Return Me._职称2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职称2, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称2 = value
                Me.SendPropertyChanged("职称2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称3", DbType:="Char(16)")> _
    Public Property 职称3() As String
        Get
            Return Me._职称3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职称3, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称3 = value
                Me.SendPropertyChanged("职称3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称4", DbType:="Char(16)")> _
    Public Property 职称4() As String
        Get
            Return Me._职称4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职称4, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称4 = value
                Me.SendPropertyChanged("职称4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称5", DbType:="Char(16)")> _
    Public Property 职称5() As String
        Get
            Return Me._职称5
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职称5, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称5 = value
                Me.SendPropertyChanged("职称5")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Pairs with 职称1 through the shared number only. It uses Char(10) like 评定时间, so the same date
    ''' text fits in both.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称时间1", DbType:="Char(10)")> _
    Public Property 职称时间1() As String
        Get
            Return Me._职称时间1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职称时间1, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称时间1 = value
                Me.SendPropertyChanged("职称时间1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称时间2", DbType:="Char(10)")> _
    Public Property 职称时间2() As String
        Get
            Return Me._职称时间2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职称时间2, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称时间2 = value
                Me.SendPropertyChanged("职称时间2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称时间3", DbType:="Char(10)")> _
    Public Property 职称时间3() As String
        Get
            Return Me._职称时间3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职称时间3, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称时间3 = value
                Me.SendPropertyChanged("职称时间3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称时间4", DbType:="Char(10)")> _
    Public Property 职称时间4() As String
        Get
            Return Me._职称时间4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职称时间4, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称时间4 = value
                Me.SendPropertyChanged("职称时间4")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last of the five title-time slots. A sixth title has no column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_职称时间5", DbType:="Char(10)")> _
    Public Property 职称时间5() As String
        Get
            Return Me._职称时间5
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._职称时间5, value) = False) Then
                Me.SendPropertyChanging()
                Me._职称时间5 = value
                Me.SendPropertyChanged("职称时间5")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 行起时间, 行终时间, 行政职务, 政加入时 and 政治面目 run 1 to 4 only, one fewer than the 学历 and 职称 groups.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行起时间1", DbType:="Char(10)")> _
    Public Property 行起时间1() As String
        Get
            ' Start time of administrative slot 1. It pairs with 行终时间1, and nothing checks that
            ' the end comes after the start.
            Return Me._行起时间1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行起时间1, value) = False) Then
                Me.SendPropertyChanging()
                Me._行起时间1 = value
                Me.SendPropertyChanged("行起时间1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行起时间2", DbType:="Char(10)")> _
    Public Property 行起时间2() As String
        Get
            Return Me._行起时间2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行起时间2, value) = False) Then
                Me.SendPropertyChanging()
                Me._行起时间2 = value
                Me.SendPropertyChanged("行起时间2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行起时间3", DbType:="Char(10)")> _
    Public Property 行起时间3() As String
        Get
            Return Me._行起时间3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行起时间3, value) = False) Then
                Me.SendPropertyChanging()
                Me._行起时间3 = value
                Me.SendPropertyChanged("行起时间3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行起时间4", DbType:="Char(10)")> _
    Public Property 行起时间4() As String
        Get
            Return Me._行起时间4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行起时间4, value) = False) Then
                Me.SendPropertyChanging()
                Me._行起时间4 = value
                Me.SendPropertyChanged("行起时间4")
            End If
        End Set
    End Property

    ''' <summary>
    ''' End time for slot 1. Compared as text, "2001-01-01" is less than "2005-01-01" only because
    ''' both have the same fixed form; "2001-1-1" would not compare as a date.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行终时间1", DbType:="Char(10)")> _
    Public Property 行终时间1() As String
        Get
            Return Me._行终时间1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行终时间1, value) = False) Then
                Me.SendPropertyChanging()
                Me._行终时间1 = value
                Me.SendPropertyChanged("行终时间1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行终时间2", DbType:="Char(10)")> _
    Public Property 行终时间2() As String
        Get
            Return Me._行终时间2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行终时间2, value) = False) Then
                Me.SendPropertyChanging()
                Me._行终时间2 = value
                Me.SendPropertyChanged("行终时间2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行终时间3", DbType:="Char(10)")> _
    Public Property 行终时间3() As String
        Get
            Return Me._行终时间3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行终时间3, value) = False) Then
                Me.SendPropertyChanging()
                Me._行终时间3 = value
                Me.SendPropertyChanged("行终时间3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行终时间4", DbType:="Char(10)")> _
    Public Property 行终时间4() As String
        Get
            Return Me._行终时间4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行终时间4, value) = False) Then
                Me.SendPropertyChanging()
                Me._行终时间4 = value
                Me.SendPropertyChanged("行终时间4")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(20), the same width as 职务, so a value fits when moved between them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行政职务1", DbType:="Char(20)")> _
    Public Property 行政职务1() As String
        Get
            ' Paired with 行起时间1 and 行终时间1 by number only. Clearing this slot leaves its two times
            ' as they were.
            Return Me._行政职务1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行政职务1, value) = False) Then
                Me.SendPropertyChanging()
                Me._行政职务1 = value
                Me.SendPropertyChanged("行政职务1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行政职务2", DbType:="Char(20)")> _
    Public Property 行政职务2() As String
        Get
            Return Me._行政职务2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行政职务2, value) = False) Then
                Me.SendPropertyChanging()
                Me._行政职务2 = value
                Me.SendPropertyChanged("行政职务2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行政职务3", DbType:="Char(20)")> _
    Public Property 行政职务3() As String
        Get
            Return Me._行政职务3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行政职务3, value) = False) Then
                Me.SendPropertyChanging()
                Me._行政职务3 = value
                Me.SendPropertyChanged("行政职务3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_行政职务4", DbType:="Char(20)")> _
    Public Property 行政职务4() As String
        Get
            Return Me._行政职务4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._行政职务4, value) = False) Then
                Me.SendPropertyChanging()
                Me._行政职务4 = value
                Me.SendPropertyChanged("行政职务4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政加入时1", DbType:="Char(10)")> _
    Public Property 政加入时1() As String
        Get
            Return Me._政加入时1
        End Get
        Set(ByVal value As String)
            ' Join time for slot 1, paired with 政治面目1. It is Char(10) like 入党团时.
            If (String.Equals(Me._政加入时1, value) = False) Then
                Me.SendPropertyChanging()
                Me._政加入时1 = value
                Me.SendPropertyChanged("政加入时1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政加入时2", DbType:="Char(10)")> _
    Public Property 政加入时2() As String
        Get
            Return Me._政加入时2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._政加入时2, value) = False) Then
                Me.SendPropertyChanging()
                Me._政加入时2 = value
                Me.SendPropertyChanged("政加入时2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政加入时3", DbType:="Char(10)")> _
    Public Property 政加入时3() As String
        Get
            Return Me._政加入时3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._政加入时3, value) = False) Then
                Me.SendPropertyChanging()
                Me._政加入时3 = value
                Me.SendPropertyChanged("政加入时3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政加入时4", DbType:="Char(10)")> _
    Public Property 政加入时4() As String
        Get
            Return Me._政加入时4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._政加入时4, value) = False) Then
                Me.SendPropertyChanging()
                Me._政加入时4 = value
                Me.SendPropertyChanged("政加入时4")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(8) is narrower than the Char(20) of 政治面貌, so a value taken from that column may not fit
    ''' here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政治面目1", DbType:="Char(8)")> _
    Public Property 政治面目1() As String
        Get
            ' Read back padded to 8 bytes, so a value of 4 bytes carries 4 trailing spaces.
            Return Me._政治面目1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._政治面目1, value) = False) Then
                Me.SendPropertyChanging()
                Me._政治面目1 = value
                Me.SendPropertyChanged("政治面目1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政治面目2", DbType:="Char(8)")> _
    Public Property 政治面目2() As String
        Get
            Return Me._政治面目2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._政治面目2, value) = False) Then
                Me.SendPropertyChanging()
                Me._政治面目2 = value
                Me.SendPropertyChanged("政治面目2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政治面目3", DbType:="Char(8)")> _
    Public Property 政治面目3() As String
        Get
            Return Me._政治面目3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._政治面目3, value) = False) Then
                Me.SendPropertyChanging()
                Me._政治面目3 = value
                Me.SendPropertyChanged("政治面目3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_政治面目4", DbType:="Char(8)")> _
    Public Property 政治面目4() As String
        Get
            Return Me._政治面目4
        End Get
        Set(ByVal value As String)
            ' Last of the four political-status slots. A fifth entry has no column here.
            If (String.Equals(Me._政治面目4, value) = False) Then
                Me.SendPropertyChanging()
                Me._政治面目4 = value
                Me.SendPropertyChanged("政治面目4")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 简历起时, 简历终时, 简历工作, 简历职务 and 简证明人 run 1 to 8, the largest numbered group in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历起时1", DbType:="Char(10)")> _
    Public Property 简历起时1() As String
        Get
            ' Start time of résumé slot 1. With 简历终时1, 简历工作1, 简历职务1 and 简证明人1 it forms one row of
            ' the eight, linked by number only.
            Return Me._简历起时1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历起时1, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历起时1 = value
                Me.SendPropertyChanged("简历起时1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历起时2", DbType:="Char(10)")> _
    Public Property 简历起时2() As String
        Get
            Return Me._简历起时2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历起时2, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历起时2 = value
                Me.SendPropertyChanged("简历起时2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历起时3", DbType:="Char(10)")> _
    Public Property 简历起时3() As String
        Get
            Return Me._简历起时3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历起时3, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历起时3 = value
                Me.SendPropertyChanged("简历起时3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历起时4", DbType:="Char(10)")> _
    Public Property 简历起时4() As String
        Get
            Return Me._简历起时4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历起时4, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历起时4 = value
                Me.SendPropertyChanged("简历起时4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历起时5", DbType:="Char(10)")> _
    Public Property 简历起时5() As String
        Get
            Return Me._简历起时5
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历起时5, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历起时5 = value
                Me.SendPropertyChanged("简历起时5")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历起时6", DbType:="Char(10)")> _
    Public Property 简历起时6() As String
        Get
            Return Me._简历起时6
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历起时6, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历起时6 = value
                Me.SendPropertyChanged("简历起时6")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历起时7", DbType:="Char(10)")> _
    Public Property 简历起时7() As String
        Get
            Return Me._简历起时7
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历起时7, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历起时7 = value
                Me.SendPropertyChanged("简历起时7")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last start slot. A ninth résumé row has no column in this entity.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历起时8", DbType:="Char(10)")> _
    Public Property 简历起时8() As String
        Get
            Return Me._简历起时8
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历起时8, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历起时8 = value
                Me.SendPropertyChanged("简历起时8")
            End If
        End Set
    End Property

    ''' <summary>
    ''' End time for slot 1, paired with 简历起时1. The two are independent columns, and neither setter
    ''' looks at the other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历终时1", DbType:="Char(10)")> _
    Public Property 简历终时1() As String
        Get
            Return Me._简历终时1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历终时1, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历终时1 = value
                Me.SendPropertyChanged("简历终时1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历终时2", DbType:="Char(10)")> _
    Public Property 简历终时2() As String
        Get
            Return Me._简历终时2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历终时2, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历终时2 = value
                Me.SendPropertyChanged("简历终时2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历终时3", DbType:="Char(10)")> _
    Public Property 简历终时3() As String
        Get
            Return Me._简历终时3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历终时3, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历终时3 = value
                Me.SendPropertyChanged("简历终时3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历终时4", DbType:="Char(10)")> _
    Public Property 简历终时4() As String
        Get
            Return Me._简历终时4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历终时4, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历终时4 = value
                Me.SendPropertyChanged("简历终时4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历终时5", DbType:="Char(10)")> _
    Public Property 简历终时5() As String
        Get
            Return Me._简历终时5
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历终时5, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历终时5 = value
                Me.SendPropertyChanged("简历终时5")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历终时6", DbType:="Char(10)")> _
    Public Property 简历终时6() As String
        Get
            Return Me._简历终时6
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历终时6, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历终时6 = value
                Me.SendPropertyChanged("简历终时6")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历终时7", DbType:="Char(10)")> _
    Public Property 简历终时7() As String
        Get
            Return Me._简历终时7
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历终时7, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历终时7 = value
                Me.SendPropertyChanged("简历终时7")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历终时8", DbType:="Char(10)")> _
    Public Property 简历终时8() As String
        Get
            Return Me._简历终时8
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历终时8, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历终时8 = value
                Me.SendPropertyChanged("简历终时8")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(30), the widest of the 简历 columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历工作1", DbType:="Char(30)")> _
    Public Property 简历工作1() As String
        Get
            ' Thirty bytes hold 15 double-byte characters; a shorter value reads back padded to 30
            ' bytes.
            Return Me._简历工作1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历工作1, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历工作1 = value
                Me.SendPropertyChanged("简历工作1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历工作2", DbType:="Char(30)")> _
    Public Property 简历工作2() As String
        Get
            Return Me._简历工作2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历工作2, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历工作2 = value
                Me.SendPropertyChanged("简历工作2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历工作3", DbType:="Char(30)")> _
    Public Property 简历工作3() As String
        Get
            Return Me._简历工作3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历工作3, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历工作3 = value
                Me.SendPropertyChanged("简历工作3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历工作4", DbType:="Char(30)")> _
    Public Property 简历工作4() As String
        Get
            Return Me._简历工作4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历工作4, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历工作4 = value
                Me.SendPropertyChanged("简历工作4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历工作5", DbType:="Char(30)")> _
    Public Property 简历工作5() As String
        Get
            Return Me._简历工作5
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历工作5, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历工作5 = value
                Me.SendPropertyChanged("简历工作5")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历工作6", DbType:="Char(30)")> _
    Public Property 简历工作6() As String
        Get
            Return Me._简历工作6
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历工作6, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历工作6 = value
                Me.SendPropertyChanged("简历工作6")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历工作7", DbType:="Char(30)")> _
    Public Property 简历工作7() As String
        Get
            Return Me._简历工作7
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历工作7, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历工作7 = value
                Me.SendPropertyChanged("简历工作7")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历工作8", DbType:="Char(30)")> _
    Public Property 简历工作8() As String
        Get
            Return Me._简历工作8
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历工作8, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历工作8 = value
                Me.SendPropertyChanged("简历工作8")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10), half the width of 职务 and 行政职务, so a value copied from either may not fit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历职务1", DbType:="Char(10)")> _
    Public Property 简历职务1() As String
        Get
            Return Me._简历职务1
        End Get
        Set(ByVal value As String)
            ' A value longer than 10 bytes reaches the database without any check in this class.
            If (String.Equals(Me._简历职务1, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历职务1 = value
                Me.SendPropertyChanged("简历职务1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历职务2", DbType:="Char(10)")> _
    Public Property 简历职务2() As String
        Get
            Return Me._简历职务2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历职务2, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历职务2 = value
                Me.SendPropertyChanged("简历职务2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历职务3", DbType:="Char(10)")> _
    Public Property 简历职务3() As String
        Get
            Return Me._简历职务3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历职务3, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历职务3 = value
                Me.SendPropertyChanged("简历职务3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历职务4", DbType:="Char(10)")> _
    Public Property 简历职务4() As String
        Get
            Return Me._简历职务4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历职务4, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历职务4 = value
                Me.SendPropertyChanged("简历职务4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历职务5", DbType:="Char(10)")> _
    Public Property 简历职务5() As String
        Get
            Return Me._简历职务5
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历职务5, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历职务5 = value
                Me.SendPropertyChanged("简历职务5")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历职务6", DbType:="Char(10)")> _
    Public Property 简历职务6() As String
        Get
            Return Me._简历职务6
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历职务6, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历职务6 = value
                Me.SendPropertyChanged("简历职务6")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历职务7", DbType:="Char(10)")> _
    Public Property 简历职务7() As String
        Get
            Return Me._简历职务7
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历职务7, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历职务7 = value
                Me.SendPropertyChanged("简历职务7")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简历职务8", DbType:="Char(10)")> _
    Public Property 简历职务8() As String
        Get
            Return Me._简历职务8
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简历职务8, value) = False) Then
                Me.SendPropertyChanging()
                Me._简历职务8 = value
                Me.SendPropertyChanged("简历职务8")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(8): in a double-byte code page that is four characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简证明人1", DbType:="Char(8)")> _
    Public Property 简证明人1() As String
        Get
            ' Worked case: a name of two double-byte characters fills 4 of the 8 bytes and reads
            ' back with 4 trailing spaces.
            Return Me._简证明人1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简证明人1, value) = False) Then
                Me.SendPropertyChanging()
                Me._简证明人1 = value
                Me.SendPropertyChanged("简证明人1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简证明人2", DbType:="Char(8)")> _
    Public Property 简证明人2() As String
        Get
            Return Me._简证明人2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简证明人2, value) = False) Then
                Me.SendPropertyChanging()
                Me._简证明人2 = value
                Me.SendPropertyChanged("简证明人2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简证明人3", DbType:="Char(8)")> _
    Public Property 简证明人3() As String
        Get
            Return Me._简证明人3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简证明人3, value) = False) Then
                Me.SendPropertyChanging()
                Me._简证明人3 = value
                Me.SendPropertyChanged("简证明人3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简证明人4", DbType:="Char(8)")> _
    Public Property 简证明人4() As String
        Get
            Return Me._简证明人4
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简证明人4, value) = False) Then
                Me.SendPropertyChanging()
                Me._简证明人4 = value
                Me.SendPropertyChanged("简证明人4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简证明人5", DbType:="Char(8)")> _
    Public Property 简证明人5() As String
        Get
            Return Me._简证明人5
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简证明人5, value) = False) Then
                Me.SendPropertyChanging()
                Me._简证明人5 = value
                Me.SendPropertyChanged("简证明人5")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简证明人6", DbType:="Char(8)")> _
    Public Property 简证明人6() As String
        Get
            Return Me._简证明人6
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简证明人6, value) = False) Then
                Me.SendPropertyChanging()
                Me._简证明人6 = value
                Me.SendPropertyChanged("简证明人6")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简证明人7", DbType:="Char(8)")> _
    Public Property 简证明人7() As String
        Get
            Return Me._简证明人7
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简证明人7, value) = False) Then
                Me.SendPropertyChanging()
                Me._简证明人7 = value
                Me.SendPropertyChanged("简证明人7")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last of the eight witness slots, pairing with 简历起时8 to 简历职务8.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_简证明人8", DbType:="Char(8)")> _
    Public Property 简证明人8() As String
        Get
            Return Me._简证明人8
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._简证明人8, value) = False) Then
                Me.SendPropertyChanging()
                Me._简证明人8 = value
                Me.SendPropertyChanged("简证明人8")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int. Nothing and 0 are different values here, so setting 0 over Nothing counts as a
    ''' change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_相片长度", DbType:="Int")> _
    Public Property 相片长度() As System.Nullable(Of Integer)
        Get
            ' Nothing when the column is NULL. Test HasValue before .Value, which would throw.
            Return Me._相片长度
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._相片长度.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._相片长度 = value
                ' This column keeps the default update check, unlike 相片. A concurrent change to
                ' 相片长度 alone therefore raises a conflict at SubmitChanges, while one to 相片 alone
                ' does not.
                Me.SendPropertyChanged("相片长度")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(50) is read back padded with trailing spaces to 50 bytes. The spaces stay part of the
    ''' string unless trimmed, and comparing with unpadded text raises a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_相片格式", DbType:="Char(50)")> _
    Public Property 相片格式() As String
        Get
            ' A caller that uses this text has to trim it first: "abc" stored here reads back as
            ' "abc" followed by 47 spaces.
            Return Me._相片格式
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._相片格式, value) = False) Then
                Me.SendPropertyChanging()
                Me._相片格式 = value
                Me.SendPropertyChanged("相片格式")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same width and padding as 相片格式.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_相片名称", DbType:="Char(50)")> _
    Public Property 相片名称() As String
        Get
            ' Returned with its padding, so trim before comparing the name or using it to build a
            ' path.
            Return Me._相片名称
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._相片名称, value) = False) Then
                Me.SendPropertyChanging()
                Me._相片名称 = value
                Me.SendPropertyChanged("相片名称")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Listeners receive the shared emptyChangingEventArgs, so the property name is always empty
    ''' here.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Each setter raises this after its assignment, passing its own property name as a string
    ''' literal. Those literals have to stay equal to the property names, or a listener that checks
    ''' the name cannot match them.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before a field is written. A DataContext that tracks this entity takes its copy of
    ''' the original values when it hears this, so the call must come before the assignment. If the
    ''' order were reversed, the copy would already hold the new value and the change would never be
    ''' sent. An override must still call this base method, or the entity is no longer seen as
    ''' modified. PropertyChangingEvent is the field Visual Basic declares behind the event. It is
    ''' Nothing when no one listens, as for an instance not attached to a DataContext, and then
    ''' nothing is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' With no listener attached, nothing is raised, and a setter only compares and assigns its
        ' field.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Every handler receives the same shared args. The sender, Me, is the only thing that
            ' tells a listener which entity is about to change.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the field holds the new value, and carries the property name so listeners can
    ''' tell which member changed. A new args object is made per call because the name differs.
    ''' Overrides must call this base method, as with SendPropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' This check also ensures no PropertyChangedEventArgs is created for the name when nobody
        ' listens.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' The name is passed through unchanged. By common data-binding convention an empty or
            ' Nothing name is read as all properties changed, but each setter here passes a
            ' non-empty literal.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
