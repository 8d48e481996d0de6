' What the Windows Forms fixtures share: a fresh bank of their own in a temp folder (a DATA/数学题库.MDF made from the
' shipped DATA/schema.sql), the module's globals set before each test as frmLogin sets them for 本机SQL2005数据库, a
' timer (Driver) whose Tick each fixture handles to answer the forms it opens, and the forms closed after each test.
Public MustInherit Class LocalBankTests
    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), [GetType]().Name & "-" & Guid.NewGuid().ToString("N"))
    Protected WithEvents Driver As New Windows.Forms.Timer With {.Interval = 100}

    <OneTimeSetUp>
    Public Sub MakeBank()
        Directory.CreateDirectory(Path.Combine(Dir, "DATA"))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../001_ixlelix/src/DATA/schema.sql"), Path.Combine(Dir, "DATA/schema.sql"))
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveBank()
        Directory.Delete(Dir, True)
    End Sub

    <SetUp>
    Public Sub LogInLocalMode()
        ' As frmLogin.cmdLogin_Click sets them for 本机SQL2005数据库 and the bank 数学题库, with Dir as Application.StartupPath.
        ixlelix.Module1.MY_KIM_CONS_NAME = "数学题库"
        ixlelix.Module1.MY_KIM_CONS = Mid("数学题库", 1, 2) + "科"
        ixlelix.Module1.SQLDATACONNSTRING = "Data Source=.\SQLEXPRESS;AttachDbFilename=" & Dir & "\DATA\" & "数学题库" & ".MDF;Integrated Security=True;Connect Timeout=130;User Instance=True"
        ixlelix.Module1.LINQTOSQLDATACONNSTRING = ixlelix.Module1.SQLDATACONNSTRING
        ixlelix.Module1.WEBSERVERorSQLSERVER = False
        ixlelix.Module1.WEBSERVERorSQLSERVER_SCE = True
        Driver.Start()
    End Sub

    <TearDown>
    Public Sub CloseForms()
        Driver.Stop()
        For Each form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
    End Sub

    Protected Shared Function Open(ByVal name As String) As Form
        Return Activator.CreateInstance(Type.GetType("ixlelix." & name & ", ixlelix"), True)
    End Function

    Protected Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return form.Controls.Find(name, True)(0)
    End Function

    Protected Shared Sub Sql(ByVal statement As String)
        Assert.IsTrue(ixlelix.Module1.INSERTTABLE(statement, ixlelix.Module1.SQLDATACONNSTRING))
    End Sub

    Protected Shared Function Rows(ByVal sql As String) As DataRowCollection
        Return ixlelix.Module1.READTABLE(sql, ixlelix.Module1.SQLDATACONNSTRING).Rows
    End Function
End Class
