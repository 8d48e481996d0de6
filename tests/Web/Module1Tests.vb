' Rules of 002's Module1 that the trial counters, licence files and question texts rest on.
<TestFixture>
Public Class Module1Tests
    <Test>
    Public Sub EncryptDecryptRoundTripAndWrongKeyGivesEmpty()
        Dim cypher = 校园资源信息管理系统.Module1.Encrypt("第7题 {\rtf1 x}", "jwglsong")
        ' Decrypt gives the text back with a line end added. DecryptFile1 below gives "57" without
        ' one.
        Assert.AreEqual("第7题 {\rtf1 x}" & Environment.NewLine, 校园资源信息管理系统.Module1.Decrypt(cypher, "jwglsong"))
        ' A wrong key yields an empty string instead of an exception.
        Assert.AreEqual("", 校园资源信息管理系统.Module1.Decrypt(cypher, "wrongkey"))
    End Sub

    <Test>
    Public Sub EncryptFileRoundTripAndMissingFileGivesEmpty()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".JWGL")
        Try
            校园资源信息管理系统.Module1.EncryptFile1("57", file, "jwglsong")
            Assert.AreEqual("57", 校园资源信息管理系统.Module1.DecryptFile1(file, "jwglsong"))
        Finally
            ' The file is removed even when the assertion fails. This leaves a missing file for
            ' the last check.
            IO.File.Delete(file)
        End Try
        Assert.AreEqual("", 校园资源信息管理系统.Module1.DecryptFile1(file, "jwglsong"))
    End Sub
End Class
