' Stand-in for Microsoft Word's automation classes (Microsoft.Office.Interop.Word), which need
' Windows, COM and an installed Word. It has only the members MY_TQsha calls: Application,
' Documents.Add, Selection.Paste and Visible. Each Paste appends what is on the clipboard (RTF,
' else text) to the document; making the application visible saves the document as an .rtf file
' and says where.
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
        Selection.Text.SaveFile(FileName, System.Windows.Forms.RichTextBoxStreamType.RichText)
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
