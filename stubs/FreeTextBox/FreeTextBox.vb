' Stand-in for the FreeTextBox HTML editor control (FreeTextBoxControls.FreeTextBox, FreeTextBox.dll),
' which no registry here serves. It has only the member the pages use, Text (the HTML): it renders
' a textarea holding Text, and a postback puts the posted textarea value back into Text.
' Markup: <%@ Register TagPrefix="FTB" Namespace="FreeTextBoxControls" Assembly="FreeTextBox" %>
' <FTB:FreeTextBox ID="FreeTextBox1" runat="server" />; posted HTML needs ValidateRequest="false".
Public Class FreeTextBox
    Inherits WebControl
    Implements IPostBackDataHandler

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Textarea)
    End Sub

    Public Property Text As String
        Get
            Return If(CStr(ViewState("Text")), "")
        End Get
        Set(value As String)
            ViewState("Text") = value
        End Set
    End Property

    Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
        writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
        MyBase.AddAttributesToRender(writer)
    End Sub

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        writer.WriteEncodedText(Text)
    End Sub

    Public Function LoadPostData(postDataKey As String, postCollection As System.Collections.Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
        Text = postCollection(postDataKey)
        Return False
    End Function

    Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
    End Sub
End Class
