Namespace RichTextBoxPrintCtrl
    ''' <summary>
    ''' RichTextBox whose SelPrint prints the selected text, or all of it when nothing is
    ''' selected, through a PrintDocument shown in a print preview (print from there).
    ''' </summary>
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        Public Sub SelPrint()
            Dim doc As New Printing.PrintDocument
            Dim rest As String = ""
            AddHandler doc.BeginPrint, Sub() rest = If(SelectionLength > 0, SelectedText, Text)
            AddHandler doc.PrintPage, Sub(sender As Object, e As Printing.PrintPageEventArgs)
                                          Dim chars, lines As Integer
                                          e.Graphics.MeasureString(rest, Font, e.MarginBounds.Size, StringFormat.GenericDefault, chars, lines)
                                          e.Graphics.DrawString(rest, Font, Brushes.Black, e.MarginBounds, StringFormat.GenericDefault)
                                          rest = rest.Substring(chars)
                                          e.HasMorePages = chars > 0 And rest.Length > 0
                                      End Sub
            Dim preview As New PrintPreviewDialog
            preview.Document = doc
            preview.ShowDialog()
        End Sub
    End Class
End Namespace
