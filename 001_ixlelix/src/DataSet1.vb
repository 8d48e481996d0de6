''' <summary>
''' Typed DataSet of the two table adapters (DataSet1TableAdapters): tables JX and TQ with the
''' columns the adapters map.
''' </summary>
Partial Public Class DataSet1
    Inherits DataSet

    Public Sub New()
        DataSetName = "DataSet1"
        Tables.Add(New JXDataTable)
        Tables.Add(New TQDataTable)
    End Sub

    ''' <summary>
    ''' Adds one column per name, all of the given type, in the order given, so the order of the
    ''' calls sets the table's column order; a name already in the table makes Columns.Add throw.
    ''' </summary>
    Private Shared Sub AddColumns(ByVal table As DataTable, ByVal type As Type, ByVal ParamArray names() As String)
        For Each name As String In names
            table.Columns.Add(name, type)
        Next
    End Sub

    Public Class JXDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("JX")
            ' ID comes first and is auto-increment, so rows added to this table get their ID from
            ' the table itself.
            Columns.Add("ID", GetType(Integer)).AutoIncrement = True
            AddColumns(Me, GetType(String), "科目", "年级", "章节", "单元", "课时")
            AddColumns(Me, GetType(Integer), "课时号码")
            AddColumns(Me, GetType(String), "教学目的", "教学重点", "教学难点", "课题名称")
            AddColumns(Me, GetType(Byte()), "内容")
        End Sub
    End Class

    Public Class TQDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("TQ")
            Columns.Add("ID", GetType(Integer)).AutoIncrement = True
            AddColumns(Me, GetType(String), "科目", "年级", "章节", "单元", "题目类型")
            AddColumns(Me, GetType(Integer), "题目号码")
            AddColumns(Me, GetType(String), "题目难度")
            AddColumns(Me, GetType(Double), "题目信度", "题目效度")
            AddColumns(Me, GetType(DateTime), "用题时间")
            AddColumns(Me, GetType(Integer), "用题次数")
            AddColumns(Me, GetType(DateTime), "输入时间")
            ' 题目内容 and 题目答案 hold raw bytes (Byte()), not text.
            AddColumns(Me, GetType(Byte()), "题目内容", "题目答案")
        End Sub
    End Class
End Class
