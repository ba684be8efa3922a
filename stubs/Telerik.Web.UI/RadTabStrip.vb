' Stand-in for Telerik UI for ASP.NET AJAX (not served by any registry here): a tab strip whose tabs show
' the page view of the same index in its multipage; the chosen tab is posted back in a hidden field.
Namespace Telerik.Web.UI

    Public Enum TabStripOrientation
        HorizontalTop = 0
    End Enum

    Public Class RadTab
        Inherits Control

        Public Property Text As String
        Friend Property TabStrip As RadTabStrip

        Public Property Selected As Boolean
            Get
                Return TabStrip.SelectedIndex = TabStrip.Tabs.IndexOf(Me)
            End Get
            Set(value As Boolean)
                If value Then TabStrip.SelectedIndex = TabStrip.Tabs.IndexOf(Me)
            End Set
        End Property
    End Class

    Public Class RadTabCollection
        Inherits List(Of RadTab)

        Private ReadOnly Owner As RadTabStrip

        Public Sub New(Owner As RadTabStrip)
            Me.Owner = Owner
        End Sub

        Public Shadows Sub Add(Tab As RadTab)
            Tab.TabStrip = Owner
            MyBase.Add(Tab)
        End Sub
    End Class

    Public Class RadTabStrip
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Property Orientation As TabStripOrientation
        Public Property MultiPageID As String
        Public Property Skin As String
        ''' <summary>
        ''' CausesValidation, Orientation and Skin are only stored. Tabs here switch in the browser
        ''' with no postback, while Telerik's RadTabStrip can post back on a tab click and validate
        ''' when CausesValidation is set.
        ''' </summary>
        Public Property CausesValidation As Boolean
        Public ReadOnly Property Tabs As RadTabCollection

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
            Tabs = New RadTabCollection(Me)
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return CInt(If(ViewState("SelectedIndex"), 0))
            End Get
            Set(value As Integer)
                ViewState("SelectedIndex") = value
            End Set
        End Property

        Public Function FindTabByText(Text As String) As RadTab
            Return Tabs.Find(Function(Tab) Tab.Text = Text)
        End Function

        Private ReadOnly Property MultiPage As RadMultiPage
            Get
                Return CType(NamingContainer.FindControl(MultiPageID), RadMultiPage)
            End Get
        End Property

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim Posted As Integer
            If Integer.TryParse(postCollection(postDataKey), Posted) AndAlso Posted >= 0 AndAlso Posted < Tabs.Count Then
                SelectedIndex = Posted
                MultiPage.SelectedIndex = Posted
            End If
            Return False
        End Function

        ''' <summary>
        ''' This is empty, so no server event follows a tab change, whereas Telerik's RadTabStrip
        ''' raises TabClick when a click posts back.
        ''' </summary>
        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "tabStrip")
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "hidden")
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, SelectedIndex.ToString)
            writer.RenderBeginTag(HtmlTextWriterTag.Input)
            writer.RenderEndTag()
            Dim Script As String = "var s=this.parentNode,t=s.getElementsByTagName('a'),v=document.getElementById('" & MultiPage.ClientID & "').children;" &
                "for(var i=0;i<t.length;i++){t[i].className=t[i]==this?'tab selected':'tab';v[i].style.display=t[i]==this?'':'none';if(t[i]==this)s.getElementsByTagName('input')[0].value=i;}return false;"
            For Each Tab As RadTab In Tabs
                writer.AddAttribute(HtmlTextWriterAttribute.Href, "#")
                writer.AddAttribute(HtmlTextWriterAttribute.Class, If(Tab.Selected, "tab selected", "tab"))
                writer.AddAttribute(HtmlTextWriterAttribute.Onclick, Script)
                writer.RenderBeginTag(HtmlTextWriterTag.A)
                writer.WriteEncodedText(Tab.Text)
                writer.RenderEndTag()
            Next
        End Sub
    End Class

    Public Class RadMultiPage
        Inherits WebControl

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return CInt(If(ViewState("SelectedIndex"), 0))
            End Get
            Set(value As Integer)
                ViewState("SelectedIndex") = value
            End Set
        End Property

        Friend ReadOnly Property PageViews As List(Of RadPageView)
            Get
                Return Controls.OfType(Of RadPageView).ToList
            End Get
        End Property

        Public Function FindPageViewByID(ID As String) As RadPageView
            Return CType(FindControl(ID), RadPageView)
        End Function
    End Class

    Public Class RadPageView
        Inherits WebControl

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Private ReadOnly Property MultiPage As RadMultiPage
            Get
                Return CType(Parent, RadMultiPage)
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return MultiPage.SelectedIndex = MultiPage.PageViews.IndexOf(Me)
            End Get
            Set(value As Boolean)
                If value Then MultiPage.SelectedIndex = MultiPage.PageViews.IndexOf(Me)
            End Set
        End Property

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            If Not Selected Then writer.AddStyleAttribute(HtmlTextWriterStyle.Display, "none")
        End Sub

        ' Mono's multi-line TextBox writes the writer's pending indent into its value: the contents go out unindented.
        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            Dim Indent As Integer = writer.Indent
            writer.Indent = 0
            MyBase.RenderContents(writer)
            writer.Indent = Indent
        End Sub
    End Class

End Namespace
