Imports System.Web
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' Maps rows of dbo.lyzjw. Unlike the other classes it raises no change events, so a DataContext
''' tracking it keeps a copy of each loaded row's original values to detect edits.
''' </summary>
<Table(Name:="dbo.lyzjw")> _
Public Class SubjectScoreSummary

#Region "Private Fields"

    ''' <summary>
    ''' A new instance holds 0 here until a row is loaded or a value is assigned. Storage:="_id"
    ''' lets LINQ to SQL write this field directly when it builds an object from a row, so the
    ''' property setter does not run on load. The same holds for every field named in a Storage
    ''' argument below.
    ''' </summary>
    Private _id As Integer

    ''' <summary>
    ''' Holds Nothing for a new instance and also for a row whose column is NULL. A non-null value
    ''' read from the table arrives padded with spaces to the column width.
    ''' </summary>
    Private _学年度 As String

    Private _年级 As String

    ''' <summary>
    ''' Nullable(Of Decimal) starts as Nothing (HasValue False), so every numeric field of a new
    ''' instance reads as missing, not as 0. Reading .Value while it is Nothing throws
    ''' InvalidOperationException. GetValueOrDefault returns 0, which cannot be told apart from a
    ''' stored zero.
    ''' </summary>
    Private _学生人数 As System.Nullable(Of Decimal)

    Private _学期 As String

    ''' <summary>
    ''' The subject fields come in groups of three per subject, each a Nullable(Of Decimal) with no
    ''' initial value. In VB the + operator on these yields Nothing when either side is Nothing:
    ''' with 政治 = 80 and 政治合 Nothing, 政治 + 政治合 is Nothing, not 80.
    ''' </summary>
    Private _政治 As System.Nullable(Of Decimal)

    Private _政治合 As System.Nullable(Of Decimal)

    Private _政治优 As System.Nullable(Of Decimal)

    Private _语文 As System.Nullable(Of Decimal)

    Private _语文合 As System.Nullable(Of Decimal)

    Private _语文优 As System.Nullable(Of Decimal)

    Private _数学 As System.Nullable(Of Decimal)

    Private _数学合 As System.Nullable(Of Decimal)

    Private _数学优 As System.Nullable(Of Decimal)

    Private _英语 As System.Nullable(Of Decimal)

    Private _英语合 As System.Nullable(Of Decimal)

    Private _英语优 As System.Nullable(Of Decimal)

    Private _物理 As System.Nullable(Of Decimal)

    Private _物理合 As System.Nullable(Of Decimal)

    Private _物理优 As System.Nullable(Of Decimal)

    Private _化学 As System.Nullable(Of Decimal)

    Private _化学合 As System.Nullable(Of Decimal)

    Private _化学优 As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Lifted comparisons behave the same way. 历史 &gt; 60 is Nothing when 历史 is Nothing, and an If
    ''' statement treats Nothing as False, so a row with a missing score falls to the Else branch.
    ''' </summary>
    Private _历史 As System.Nullable(Of Decimal)

    Private _历史合 As System.Nullable(Of Decimal)

    Private _历史优 As System.Nullable(Of Decimal)

    Private _地理 As System.Nullable(Of Decimal)

    Private _地理合 As System.Nullable(Of Decimal)

    Private _地理优 As System.Nullable(Of Decimal)

    Private _生物 As System.Nullable(Of Decimal)

    Private _生物合 As System.Nullable(Of Decimal)

    Private _生物优 As System.Nullable(Of Decimal)

    Private _体育 As System.Nullable(Of Decimal)

    Private _体育合 As System.Nullable(Of Decimal)

    Private _体育优 As System.Nullable(Of Decimal)

    Private _电脑 As System.Nullable(Of Decimal)

    Private _电脑合 As System.Nullable(Of Decimal)

    Private _电脑优 As System.Nullable(Of Decimal)

    Private _音乐 As System.Nullable(Of Decimal)

    Private _音乐合 As System.Nullable(Of Decimal)

    Private _音乐优 As System.Nullable(Of Decimal)

    Private _美术 As System.Nullable(Of Decimal)

    Private _美术合 As System.Nullable(Of Decimal)

    Private _美术优 As System.Nullable(Of Decimal)

    Private _劳技 As System.Nullable(Of Decimal)

    Private _劳技合 As System.Nullable(Of Decimal)

    Private _劳技优 As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Enumerable.Sum and Average over Nullable(Of Decimal) skip Nothing values instead of
    ''' propagating them. For 自然 values 80, Nothing and 70 across three rows, Sum gives 150 and
    ''' Average gives 75, whereas adding them with + gives Nothing.
    ''' </summary>
    Private _自然 As System.Nullable(Of Decimal)

    Private _自然合 As System.Nullable(Of Decimal)

    Private _自然优 As System.Nullable(Of Decimal)

