Option Explicit On

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()> _
    Public Class passwords_shared_editfolder_aspx
        Inherits Global.passwords_shared_editfolder
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        Private Shared __PageInspector_BeginRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")

        Private Shared __PageInspector_EndRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/passwords/shared/editfolder.aspx"
            If Not passwords_shared_editfolder_aspx.__initialized Then
                passwords_shared_editfolder_aspx.__stringResource = Me.ReadStringResource()
                Dim dependencies() As String = New String() {"~/passwords/shared/editfolder.aspx", "~/passwords/shared/editfolder.aspx.vb"}
                passwords_shared_editfolder_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                passwords_shared_editfolder_aspx.__initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control2() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 210, 68, True})
            Return __ctrl
        End Function

        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
            Dim helperClass As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperClass IsNot Nothing Then
                Return helperClass.GetMethod(helperName)
            End If
            Return Nothing
        End Function

        Private Sub __PageInspector_SetTraceData(ByVal parameters() As Object)
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_BeginRenderTracing(ByVal parameters() As Object)
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_EndRenderTracing(ByVal parameters() As Object)
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control3() As System.Web.UI.HtmlControls.HtmlLink
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlLink = New System.Web.UI.HtmlControls.HtmlLink()
            __ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 314, 81, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control4() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8537.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/clipboard.min.js""></script>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 395, 250, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control5() As System.Web.UI.HtmlControls.HtmlTitle
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlTitle = New System.Web.UI.HtmlControls.HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 645, 15, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControllitHead() As System.Web.UI.WebControls.Literal
            Dim __ctrl As System.Web.UI.WebControls.Literal = New System.Web.UI.WebControls.Literal()
            Me.litHead = __ctrl
            __ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 662, 43, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            Dim __ctrl As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
            Me.RadCodeBlock1 = __ctrl
            __ctrl.ID = "RadCodeBlock1"
            __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__RenderRadCodeBlock1))
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 707, 4972, False})
            Return __ctrl
        End Function

        Private Sub __RenderRadCodeBlock1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 763, 315, True})
            Me.WriteUTF8ResourceString(__w, 0, 315, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 1078, 24, False})
            __w.Write(Session("SiteURL"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 1102, 5, True})
            __w.Write("/fid=")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 1107, 31, False})
            __w.Write(Session("PasswordListID"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 1138, 47, True})
            __w.Write("';" & vbCrLf & "                    var theClipValue = $('#")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 1185, 23, False})
            __w.Write(Permalink.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 1208, 642, True})
            Me.WriteUTF8ResourceString(__w, 315, 642, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 1850, 55, False})
            If Request.QueryString("QuickNav") <> "true" Then
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 1905, 149, True})
                __w.Write(" //we only do this if we haven't navigated from the Quick Navigation listbox in /navigation/passwords.aspx" & vbCrLf & "                document.getElementById('")
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2054, 20, False})
                __w.Write(Folder.ClientID)
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2074, 25, True})
                __w.Write("').focus();" & vbCrLf & "            ")
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2099, 12, False})
            End If
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2111, 115, True})
            __w.Write(vbCrLf & "            }, 500);" & vbCrLf & vbCrLf & "        }" & vbCrLf & vbCrLf & "        function CancelButtonClicked() {" & vbCrLf & "            var PasswordListID = '")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2226, 30, False})
            __w.Write(Session("PasswordListID"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2256, 53, True})
            __w.Write("';" & vbCrLf & vbCrLf & "            var NavigatedFromAdministration = '")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2309, 44, False})
            __w.Write(Session("NavigatedFromAdministration"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2353, 99, True})
            __w.Write("';" & vbCrLf & vbCrLf & "            if (NavigatedFromAdministration != 'True') {" & vbCrLf & "                var ScreenWidth = '")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2452, 40, False})
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request.QueryString("screenwidth")))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2492, 286, True})
            Me.WriteUTF8ResourceString(__w, 957, 286, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2778, 45, False})
            If Session("PassiveNode") = False Then
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 2823, 286, True})
                Me.WriteUTF8ResourceString(__w, 1243, 286, True)
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 3109, 44, False})
                __w.Write(Session("NavigatedFromAdministration"))
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 3153, 801, True})
                Me.WriteUTF8ResourceString(__w, 1529, 801, True)
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 3954, 12, False})
            End If
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 3966, 516, True})
            Me.WriteUTF8ResourceString(__w, 2330, 516, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 4482, 44, False})
            __w.Write(Session("NavigatedFromAdministration"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 4526, 551, True})
            Me.WriteUTF8ResourceString(__w, 2846, 551, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 5077, 44, False})
            __w.Write(Session("NavigatedFromAdministration"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/editfolder.aspx", 5121, 535, True})
            Me.WriteUTF8ResourceString(__w, 3397, 535, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlHead1() As System.Web.UI.HtmlControls.HtmlHead
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlHead = New System.Web.UI.HtmlControls.HtmlHead("head")
            Me.Head1 = __ctrl
            __ctrl.ID = "Head1"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control3())
            __parser.AddParsedSubObject(Me.__BuildControl__control4())
            __parser.AddParsedSubObject(Me.__BuildControl__control5())
            __parser.AddParsedSubObject(Me.__BuildControllitHead())
            __parser.AddParsedSubObject(Me.__BuildControlRadCodeBlock1())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 278, 5410, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control6() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5688, 14, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control7() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "     ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5734, 7, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim __ctrl As Telerik.Web.UI.RadScriptManager = New Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = __ctrl
            __ctrl.ID = "RadScriptManager1"
            __ctrl.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5741, 119, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control8() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "     ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5860, 7, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control12() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "MainPanel"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control13() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "AllowPermissionProp"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control11(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            __ctrl.Add(Me.__BuildControl__control12())
            __ctrl.Add(Me.__BuildControl__control13())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control10() As Telerik.Web.UI.AjaxSetting
            Dim __ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
            __ctrl.AjaxControlID = "ManualFolderPermissions"
            Me.__BuildControl__control11(__ctrl.UpdatedControls)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control9(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
            __ctrl.Add(Me.__BuildControl__control10())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            Dim __ctrl As Telerik.Web.UI.RadAjaxManager = New Telerik.Web.UI.RadAjaxManager()
            Me.RadAjaxManager1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RadAjaxManager1"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            Me.__BuildControl__control9(__ctrl.AjaxSettings)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5867, 547, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control14() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6414, 72, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control15() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "         <div class=""title"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6586, 189, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlImage2() As System.Web.UI.WebControls.Image
            Dim __ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
            Me.Image2 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Image2"
            __ctrl.ImageUrl = "~/images/black-system-settings-16.png"
            __ctrl.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-right: 7px;")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6775, 138, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control16() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("Edit Folder Properties</div> " & vbCrLf & "         <div class=""line"" style=""width: 210px;""></div> To edit the Folder properties, please make appropriate changes and click on the 'Save' button.<br /><br />" & vbCrLf & "        <table>" & vbCrLf & "             <tr>" & vbCrLf & "                <td>" & vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "                <tr><td style=""padding-left: 3px;"">" & vbCrLf & "                         " & vbCrLf & "                ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6913, 391, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control18() As Telerik.Web.UI.RadTab
            Dim __ctrl As Telerik.Web.UI.RadTab = New Telerik.Web.UI.RadTab()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Folder Properties"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7552, 58, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control19() As Telerik.Web.UI.RadTab
            Dim __ctrl As Telerik.Web.UI.RadTab = New Telerik.Web.UI.RadTab()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Guide"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7644, 46, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control20() As Telerik.Web.UI.RadTab
            Dim __ctrl As Telerik.Web.UI.RadTab = New Telerik.Web.UI.RadTab()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "API Key & Settings"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7724, 59, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control17(ByVal __ctrl As Telerik.Web.UI.RadTabCollection)
            __ctrl.Add(Me.__BuildControl__control18())
            __ctrl.Add(Me.__BuildControl__control19())
            __ctrl.Add(Me.__BuildControl__control20())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlRadTabStrip1() As Telerik.Web.UI.RadTabStrip
            Dim __ctrl As Telerik.Web.UI.RadTabStrip = New Telerik.Web.UI.RadTabStrip()
            Me.RadTabStrip1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RadTabStrip1"
            __ctrl.Orientation = Telerik.Web.UI.TabStripOrientation.HorizontalTop
            __ctrl.SelectedIndex = 0
            __ctrl.MultiPageID = "RadMultiPage1"
            __ctrl.Skin = "Metro"
            __ctrl.Width = New System.Web.UI.WebControls.Unit(817, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.CausesValidation = False
            Me.__BuildControl__control17(__ctrl.Tabs)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7304, 567, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control21() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                        <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->" & vbCrLf & "                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7871, 148, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control22() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                        <!-- Beginning of Folder Details Tab -->" & vbCrLf & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8128, 100, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control23() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                <div style=""padding: 10px;"">" & vbCrLf & "                                    Please specify appropriate details below for the Folder, then click on the Save Button." & vbCrLf & "                                    <br />" & vbCrLf & "                                    <fieldset style=""height: 100%;"">" & vbCrLf & "                                    <legend class=""title"">Folder Properties</legend>" & vbCrLf & vbCrLf & "                                        <table cellpadding=""0"" cellspacing=""0"">" & vbCrLf & "                                             <tr>" & vbCrLf & "                                                 <td style=""height: 25px; width: 135px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8287, 612, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlLabel12() As System.Web.UI.WebControls.Label
            Dim __ctrl As System.Web.UI.WebControls.Label = New System.Web.UI.WebControls.Label()
            Me.Label12 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label12"
            __ctrl.Text = "Site Location"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8899, 72, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control24() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("<span class=""requiredField"">*</span></td>" & vbCrLf & "                                                <td style=""height: 25px;"">" & vbCrLf & "                                                     ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8971, 172, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlSites() As Telerik.Web.UI.RadComboBox
            Dim __ctrl As Telerik.Web.UI.RadComboBox = New Telerik.Web.UI.RadComboBox()
            Me.Sites = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Sites"
            __ctrl.Skin = "Metro"
            __ctrl.Width = New System.Web.UI.WebControls.Unit(504, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.MaxHeight = New System.Web.UI.WebControls.Unit(300, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.DropDownWidth = New System.Web.UI.WebControls.Unit(504, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.NoWrap = True
            __ctrl.Filter = Telerik.Web.UI.RadComboBoxFilter.Contains
            __ctrl.AllowCustomText = False
            __ctrl.MarkFirstMatch = False
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9143, 394, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control25() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                            <tr>" & vbCrLf & "                                                <td style=""height: 30px; width: 135px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9537, 246, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlLabel2() As System.Web.UI.WebControls.Label
            Dim __ctrl As System.Web.UI.WebControls.Label = New System.Web.UI.WebControls.Label()
            Me.Label2 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label2"
            __ctrl.Text = "Folder ID"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9783, 67, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control26() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""height: 30px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9850, 167, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlFolderID() As System.Web.UI.WebControls.TextBox
            Dim __ctrl As System.Web.UI.WebControls.TextBox = New System.Web.UI.WebControls.TextBox()
            Me.FolderID = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "FolderID"
            __ctrl.Width = New System.Web.UI.WebControls.Unit(500, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.MaxLength = 50
            __ctrl.Enabled = False
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10017, 101, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control27() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td></td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                             <tr>" & vbCrLf & "                                                <td style=""height: 30px; width: 135px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10118, 306, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlLabel1() As System.Web.UI.WebControls.Label
            Dim __ctrl As System.Web.UI.WebControls.Label = New System.Web.UI.WebControls.Label()
            Me.Label1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label1"
            __ctrl.Text = "Folder Name"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10424, 69, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control28() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""height: 30px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10493, 167, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlFolder() As System.Web.UI.WebControls.TextBox
            Dim __ctrl As System.Web.UI.WebControls.TextBox = New System.Web.UI.WebControls.TextBox()
            Me.Folder = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Folder"
            __ctrl.Width = New System.Web.UI.WebControls.Unit(500, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.MaxLength = 200
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10660, 84, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control29() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                 <td></td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                            <tr>" & vbCrLf & "                                                <td style=""height: 30px; width: 135px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10744, 306, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlLabel3() As System.Web.UI.WebControls.Label
            Dim __ctrl As System.Web.UI.WebControls.Label = New System.Web.UI.WebControls.Label()
            Me.Label3 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label3"
            __ctrl.Text = "Description"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11050, 69, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control30() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""height: 30px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11119, 131, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlDescription() As System.Web.UI.WebControls.TextBox
            Dim __ctrl As System.Web.UI.WebControls.TextBox = New System.Web.UI.WebControls.TextBox()
            Me.Description = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Description"
            __ctrl.Width = New System.Web.UI.WebControls.Unit(500, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.MaxLength = 255
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11250, 89, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control31() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td></td>" & vbCrLf & "                                            </tr>                                           " & vbCrLf & "                                             <tr>" & vbCrLf & "                                                <td style=""height: 30px; width: 135px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11339, 370, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlLabel4() As System.Web.UI.WebControls.Label
            Dim __ctrl As System.Web.UI.WebControls.Label = New System.Web.UI.WebControls.Label()
            Me.Label4 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label4"
            __ctrl.Text = "Permalink"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11709, 67, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control32() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""height: 30px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11776, 152, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlPermalink() As System.Web.UI.WebControls.TextBox
            Dim __ctrl As System.Web.UI.WebControls.TextBox = New System.Web.UI.WebControls.TextBox()
            Me.Permalink = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Permalink"
            __ctrl.Width = New System.Web.UI.WebControls.Unit(500, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.MaxLength = 255
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11928, 87, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control33() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                                    <br />" & vbCrLf & "                                                    (you can modify the end of the Permalink URL to specify your own 'fid' value if required.<br />The values must be unique and less than 100 characters in length.)" & vbCrLf & "                                                </td>" & vbCrLf & "                                                <td><div style=""margin-left: 12px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12015, 416, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControld_clip_button() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.d_clip_button = __ctrl
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "multiple")
            __ctrl.ID = "d_clip_button"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: -22px;")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12431, 89, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control34() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("</div></td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                        </table>" & vbCrLf & "                                        <br />" & vbCrLf & "                                        <strong>Prevent Non-Admin users from Dragging and Dropping this Folder in the Navigation Tree</strong><br />" & vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12520, 352, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control36() As System.Web.UI.WebControls.ListItem
            Dim __ctrl As System.Web.UI.WebControls.ListItem = New System.Web.UI.WebControls.ListItem()
            __ctrl.Value = "True"
            __ctrl.Selected = True
            __ctrl.Text = "Yes"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control37() As System.Web.UI.WebControls.ListItem
            Dim __ctrl As System.Web.UI.WebControls.ListItem = New System.Web.UI.WebControls.ListItem()
            __ctrl.Value = "False"
            __ctrl.Text = "No"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control35(ByVal __ctrl As System.Web.UI.WebControls.ListItemCollection)
            __ctrl.Add(Me.__BuildControl__control36())
            __ctrl.Add(Me.__BuildControl__control37())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlPreventDragDrop() As System.Web.UI.WebControls.RadioButtonList
            Dim __ctrl As System.Web.UI.WebControls.RadioButtonList = New System.Web.UI.WebControls.RadioButtonList()
            Me.PreventDragDrop = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "PreventDragDrop"
            __ctrl.RepeatDirection = System.Web.UI.WebControls.RepeatDirection.Horizontal
            Me.__BuildControl__control35(__ctrl.Items)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12872, 348, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control38() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                    </fieldset>" & vbCrLf & "           " & vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13220, 100, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control39() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                        <fieldset style=""height: 100%;"">" & vbCrLf & "                                        <legend class=""title"">Folder Permission Model</legend>" & vbCrLf & vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13372, 214, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control40() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                            <strong>Manage permissions manually for this folder</strong> (this means the Folder will not inherit permissions from any nested Password Lists)<br />" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13638, 242, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control42() As System.Web.UI.WebControls.ListItem
            Dim __ctrl As System.Web.UI.WebControls.ListItem = New System.Web.UI.WebControls.ListItem()
            __ctrl.Value = "True"
            __ctrl.Text = "Yes"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control43() As System.Web.UI.WebControls.ListItem
            Dim __ctrl As System.Web.UI.WebControls.ListItem = New System.Web.UI.WebControls.ListItem()
            __ctrl.Value = "False"
            __ctrl.Selected = True
            __ctrl.Text = "No"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control41(ByVal __ctrl As System.Web.UI.WebControls.ListItemCollection)
            __ctrl.Add(Me.__BuildControl__control42())
            __ctrl.Add(Me.__BuildControl__control43())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlManualFolderPermissions() As System.Web.UI.WebControls.RadioButtonList
            Dim __ctrl As System.Web.UI.WebControls.RadioButtonList = New System.Web.UI.WebControls.RadioButtonList()
            Me.ManualFolderPermissions = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ManualFolderPermissions"
            __ctrl.RepeatDirection = System.Web.UI.WebControls.RepeatDirection.Horizontal
            __ctrl.AutoPostBack = True
            Me.__BuildControl__control41(__ctrl.Items)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13880, 388, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control44() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14268, 42, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlManualFolderPermissionsDiv() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.ManualFolderPermissionsDiv = __ctrl
            __ctrl.ID = "ManualFolderPermissionsDiv"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control40())
            __parser.AddParsedSubObject(Me.__BuildControlManualFolderPermissions())
            __parser.AddParsedSubObject(Me.__BuildControl__control44())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13586, 730, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control45() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14316, 44, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control46() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                            <br /><img src=""/images/red-info-16.png"" /> An upper-level folder is configured to propagate permissions down to this folder.<br /><br />" & vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14424, 225, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlInheritPermissionsDiv1() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.InheritPermissionsDiv1 = __ctrl
            __ctrl.ID = "InheritPermissionsDiv1"
            __ctrl.Visible = False
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control46())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14360, 295, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control47() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14655, 42, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control48() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                            <br /><img src=""/images/red-info-16.png"" style=""vertical-align: bottom;"" /> This folder is propagating its permissions to all lower level Password Lists and Folders - except Private Password Lists.<br /><br />" & vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14761, 297, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlInheritPermissionsDiv2() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.InheritPermissionsDiv2 = __ctrl
            __ctrl.ID = "InheritPermissionsDiv2"
            __ctrl.Visible = False
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control48())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14697, 367, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control49() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15064, 42, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control50() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                            <br /><img src=""/images/red-info-16.png"" /> This folder is propagating its permissions to all lower level Password Lists and Folders - except Private Password Lists.<br /><br />" & vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15170, 265, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlInheritPermissionsDiv3() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.InheritPermissionsDiv3 = __ctrl
            __ctrl.ID = "InheritPermissionsDiv3"
            __ctrl.Visible = False
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control50())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15106, 335, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control51() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                       </fieldset>" & vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15441, 92, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlManageFolderPermissionsDiv() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.ManageFolderPermissionsDiv = __ctrl
            __ctrl.ID = "ManageFolderPermissionsDiv"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control39())
            __parser.AddParsedSubObject(Me.__BuildControlManualFolderPermissionsDiv())
            __parser.AddParsedSubObject(Me.__BuildControl__control45())
            __parser.AddParsedSubObject(Me.__BuildControlInheritPermissionsDiv1())
            __parser.AddParsedSubObject(Me.__BuildControl__control47())
            __parser.AddParsedSubObject(Me.__BuildControlInheritPermissionsDiv2())
            __parser.AddParsedSubObject(Me.__BuildControl__control49())
            __parser.AddParsedSubObject(Me.__BuildControlInheritPermissionsDiv3())
            __parser.AddParsedSubObject(Me.__BuildControl__control51())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13320, 2219, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control52() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15539, 70, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlFolderDetailsPage() As Telerik.Web.UI.RadPageView
            Dim __ctrl As Telerik.Web.UI.RadPageView = New Telerik.Web.UI.RadPageView()
            Me.FolderDetailsPage = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "FolderDetailsPage"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control23())
            __parser.AddParsedSubObject(Me.__BuildControlLabel12())
            __parser.AddParsedSubObject(Me.__BuildControl__control24())
            __parser.AddParsedSubObject(Me.__BuildControlSites())
            __parser.AddParsedSubObject(Me.__BuildControl__control25())
            __parser.AddParsedSubObject(Me.__BuildControlLabel2())
            __parser.AddParsedSubObject(Me.__BuildControl__control26())
            __parser.AddParsedSubObject(Me.__BuildControlFolderID())
            __parser.AddParsedSubObject(Me.__BuildControl__control27())
            __parser.AddParsedSubObject(Me.__BuildControlLabel1())
            __parser.AddParsedSubObject(Me.__BuildControl__control28())
            __parser.AddParsedSubObject(Me.__BuildControlFolder())
            __parser.AddParsedSubObject(Me.__BuildControl__control29())
            __parser.AddParsedSubObject(Me.__BuildControlLabel3())
            __parser.AddParsedSubObject(Me.__BuildControl__control30())
            __parser.AddParsedSubObject(Me.__BuildControlDescription())
            __parser.AddParsedSubObject(Me.__BuildControl__control31())
            __parser.AddParsedSubObject(Me.__BuildControlLabel4())
            __parser.AddParsedSubObject(Me.__BuildControl__control32())
            __parser.AddParsedSubObject(Me.__BuildControlPermalink())
            __parser.AddParsedSubObject(Me.__BuildControl__control33())
            __parser.AddParsedSubObject(Me.__BuildControld_clip_button())
            __parser.AddParsedSubObject(Me.__BuildControl__control34())
            __parser.AddParsedSubObject(Me.__BuildControlPreventDragDrop())
            __parser.AddParsedSubObject(Me.__BuildControl__control38())
            __parser.AddParsedSubObject(Me.__BuildControlManageFolderPermissionsDiv())
            __parser.AddParsedSubObject(Me.__BuildControl__control52())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8228, 7403, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control53() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                        <!-- End of Folder Details Tab -->" & vbCrLf & vbCrLf & "                        <!-- Beginning of Guide Tab -->" & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15631, 151, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control54() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15833, 34, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control56() As Telerik.Web.UI.EditorCssFile
            Dim __ctrl As Telerik.Web.UI.EditorCssFile = New Telerik.Web.UI.EditorCssFile()
            __ctrl.Value = "~/App_Themes/EditorContentArea.css"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control55(ByVal __ctrl As Telerik.Web.UI.EditorCssFileCollection)
            __ctrl.Add(Me.__BuildControl__control56())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlRadEditor1() As Telerik.Web.UI.RadEditor
            Dim __ctrl As Telerik.Web.UI.RadEditor = New Telerik.Web.UI.RadEditor()
            Me.RadEditor1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RadEditor1"
            __ctrl.Skin = "Metro"
            __ctrl.Height = New System.Web.UI.WebControls.Unit(400, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.AutoResizeHeight = False
            __ctrl.Width = New System.Web.UI.WebControls.Unit(805, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.NewLineMode = Telerik.Web.UI.EditorNewLineModes.P
            __ctrl.ToolsFile = "~/App_Data/RadEditorToolbarBasic.xml"
            __ctrl.ToolbarMode = Telerik.Web.UI.EditorToolbarMode.Floating
            __ctrl.EnableResize = False
            __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None
            __ctrl.StripFormattingOnPaste = Telerik.Web.UI.EditorStripFormattingOptions.AllExceptNewLines
            __ctrl.EditModes = CType(System.Enum.ToObject(GetType(Telerik.Web.UI.EditModes), 5), Telerik.Web.UI.EditModes)
            __ctrl.ContentFilters = CType(System.Enum.ToObject(GetType(Telerik.Web.UI.EditorFilters), 98947), Telerik.Web.UI.EditorFilters)
            Me.__BuildControl__control55(__ctrl.CssFiles)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15867, 743, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control57() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16610, 30, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlGuidePage() As Telerik.Web.UI.RadPageView
            Dim __ctrl As Telerik.Web.UI.RadPageView = New Telerik.Web.UI.RadPageView()
            Me.GuidePage = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "GuidePage"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control54())
            __parser.AddParsedSubObject(Me.__BuildControlRadEditor1())
            __parser.AddParsedSubObject(Me.__BuildControl__control57())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15782, 880, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control58() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                        <!-- End of Guide Tab -->" & vbCrLf & vbCrLf & "                     <!-- Beginning of API Key Tab -->" & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16662, 133, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control59() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                        <div style=""padding: 10px;"">   " & vbCrLf & vbCrLf & "                             If you would like to manage permissions on this folder, or expose this Folders documents via the Passwordstate API, please generate an API Key and choose the settings as appropriate.<br /><br />" & vbCrLf & vbCrLf & "                                    <fieldset style=""width: 735px; padding-left: 7px; padding-bottom: 10px;"">" & vbCrLf & "                                    <legend>API Key</legend>" & vbCrLf & "                                     Click on the <strong>Generate New Key</strong> button below to create a new API Key for this Folder - this key will give 3rd party programs full access to the contents of this Folder.<br /><br />" & vbCrLf & "                                    <table cellpadding=""0"" cellspacing=""0"">" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td style=""width: 65px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16847, 887, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlLabel5() As System.Web.UI.WebControls.Label
            Dim __ctrl As System.Web.UI.WebControls.Label = New System.Web.UI.WebControls.Label()
            Me.Label5 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label5"
            __ctrl.Text = "API Key"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17734, 65, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control60() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17799, 101, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlAPIKey() As System.Web.UI.WebControls.TextBox
            Dim __ctrl As System.Web.UI.WebControls.TextBox = New System.Web.UI.WebControls.TextBox()
            Me.APIKey = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "APIKey"
            __ctrl.Width = New System.Web.UI.WebControls.Unit(300, System.Web.UI.WebControls.UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17900, 68, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control61() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                                 ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17968, 51, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control62() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("Generate New Key")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18095, 16, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlGenerateNewKeyButton() As System.Web.UI.WebControls.LinkButton
            Dim __ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            Me.GenerateNewKeyButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "GenerateNewKeyButton"
            __ctrl.CssClass = "stLink2"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control62())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18019, 109, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control63() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                      </table>" & vbCrLf & "                                    </fieldset>" & vbCrLf & vbCrLf & "                                    <br /><br />" & vbCrLf & "                                   " & vbCrLf & "                                <fieldset style=""height: 100%;"">" & vbCrLf & "                              <legend class=""title"">API Allowed IP Ranges</legend>" & vbCrLf & "                                Specify the Allowed IP Ranges for this Folder when making calls via the Passwordstate API - a HTTP Status Code 403 (Forbidden) will be return if outside of these IP Range(s).<br /><br />" & vbCrLf & "                                <strong>Note 1:</strong> You can specify ranges in the format of 192.168.1.*, 192.168.*.*, 192.*.*.*, 192.168.1.1-192.168.2.254, or you can specify individual IP Addresses such as 192.168.1.50<br />" & vbCrLf & "                                <strong>Note 2:</strong> Specify one IP Address or range per line<br />" & vbCrLf & "                                <strong>Note 3:</strong> If making a call which retrieves data from multiple Folders/Password Lists (using the System Wide API Key), no data will be returned for this Folder if the IP Address is invalid<br />" & vbCrLf & "                                <strong>Note 4:</strong> You can also set Allowed IP Ranges for all Folders/Password Lists from the screen Administration -> Passwordstate Administration -> System Settings -> Allowed IP Ranges tab<br /><br />" & vbCrLf & "                                 <table cellpadding=""0"" cellspacing=""0"">" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td valign=""top"" style=""height: 35px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18128, 1673, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlAPIAllowedIPRanges() As System.Web.UI.WebControls.TextBox
            Dim __ctrl As System.Web.UI.WebControls.TextBox = New System.Web.UI.WebControls.TextBox()
            Me.APIAllowedIPRanges = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "APIAllowedIPRanges"
            __ctrl.Width = New System.Web.UI.WebControls.Unit(730, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.TextMode = System.Web.UI.WebControls.TextBoxMode.MultiLine
            __ctrl.Rows = 7
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19801, 110, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control64() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </table>" & vbCrLf & "                            </fieldset>" & vbCrLf & "                              <br />" & vbCrLf & "                        </div>" & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19911, 265, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlAPIKeyPage() As Telerik.Web.UI.RadPageView
            Dim __ctrl As Telerik.Web.UI.RadPageView = New Telerik.Web.UI.RadPageView()
            Me.APIKeyPage = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "APIKeyPage"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control59())
            __parser.AddParsedSubObject(Me.__BuildControlLabel5())
            __parser.AddParsedSubObject(Me.__BuildControl__control60())
            __parser.AddParsedSubObject(Me.__BuildControlAPIKey())
            __parser.AddParsedSubObject(Me.__BuildControl__control61())
            __parser.AddParsedSubObject(Me.__BuildControlGenerateNewKeyButton())
            __parser.AddParsedSubObject(Me.__BuildControl__control63())
            __parser.AddParsedSubObject(Me.__BuildControlAPIAllowedIPRanges())
            __parser.AddParsedSubObject(Me.__BuildControl__control64())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16795, 3403, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control65() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                <!-- End of API Key Tab -->" & vbCrLf & vbCrLf & "                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20198, 75, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlRadMultiPage1() As Telerik.Web.UI.RadMultiPage
            Dim __ctrl As Telerik.Web.UI.RadMultiPage = New Telerik.Web.UI.RadMultiPage()
            Me.RadMultiPage1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RadMultiPage1"
            __ctrl.SelectedIndex = 0
            __ctrl.Width = New System.Web.UI.WebControls.Unit(815, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.CssClass = "multiPage"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control22())
            __parser.AddParsedSubObject(Me.__BuildControlFolderDetailsPage())
            __parser.AddParsedSubObject(Me.__BuildControl__control53())
            __parser.AddParsedSubObject(Me.__BuildControlGuidePage())
            __parser.AddParsedSubObject(Me.__BuildControl__control58())
            __parser.AddParsedSubObject(Me.__BuildControlAPIKeyPage())
            __parser.AddParsedSubObject(Me.__BuildControl__control65())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8019, 12277, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control66() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                </td></tr>" & vbCrLf & "                <tr><td align=""right"" style=""padding-top: 8px;"">" & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20296, 116, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control67() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("Save")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20478, 4, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlSaveButton() As System.Web.UI.WebControls.LinkButton
            Dim __ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            Me.SaveButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "SaveButton"
            __ctrl.CssClass = "stLink2"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control67())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20412, 87, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control68() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20499, 22, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control69() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("Save and Close")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20642, 14, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlSaveAndCloseButton() As System.Web.UI.WebControls.LinkButton
            Dim __ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            Me.SaveAndCloseButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "SaveAndCloseButton"
            __ctrl.CssClass = "stLink2"
            __ctrl.ToolTip = "Save and return to the previous page"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control69())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20521, 152, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control70() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20673, 22, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control71() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("View Permissions")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20797, 16, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlViewPermissionsButton() As System.Web.UI.WebControls.LinkButton
            Dim __ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            Me.ViewPermissionsButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ViewPermissionsButton"
            __ctrl.CssClass = "stLink2"
            __ctrl.CausesValidation = False
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control71())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20695, 135, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control72() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20830, 22, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control73() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("Convert Permission Model")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20957, 24, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlConvertPermissionsButton() As System.Web.UI.WebControls.LinkButton
            Dim __ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            Me.ConvertPermissionsButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ConvertPermissionsButton"
            __ctrl.CssClass = "stLink2"
            __ctrl.CausesValidation = False
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control73())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20852, 146, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control74() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20998, 22, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control75() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("Disable Propagation")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21170, 19, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlDisablePropagationButton() As System.Web.UI.WebControls.LinkButton
            Dim __ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            Me.DisablePropagationButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "DisablePropagationButton"
            __ctrl.CssClass = "stLink2"
            __ctrl.CausesValidation = False
            __ctrl.OnClientClick = "return DisablePropagation();"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control75())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21020, 186, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control76() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21206, 22, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control77() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("Delete")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21367, 6, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlDeleteButton() As System.Web.UI.WebControls.LinkButton
            Dim __ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            Me.DeleteButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "DeleteButton"
            __ctrl.CssClass = "stLink2"
            __ctrl.CausesValidation = False
            __ctrl.OnClientClick = "return DeleteButtonClicked();"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control77())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21228, 162, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control78() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21390, 22, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control79() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("Cancel")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21544, 6, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlCancelButton() As System.Web.UI.WebControls.LinkButton
            Dim __ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            Me.CancelButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "CancelButton"
            __ctrl.CssClass = "stLink2"
            __ctrl.CausesValidation = False
            __ctrl.OnClientClick = "CancelButtonClicked();"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control79())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21412, 155, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control80() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                </td></tr>" & vbCrLf & "                </table>" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21567, 64, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlRequiredFieldValidator1() As System.Web.UI.WebControls.RequiredFieldValidator
            Dim __ctrl As System.Web.UI.WebControls.RequiredFieldValidator = New System.Web.UI.WebControls.RequiredFieldValidator()
            Me.RequiredFieldValidator1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RequiredFieldValidator1"
            __ctrl.ControlToValidate = "Folder"
            __ctrl.Display = System.Web.UI.WebControls.ValidatorDisplay.None
            __ctrl.ErrorMessage = "Folder is a required field"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21631, 185, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control81() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21816, 10, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlValidationSummary1() As System.Web.UI.WebControls.ValidationSummary
            Dim __ctrl As System.Web.UI.WebControls.ValidationSummary = New System.Web.UI.WebControls.ValidationSummary()
            Me.ValidationSummary1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ValidationSummary1"
            __ctrl.Height = New System.Web.UI.WebControls.Unit(67, System.Web.UI.WebControls.UnitType.Pixel)
            __ctrl.ShowMessageBox = True
            __ctrl.ShowSummary = False
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21826, 120, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control82() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "        </div>" & vbCrLf & "            </div>" & vbCrLf & "       ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21946, 47, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            Dim __ctrl As Telerik.Web.UI.RadAjaxPanel = New Telerik.Web.UI.RadAjaxPanel()
            Me.MainPanel = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "MainPanel"
            __ctrl.Width = New System.Web.UI.WebControls.Unit(100, System.Web.UI.WebControls.UnitType.Percentage)
            __ctrl.Height = New System.Web.UI.WebControls.Unit(100, System.Web.UI.WebControls.UnitType.Percentage)
            __ctrl.CssClass = "mainPanel"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control15())
            __parser.AddParsedSubObject(Me.__BuildControlImage2())
            __parser.AddParsedSubObject(Me.__BuildControl__control16())
            __parser.AddParsedSubObject(Me.__BuildControlRadTabStrip1())
            __parser.AddParsedSubObject(Me.__BuildControl__control21())
            __parser.AddParsedSubObject(Me.__BuildControlRadMultiPage1())
            __parser.AddParsedSubObject(Me.__BuildControl__control66())
            __parser.AddParsedSubObject(Me.__BuildControlSaveButton())
            __parser.AddParsedSubObject(Me.__BuildControl__control68())
            __parser.AddParsedSubObject(Me.__BuildControlSaveAndCloseButton())
            __parser.AddParsedSubObject(Me.__BuildControl__control70())
            __parser.AddParsedSubObject(Me.__BuildControlViewPermissionsButton())
            __parser.AddParsedSubObject(Me.__BuildControl__control72())
            __parser.AddParsedSubObject(Me.__BuildControlConvertPermissionsButton())
            __parser.AddParsedSubObject(Me.__BuildControl__control74())
            __parser.AddParsedSubObject(Me.__BuildControlDisablePropagationButton())
            __parser.AddParsedSubObject(Me.__BuildControl__control76())
            __parser.AddParsedSubObject(Me.__BuildControlDeleteButton())
            __parser.AddParsedSubObject(Me.__BuildControl__control78())
            __parser.AddParsedSubObject(Me.__BuildControlCancelButton())
            __parser.AddParsedSubObject(Me.__BuildControl__control80())
            __parser.AddParsedSubObject(Me.__BuildControlRequiredFieldValidator1())
            __parser.AddParsedSubObject(Me.__BuildControl__control81())
            __parser.AddParsedSubObject(Me.__BuildControlValidationSummary1())
            __parser.AddParsedSubObject(Me.__BuildControl__control82())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6486, 15530, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control83() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "        </div>" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22016, 28, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlOriginalSiteID() As System.Web.UI.WebControls.TextBox
            Dim __ctrl As System.Web.UI.WebControls.TextBox = New System.Web.UI.WebControls.TextBox()
            Me.OriginalSiteID = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "OriginalSiteID"
            __ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22044, 78, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control84() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22122, 6, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlForm = New System.Web.UI.HtmlControls.HtmlForm()
            Me.form1 = __ctrl
            __ctrl.ID = "form1"
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control7())
            __parser.AddParsedSubObject(Me.__BuildControlRadScriptManager1())
            __parser.AddParsedSubObject(Me.__BuildControl__control8())
            __parser.AddParsedSubObject(Me.__BuildControlRadAjaxManager1())
            __parser.AddParsedSubObject(Me.__BuildControl__control14())
            __parser.AddParsedSubObject(Me.__BuildControlMainPanel())
            __parser.AddParsedSubObject(Me.__BuildControl__control83())
            __parser.AddParsedSubObject(Me.__BuildControlOriginalSiteID())
            __parser.AddParsedSubObject(Me.__BuildControl__control84())
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5702, 16433, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control85() As System.Web.UI.LiteralControl
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22135, 18, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControlTree(ByVal __ctrl As passwords_shared_editfolder_aspx)
            __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
            Me.InitializeCulture()
            Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(Me.__BuildControl__control2())
            __parser.AddParsedSubObject(Me.__BuildControlHead1())
            __parser.AddParsedSubObject(Me.__BuildControl__control6())
            __parser.AddParsedSubObject(Me.__BuildControlform1())
            __parser.AddParsedSubObject(Me.__BuildControl__control85())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(passwords_shared_editfolder_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(passwords_shared_editfolder_aspx.__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1065033023
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
