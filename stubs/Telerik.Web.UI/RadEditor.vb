' Stand-in for Telerik UI for ASP.NET AJAX (not served by any registry here): the editor is a text area
' whose content travels URI-encoded in a hidden field, as the page validates its request input.
Namespace Telerik.Web.UI

    Public Enum EditorNewLineModes
        P = 0
    End Enum

    Public Enum EditorToolbarMode
        Floating = 0
    End Enum

    Public Enum EditorStripFormattingOptions
        AllExceptNewLines = 0
    End Enum

    <Flags>
    Public Enum EditModes
        None = 0
    End Enum

    <Flags>
    Public Enum EditorFilters
        None = 0
    End Enum

    Public Class EditorCssFile
        Public Property Value As String
    End Class

    Public Class EditorCssFileCollection
        Inherits List(Of EditorCssFile)
    End Class

    Public Class RadEditor
        Inherits WebControl
        Implements IPostBackDataHandler

        ''' <summary>
        ''' These settings are kept but unused, as the editor here is a plain text area. Telerik's
        ''' RadEditor uses them for its toolbar, styling, paste handling and content filters.
        ''' </summary>
        Public Property Skin As String
        Public Property AutoResizeHeight As Boolean
        Public Property NewLineMode As EditorNewLineModes
        Public Property ToolsFile As String
        Public Property ToolbarMode As EditorToolbarMode
        Public Property EnableResize As Boolean
        Public Property StripFormattingOnPaste As EditorStripFormattingOptions
        Public Property EditModes As EditModes
        Public Property ContentFilters As EditorFilters
        Public ReadOnly Property CssFiles As New EditorCssFileCollection

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Public Property Content As String
            Get
                Return CStr(If(ViewState("Content"), ""))
            End Get
            Set(value As String)
                ViewState("Content") = value
            End Set
        End Property

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim Posted As String = postCollection(postDataKey)
            If Posted IsNot Nothing Then Content = Uri.UnescapeDataString(Posted)
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "hidden")
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID & "_Content")
            writer.AddAttribute(HtmlTextWriterAttribute.Value, Uri.EscapeDataString(Content))
            writer.RenderBeginTag(HtmlTextWriterTag.Input)
            writer.RenderEndTag()
            writer.AddAttribute("oninput", "document.getElementById('" & ClientID & "_Content').value=encodeURIComponent(this.value)")
            writer.AddStyleAttribute(HtmlTextWriterStyle.Width, "100%")
            writer.AddStyleAttribute(HtmlTextWriterStyle.Height, Height.ToString)
            writer.RenderBeginTag(HtmlTextWriterTag.Textarea)
            writer.WriteEncodedText(Content)
            writer.RenderEndTag()
        End Sub
    End Class

End Namespace