#End Region

    ''' <summary>
    ''' No field is initialised here, so after construction id is 0 and every other field is
    ''' Nothing. LINQ to SQL needs a parameterless constructor to create objects when it reads rows,
    ''' and it then fills the Storage fields itself.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

#Region "Columns"

    ''' <summary>
    ''' No member is marked IsPrimaryKey, so LINQ to SQL will not insert, update or delete this type
    ''' through SubmitChanges. AutoSync.Always asks for id to be read back after both inserts and
    ''' updates.
    ''' </summary>
    <Column(Storage:="_id", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=True)> _
    Public Property id() As Integer
        Get
            ' For an object built in code this stays 0 unless assigned; an IDENTITY value appears
            ' only on objects read from the table.
            Return Me._id
        End Get

        Set(ByVal value As Integer)
            ' The write is skipped when the value is unchanged. Because no event is raised either
            ' way, the skip has no outside effect. A tracking DataContext finds edits only by
            ' comparing each property with the copy it kept at load time.
            If ((Me._id = value) _
                        = False) Then
                Me._id = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10) returns values space-padded to 10 characters; for example a 9-character value gains
    ''' one trailing space. String.Equals counts that padding.
    ''' </summary>
    <Column(Storage:="_学年度", DbType:="Char(10)")> _
    Public Property 学年度() As [String]
        Get
            Return Me._学年度
        End Get

        Set(ByVal value As [String])
            ' The shared String.Equals accepts Nothing on either side without throwing. Two
            ' Nothing values are equal, and Nothing against any string is unequal. Other strings
            ' compare ordinally and case-sensitively, so "ABC" replacing "abc" counts as a change.
            If [String].Equals(Me._学年度, value) = False Then
                ' An assigned value is stored exactly as given, without padding. A value loaded
                ' from the column is padded to 10 characters, so "abc" assigned in code and "abc"
                ' loaded as "abc" plus seven spaces are not equal in memory.
                Me._学年度 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is Char(4) while GradeRecord.年级 is Char(12). Their padded widths differ, so
    ''' matching values compare equal only after trailing spaces are trimmed.
    ''' </summary>
    <Column(Storage:="_年级", DbType:="Char(4)")> _
    Public Property 年级() As [String]
        Get
            ' In a LINQ query translated to SQL, comparing this column with "abc" matches a stored
            ' "abc " because SQL Server ignores trailing spaces when comparing with =. The same
            ' comparison run in memory on loaded objects uses String equality and fails. One
            ' filter can therefore give different results depending on where it runs.
            Return Me._年级
        End Get

        Set(ByVal value As [String])
            ' No length check is made: a 6-character value is accepted into memory even though the
            ' column holds at most 4.
            If [String].Equals(Me._年级, value) = False Then
                Me._年级 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(4,0) holds whole numbers only, up to 9999.
    ''' </summary>
    <Column(Storage:="_学生人数", DbType:="Decimal(4,0)")> _
    Public Property 学生人数() As System.Nullable(Of Decimal)
        Get
            ' The getter returns whatever was assigned. The setter checks neither the whole-number
            ' rule nor the upper bound, so 12.6 or 20000 stay in memory unchanged.
            Return Me._学生人数
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality compares numeric value, not scale. 30 and 30.0 are equal, so
            ' assigning 30.0 over 30 skips the write.
            If (Me._学生人数.Equals(value) = False) Then
                Me._学生人数 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(4) and nullable, space-padded like the other char columns.
    ''' </summary>
    <Column(Storage:="_学期", DbType:="Char(4)")> _
    Public Property 学期() As [String]
        Get
            ' A stored two-character value such as "ab" comes back as "ab" plus two spaces, with
            ' Length 4. Code comparing it with unpadded text has to trim it first.
            Return Me._学期
        End Get

        Set(ByVal value As [String])
            ' Casing counts here too: replacing "ab" with "AB" is treated as a change, although
            ' SQL Server's comparison may treat the two as equal depending on the column
            ' collation.
            If [String].Equals(Me._学期, value) = False Then
                Me._学期 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every subject from here on has three columns: the bare name, the name with 合 and the name
    ''' with 优. Each is Decimal(5,1), meaning five digits with one after the point, so the largest
    ''' value is 9999.9. For example 87.5 fits, but 87.55 does not keep its second decimal.
    ''' </summary>
    <Column(Storage:="_政治", DbType:="Decimal(5,1)")> _
    Public Property 政治() As System.Nullable(Of Decimal)
        Get
            ' Returns Nothing for a NULL column. In VB, row.政治 = Nothing is itself Nothing rather
            ' than True, so an If on it never runs its Then branch. Use row.政治 Is Nothing, or Not
            ' row.政治.HasValue, to test for a missing value.
            Return Me._政治
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable equality treats null as equal to null and different from 0. A missing value
            ' and a zero are distinct, so changing 0 to null is a real change.
            If (Me._政治.Equals(value) = False) Then
                Me._政治 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' No range is enforced. -5 or 12000 is stored in memory as given, although 12000 exceeds what
    ''' the column holds.
    ''' </summary>
    <Column(Storage:="_政治合", DbType:="Decimal(5,1)")> _
    Public Property 政治合() As System.Nullable(Of Decimal)
        Get
            Return Me._政治合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._政治合.Equals(value) = False) Then
                Me._政治合 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' An assigned 87.55 keeps both decimals in memory; only the value in the table has one decimal
    ''' place. Math.Round(x, 1) rounds half to even by default: 87.65 becomes 87.6, while 87.75
    ''' becomes 87.8.
    ''' </summary>
    <Column(Storage:="_政治优", DbType:="Decimal(5,1)")> _
    Public Property 政治优() As System.Nullable(Of Decimal)
        Get
            Return Me._政治优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._政治优.Equals(value) = False) Then
                Me._政治优 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Values read from the column carry one decimal place, so a stored 90 comes back as 90.0.
    ''' Decimal equality still treats it as equal to 90, but ToString shows "90.0".
    ''' </summary>
    <Column(Storage:="_语文", DbType:="Decimal(5,1)")> _
    Public Property 语文() As System.Nullable(Of Decimal)
        Get
            Return Me._语文
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._语文.Equals(value) = False) Then
                Me._语文 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Equals and = disagree on missing values. With 语文合 and 语文优 both Nothing, 语文合.Equals(语文优) is
    ''' True, but 语文合 = 语文优 is Nothing, which an If treats as False.
    ''' </summary>
    <Column(Storage:="_语文合", DbType:="Decimal(5,1)")> _
    Public Property 语文合() As System.Nullable(Of Decimal)
        Get
            Return Me._语文合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._语文合.Equals(value) = False) Then
                Me._语文合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_语文优", DbType:="Decimal(5,1)")> _
    Public Property 语文优() As System.Nullable(Of Decimal)
        Get
            Return Me._语文优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._语文优.Equals(value) = False) Then
                Me._语文优 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Division follows the same lifting. 数学 / 学生人数 is Nothing if either is Nothing, and it throws
    ''' DivideByZeroException when both have values and 学生人数 is 0.
    ''' </summary>
    <Column(Storage:="_数学", DbType:="Decimal(5,1)")> _
    Public Property 数学() As System.Nullable(Of Decimal)
        Get
            Return Me._数学
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._数学.Equals(value) = False) Then
                Me._数学 = value
            End If
        End Set
    End Property

    <Column(Storage:="_数学合", DbType:="Decimal(5,1)")> _
    Public Property 数学合() As System.Nullable(Of Decimal)
        Get
            Return Me._数学合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._数学合.Equals(value) = False) Then
                Me._数学合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_数学优", DbType:="Decimal(5,1)")> _
    Public Property 数学优() As System.Nullable(Of Decimal)
        Get
            Return Me._数学优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._数学优.Equals(value) = False) Then
                Me._数学优 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' An Integer such as 85 assigned here widens implicitly to Decimal 85 inside the Nullable,
    ''' with nothing lost on the way in.
    ''' </summary>
    <Column(Storage:="_英语", DbType:="Decimal(5,1)")> _
    Public Property 英语() As System.Nullable(Of Decimal)
        Get
            Return Me._英语
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._英语.Equals(value) = False) Then
                Me._英语 = value
            End If
        End Set
    End Property

    <Column(Storage:="_英语合", DbType:="Decimal(5,1)")> _
    Public Property 英语合() As System.Nullable(Of Decimal)
        Get
            Return Me._英语合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._英语合.Equals(value) = False) Then
                Me._英语合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_英语优", DbType:="Decimal(5,1)")> _
    Public Property 英语优() As System.Nullable(Of Decimal)
        Get
            Return Me._英语优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._英语优.Equals(value) = False) Then
                Me._英语优 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing clears the value. When the field holds 75, Equals(Nothing) is False, so
    ''' the write goes ahead and the property reads as missing afterwards.
    ''' </summary>
    <Column(Storage:="_物理", DbType:="Decimal(5,1)")> _
    Public Property 物理() As System.Nullable(Of Decimal)
        Get
            Return Me._物理
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._物理.Equals(value) = False) Then
                Me._物理 = value
            End If
        End Set
    End Property

    <Column(Storage:="_物理合", DbType:="Decimal(5,1)")> _
    Public Property 物理合() As System.Nullable(Of Decimal)
        Get
            Return Me._物理合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._物理合.Equals(value) = False) Then
                Me._物理合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_物理优", DbType:="Decimal(5,1)")> _
    Public Property 物理优() As System.Nullable(Of Decimal)
        Get
            Return Me._物理优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._物理优.Equals(value) = False) Then
                Me._物理优 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each of a subject's three columns is set independently, and nothing ties them together. 化学合
    ''' may exceed 化学, or hold a value while 化学 is Nothing, and the properties can be set in any
    ''' order.
    ''' </summary>
    <Column(Storage:="_化学", DbType:="Decimal(5,1)")> _
    Public Property 化学() As System.Nullable(Of Decimal)
        Get
            Return Me._化学
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._化学.Equals(value) = False) Then
                Me._化学 = value
            End If
        End Set
    End Property

    <Column(Storage:="_化学合", DbType:="Decimal(5,1)")> _
    Public Property 化学合() As System.Nullable(Of Decimal)
        Get
            Return Me._化学合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._化学合.Equals(value) = False) Then
                Me._化学合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_化学优", DbType:="Decimal(5,1)")> _
    Public Property 化学优() As System.Nullable(Of Decimal)
        Get
            Return Me._化学优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._化学优.Equals(value) = False) Then
                Me._化学优 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(5,1) is signed, so the column also takes values down to -9999.9, and the setter
    ''' accepts negative values as given.
    ''' </summary>
    <Column(Storage:="_历史", DbType:="Decimal(5,1)")> _
    Public Property 历史() As System.Nullable(Of Decimal)
        Get
            Return Me._历史
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._历史.Equals(value) = False) Then
                Me._历史 = value
            End If
        End Set
    End Property

    <Column(Storage:="_历史合", DbType:="Decimal(5,1)")> _
    Public Property 历史合() As System.Nullable(Of Decimal)
        Get
            Return Me._历史合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._历史合.Equals(value) = False) Then
                Me._历史合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_历史优", DbType:="Decimal(5,1)")> _
    Public Property 历史优() As System.Nullable(Of Decimal)
        Get
            Return Me._历史优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._历史优.Equals(value) = False) Then
                Me._历史优 = value
            End If
        End Set
    End Property

    <Column(Storage:="_地理", DbType:="Decimal(5,1)")> _
    Public Property 地理() As System.Nullable(Of Decimal)
        Get
            Return Me._地理
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._地理.Equals(value) = False) Then
                Me._地理 = value
            End If
        End Set
    End Property

    <Column(Storage:="_地理合", DbType:="Decimal(5,1)")> _
    Public Property 地理合() As System.Nullable(Of Decimal)
        Get
            Return Me._地理合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._地理合.Equals(value) = False) Then
                Me._地理合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_地理优", DbType:="Decimal(5,1)")> _
    Public Property 地理优() As System.Nullable(Of Decimal)
        Get
            Return Me._地理优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._地理优.Equals(value) = False) Then
                Me._地理优 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CDec on a Nothing value throws InvalidOperationException, just as reading .Value does.
    ''' If(row.生物, 0D) instead returns 0 for a missing score, which again merges missing and zero.
    ''' </summary>
    <Column(Storage:="_生物", DbType:="Decimal(5,1)")> _
    Public Property 生物() As System.Nullable(Of Decimal)
        Get
            Return Me._生物
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._生物.Equals(value) = False) Then
                Me._生物 = value
            End If
        End Set
    End Property

    <Column(Storage:="_生物合", DbType:="Decimal(5,1)")> _
    Public Property 生物合() As System.Nullable(Of Decimal)
        Get
            Return Me._生物合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._生物合.Equals(value) = False) Then
                Me._生物合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_生物优", DbType:="Decimal(5,1)")> _
    Public Property 生物优() As System.Nullable(Of Decimal)
        Get
            Return Me._生物优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._生物优.Equals(value) = False) Then
                Me._生物优 = value
            End If
        End Set
    End Property

    <Column(Storage:="_体育", DbType:="Decimal(5,1)")> _
    Public Property 体育() As System.Nullable(Of Decimal)
        Get
            Return Me._体育
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._体育.Equals(value) = False) Then
                Me._体育 = value
            End If
        End Set
    End Property

    <Column(Storage:="_体育合", DbType:="Decimal(5,1)")> _
    Public Property 体育合() As System.Nullable(Of Decimal)
        Get
            Return Me._体育合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._体育合.Equals(value) = False) Then
                Me._体育合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_体育优", DbType:="Decimal(5,1)")> _
    Public Property 体育优() As System.Nullable(Of Decimal)
        Get
            Return Me._体育优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._体育优.Equals(value) = False) Then
                Me._体育优 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Because the class raises no change events, a binding that waits for property-change
    ''' notification does not see edits made in code to 电脑 or any other property.
    ''' </summary>
    <Column(Storage:="_电脑", DbType:="Decimal(5,1)")> _
    Public Property 电脑() As System.Nullable(Of Decimal)
        Get
            Return Me._电脑
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._电脑.Equals(value) = False) Then
                Me._电脑 = value
            End If
        End Set
    End Property

    <Column(Storage:="_电脑合", DbType:="Decimal(5,1)")> _
    Public Property 电脑合() As System.Nullable(Of Decimal)
        Get
            Return Me._电脑合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._电脑合.Equals(value) = False) Then
                Me._电脑合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_电脑优", DbType:="Decimal(5,1)")> _
    Public Property 电脑优() As System.Nullable(Of Decimal)
        Get
            Return Me._电脑优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._电脑优.Equals(value) = False) Then
                Me._电脑优 = value
            End If
        End Set
    End Property

    <Column(Storage:="_音乐", DbType:="Decimal(5,1)")> _
    Public Property 音乐() As System.Nullable(Of Decimal)
        Get
            Return Me._音乐
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._音乐.Equals(value) = False) Then
                Me._音乐 = value
            End If
        End Set
    End Property

    <Column(Storage:="_音乐合", DbType:="Decimal(5,1)")> _
    Public Property 音乐合() As System.Nullable(Of Decimal)
        Get
            Return Me._音乐合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._音乐合.Equals(value) = False) Then
                Me._音乐合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_音乐优", DbType:="Decimal(5,1)")> _
    Public Property 音乐优() As System.Nullable(Of Decimal)
        Get
            Return Me._音乐优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._音乐优.Equals(value) = False) Then
                Me._音乐优 = value
            End If
        End Set
    End Property

    <Column(Storage:="_美术", DbType:="Decimal(5,1)")> _
    Public Property 美术() As System.Nullable(Of Decimal)
        Get
            Return Me._美术
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._美术.Equals(value) = False) Then
                Me._美术 = value
            End If
        End Set
    End Property

    <Column(Storage:="_美术合", DbType:="Decimal(5,1)")> _
    Public Property 美术合() As System.Nullable(Of Decimal)
        Get
            Return Me._美术合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._美术合.Equals(value) = False) Then
                Me._美术合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_美术优", DbType:="Decimal(5,1)")> _
    Public Property 美术优() As System.Nullable(Of Decimal)
        Get
            Return Me._美术优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._美术优.Equals(value) = False) Then
                Me._美术优 = value
            End If
        End Set
    End Property

    <Column(Storage:="_劳技", DbType:="Decimal(5,1)")> _
    Public Property 劳技() As System.Nullable(Of Decimal)
        Get
            Return Me._劳技
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._劳技.Equals(value) = False) Then
                Me._劳技 = value
            End If
        End Set
    End Property

    <Column(Storage:="_劳技合", DbType:="Decimal(5,1)")> _
    Public Property 劳技合() As System.Nullable(Of Decimal)
        Get
            Return Me._劳技合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._劳技合.Equals(value) = False) Then
                Me._劳技合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_劳技优", DbType:="Decimal(5,1)")> _
    Public Property 劳技优() As System.Nullable(Of Decimal)
        Get
            Return Me._劳技优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._劳技优.Equals(value) = False) Then
                Me._劳技优 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' 自然 follows the same null, scale and range rules as every other subject column above.
    ''' </summary>
    <Column(Storage:="_自然", DbType:="Decimal(5,1)")> _
    Public Property 自然() As System.Nullable(Of Decimal)
        Get
            Return Me._自然
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._自然.Equals(value) = False) Then
                Me._自然 = value
            End If
        End Set
    End Property

    <Column(Storage:="_自然合", DbType:="Decimal(5,1)")> _
    Public Property 自然合() As System.Nullable(Of Decimal)
        Get
            Return Me._自然合
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._自然合.Equals(value) = False) Then
                Me._自然合 = value
            End If
        End Set
    End Property

    <Column(Storage:="_自然优", DbType:="Decimal(5,1)")> _
    Public Property 自然优() As System.Nullable(Of Decimal)
        Get
            Return Me._自然优
        End Get

        Set(ByVal value As System.Nullable(Of Decimal))
            ' As with every setter here, only this one field is written, so no other property of
            ' the object reflects the new value.
            If (Me._自然优.Equals(value) = False) Then
                Me._自然优 = value
            End If
        End Set
    End Property

#End Region

End Class
