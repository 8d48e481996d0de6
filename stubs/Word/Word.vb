' Stand-in for Microsoft Word's automation classes (Microsoft.Office.Interop.Word), which need
' Windows, COM and an installed Word. It has only the members MY_TQsha calls: Application,
' Documents.Add, Selection.Paste and Visible. Each Paste appends what is on the clipboard (RTF,
' else text) to the document; making the application visible saves the document's text as an .rtf
' file and says where.
Public Class Application
    Public ReadOnly Documents As New Documents
    Public ReadOnly Property Selection As Selection
        Get
            Return Documents.ActiveDocument.Selection
        End Get
    End Property
    Public Property Visible As Boolean
        Get
            Return Documents.ActiveDocument.FileName IsNot Nothing
        End Get
        Set(value As Boolean)
            If value Then Documents.ActiveDocument.Save()
        End Set
    End Property
End Class

Public Class Documents
    Public ActiveDocument As Document
    Public Function Add() As Document
        ActiveDocument = New Document
        Return ActiveDocument
    End Function
End Class

Public Class Document
    Public ReadOnly Selection As New Selection
    Public FileName As String
    Public Sub Save()
        FileName = IO.Path.Combine(IO.Path.GetTempPath(), "Document" & Now.ToString("yyyyMMddHHmmss") & ".rtf")
        ' Mono's RichTextBox writes characters above 255 and pasted paragraph ends wrongly in its RTF, so the
        ' document's text is written here: \uN? per character above 127 and for \ { }, \par per line end.
        IO.File.WriteAllText(FileName, "{\rtf1\ansi " & String.Concat(Selection.Text.Text.Select(Function(c) If(c = vbLf, "\par" & vbCrLf, If(AscW(c) > 127 Or "\{}".Contains(c), "\u" & BitConverter.ToInt16(BitConverter.GetBytes(c), 0) & "?", CStr(c))))) & "}")
        MsgBox(FileName, MsgBoxStyle.Information, "Word")
    End Sub
End Class

Public Class Selection
    Public ReadOnly Text As New System.Windows.Forms.RichTextBox
    Public Sub Paste()
        Text.Select(Text.TextLength, 0)
        If System.Windows.Forms.Clipboard.ContainsText(System.Windows.Forms.TextDataFormat.Rtf) Then
            Text.SelectedRtf = System.Windows.Forms.Clipboard.GetText(System.Windows.Forms.TextDataFormat.Rtf)
        Else
            Text.SelectedText = System.Windows.Forms.Clipboard.GetText().Replace(vbCrLf, vbCr).Replace(vbCr, vbLf)
        End If
    End Sub
End Class
