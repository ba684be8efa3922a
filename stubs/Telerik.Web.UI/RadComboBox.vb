' Stand-in for Telerik UI for ASP.NET AJAX (not served by any registry here): the combo box is a plain
' <select> whose items and selection are kept across postbacks.
Namespace Telerik.Web.UI

    Public Enum RadComboBoxFilter
        Contains = 1
    End Enum

    Public Class RadComboBoxItem
        Public Property Text As String = ""
        Public Property Value As String = ""
        Public Property Selected As Boolean
    End Class

    Public Class RadComboBoxItemCollection
        Inherits List(Of RadComboBoxItem)
    End Class

    Public Class RadComboBox
        Inherits WebControl
        Implements IPostBackDataHandler

        ''' <summary>
        ''' Filter, AllowCustomText, MarkFirstMatch, NoWrap and the sizes are only stored here, and
        ''' a plain select is rendered. Telerik's combo box uses them for typing, filtering and its
        ''' drop-down.
        ''' </summary>
        Public Property Skin As String
        Public Property MaxHeight As Unit
        Public Property DropDownWidth As Unit
        Public Property NoWrap As Boolean
        Public Property Filter As RadComboBoxFilter
        Public Property AllowCustomText As Boolean
        Public Property MarkFirstMatch As Boolean
        Public ReadOnly Property Items As New RadComboBoxItemCollection

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Select)
        End Sub

        Public Property SelectedValue As String
            Get
                For Each Item As RadComboBoxItem In Items
                    If Item.Selected Then Return Item.Value
                Next
                If Items.Count > 0 Then Return Items(0).Value
                Return ""
            End Get
            Set(value As String)
                For Each Item As RadComboBoxItem In Items
                    Item.Selected = (Item.Value = value)
                Next
            End Set
        End Property

        Protected Overrides Function SaveViewState() As Object
            Dim State As New List(Of String())
            For Each Item As RadComboBoxItem In Items
                State.Add(New String() {Item.Text, Item.Value, Item.Selected.ToString})
            Next
            Return New Pair(MyBase.SaveViewState(), State.ToArray)
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            Dim State As Pair = CType(savedState, Pair)
            MyBase.LoadViewState(State.First)
            Items.Clear()
            For Each Item As String() In CType(State.Second, String()())
                Items.Add(New RadComboBoxItem With {.Text = Item(0), .Value = Item(1), .Selected = Boolean.Parse(Item(2))})
            Next
        End Sub

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim Posted As String = postCollection(postDataKey)
            If Posted Is Nothing OrElse Posted = SelectedValue Then Return False
            SelectedValue = Posted
            Return True
        End Function

        ''' <summary>
        ''' This is empty, so a changed selection raises no server event, whereas Telerik's
        ''' RadComboBox raises SelectedIndexChanged.
        ''' </summary>
        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            Dim Selected As String = SelectedValue
            For Each Item As RadComboBoxItem In Items
                writer.AddAttribute(HtmlTextWriterAttribute.Value, Item.Value)
                If Item.Value = Selected Then writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
                writer.RenderBeginTag(HtmlTextWriterTag.Option)
                writer.WriteEncodedText(Item.Text)
                writer.RenderEndTag()
            Next
        End Sub
    End Class

End Namespace
