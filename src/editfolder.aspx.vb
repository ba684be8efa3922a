Imports System.Reflection
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI
Imports System.Web.Profile
Imports System.Web.SessionState
Imports Passwordstate
Imports Passwordstate.Common
Imports Passwordstate.Crypto
Imports Passwordstate.PasswordList
Imports Passwordstate.SiteLocation
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports Ganss


Partial Class passwords_shared_editfolder
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Every step here runs only on the first request. On postbacks the controls keep their posted
    ''' state, so the click handlers read what the user edited. QuerySites must run before
    ''' PopulateFields so the stored SiteID has an item to select. HideShowButtons must come after
    ''' PopulateFields because it reads ManualFolderPermissions.SelectedValue.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.Page.IsPostBack = False Then

            QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = Environment.NewLine & ReturnCSSStyling()

            ' Clears the permission flags held in session for any folder edited earlier.
            ' HideShowButtons and PopulateFields then store fresh values for this folder, and the
            ' later checks and ConvertPermissionsButton_Click read those.
            Session.Remove("InheritingPermissions")
            Session.Remove("ManualFolderPermissions")
            Session.Remove("PropagatePermissions")

            If Request.QueryString("ContextMenu") = "True" Then
                ' When the page is opened from the context menu, the folder ID arrives in the
                ' SortSeed query value and is passed through XORDecryption with a fixed key
                ' argument. Otherwise the PasswordListID already in session is used. Everything
                ' below works on that session value.
                Session("PasswordListID") = XORDecryption("9119", Request.QueryString("SortSeed"))
            End If

            If Session("NavigatedFromAdministration") = "True" Then
                ' do nothing
            Else
                ' An empty result means the user has no access row for this folder, so the page
                ' redirects before any field is loaded. Users arriving from administration skip
                ' this check.
                Dim dt As DataTable = QueryPasswordListAccess(New String() {Session("PasswordListID")})

                If dt.Rows.Count = 0 Then
                    ' The single-argument Redirect ends the response, so nothing after it runs for
                    ' this request.
                    Response.Redirect("/error/insufficientpermissions.aspx")
                End If
                dt.Dispose()
            End If

            QuerySites()
            PopulateFields()

            ' The ViewPermissionsButton visibility set here is overwritten a few steps later by
            ' the NavigatedFrom check. Only the permissions section stays hidden because of this
            ' flag.
            If Session("ShowManageFolderPermissions") = False Then
                ManageFolderPermissionsDiv.Visible = False
                ViewPermissionsButton.Visible = False
            End If

            HideShowButtons()


            ' Deletion is blocked while children exist. Clearing OnClientClick drops any
            ' client-side click script, so the disabled link does nothing in the browser. This
            ' runs after HideShowButtons, so it also overrides the administration re-enable done
            ' there.
            If HadNestedNode(Session("PasswordListID")) Then
                DeleteButton.Enabled = False
                DeleteButton.ToolTip = "You cannot delete a Folder if it has nested Password Lists or Folders beneath it."
                DeleteButton.OnClientClick = Nothing
                DeleteButton.CssClass = "stLink2_Disabled"
            End If

            ' PopulateFields has already selected the stored SiteID, so this locks the combo for
            ' any folder whose saved site is not Internal ("0"). A folder can therefore move from
            ' Internal to a site only once.
            If Sites.SelectedValue <> "0" Then
                Sites.Enabled = False
                Sites.ToolTip = "You cannot change the Site Location once it has been set to something other than 'Internal'."
            End If


            ' The tab and its page view are selected together so the visible tab header matches
            ' the content shown.
            If Request.QueryString("EditGuide") = "True" Then
                RadTabStrip1.FindTabByText("Guide").Selected = True
                RadMultiPage1.FindPageViewByID("GuidePage").Selected = True
            End If


            ' This key ("NavigatedFrom") differs from "NavigatedFromAdministration" used
            ' elsewhere. It alone decides the final visibility of the view-permissions button.
            If Session("NavigatedFrom") = "Administration" Then
                ViewPermissionsButton.Visible = True
            Else
                ViewPermissionsButton.Visible = False
            End If

            ' Without the API Permissions feature, the key field and the generator are both
            ' disabled. The key stored in the record still displays read-only.
            If Not FeaturePermission.QueryFeaturesAccess("API Permissions", Session("UserID")) Then
                APIKey.Enabled = False
                APIKey.ToolTip = "This feature has been disabled for your account by the Passwordstate Security Administrators"
                GenerateNewKeyButton.ToolTip = "This feature has been disabled for your account by the Passwordstate Security Administrators"
                GenerateNewKeyButton.Enabled = False
                GenerateNewKeyButton.OnClientClick = Nothing
                GenerateNewKeyButton.CssClass = "stLink2_Disabled"
            End If


            ' This runs last, so for a passive node it disables Save, Save and Close and Delete
            ' even when HideShowButtons re-enabled them for administration users.
            If Session("PassiveNode") = True Then
                ' Save Button
                SaveButton.Enabled = False
                SaveButton.OnClientClick = Nothing
                SaveButton.CssClass = "stLink2_Disabled"

                ' Save and Close Button
                SaveAndCloseButton.Enabled = False
                SaveAndCloseButton.OnClientClick = Nothing
                SaveAndCloseButton.CssClass = "stLink2_Disabled"

                ' Delete Button
                DeleteButton.Enabled = False
                DeleteButton.OnClientClick = Nothing
                DeleteButton.CssClass = "stLink2_Disabled"

                ' Disable Propagation Option 
                DisablePropagationButton.Visible = False
            End If

        End If


    End Sub

    Protected Sub GenerateNewKeyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GenerateNewKeyButton.Click
        ' Minimum and maximum length are both 32, so the key is always 32 characters. "abcdef" is
        ' passed as a character-set argument. The new key is only put in the text box and is
        ' stored only when a save button is clicked.
        APIKey.Text = RandomPassword.Generate(True, False, 32, 32, False, False, True, False, False, True, "abcdef", False, "", 1, 8, "P", "D", 0, "", False, "")
    End Sub

    ''' <summary>
    ''' Site locations are added in query order, and then "Internal" with value "0" is inserted at
    ''' index 0 and pre-selected. For example, sites A (3) and B (5) give Internal(0), A(3), B(5).
    ''' Internal stays the selection until PopulateFields applies the folder's SiteID.
    ''' </summary>
    Sub QuerySites()
        Dim dt As DataTable

        dt = QuerySiteLocations(New String() {""})

        Dim i As Integer = 0

        For Each dr As DataRow In dt.Rows
            Dim rcbi As New Telerik.Web.UI.RadComboBoxItem
            rcbi.Text = dr("SiteLocation").ToString
            rcbi.Value = dr("SiteID")
            Sites.Items.Insert(i, rcbi)
            i = i + 1
        Next

        Dim rcbi2 As New Telerik.Web.UI.RadComboBoxItem
        rcbi2.Text = "Internal"
        rcbi2.Value = "0"
        rcbi2.Selected = True
        Sites.Items.Insert(0, rcbi2)
        Sites.DataBind()

        dt.Dispose()

    End Sub

    ''' <summary>
    ''' Sets the state of the action buttons from the user's permission letter for this folder.
    ''' Access starts as "G", so a user with no access row falls into the read-only block below.
    ''' Only "A" reaches the permission-model options, and any letter other than V, G, M or A leaves
    ''' the buttons as declared in markup.
    ''' </summary>
    Sub HideShowButtons()

        Dim Access As String = "G"
        Dim TopLevelFolder As Boolean = True
        Dim Propagate As Boolean = False

        Dim dt As DataTable = QueryPasswordListAccess(New String() {Session("PasswordListID")})

        If dt.Rows.Count = 0 Then
            ' Save Button
            SaveButton.Enabled = False
            SaveButton.OnClientClick = Nothing
            SaveButton.CssClass = "stLink2_Disabled"

            ' Delete Button
            DeleteButton.Enabled = False
            DeleteButton.OnClientClick = Nothing
            DeleteButton.CssClass = "stLink2_Disabled"

            ' View Permissions Button
            ViewPermissionsButton.Enabled = False
            ViewPermissionsButton.OnClientClick = Nothing
            ViewPermissionsButton.CssClass = "stLink2_Disabled"


            ' Disable Propagation Option 
            DisablePropagationButton.Visible = False
        Else
            Dim dr As DataRow
            ' If several rows come back, the last row's values win for Access, Propagate and the
            ' session keys.
            For Each dr In dt.Rows
                Access = dr("Permissions")
                Session("FolderPermissions") = Access
                Propagate = dr("PropagatePermissions")
                Session("PropagatePermissions") = dr("PropagatePermissions")
                ' The parent's propagation state is cached in session. Both the inheritance
                ' notices below and the DisablePropagationButton rule read it.
                Session("ParentFolderPropagatingPermissions") = CheckIfParentFolderPropagatingPermissions(dr("ParentListID").ToString, False)
                ' A ParentListID of "0" marks a folder at the top of the tree.
                If dr("ParentListID").ToString = "0" Then
                    TopLevelFolder = True
                Else
                    TopLevelFolder = False
                End If
            Next
        End If

        If Access = "V" Or Access = "G" Or Access = "M" Then
            ' Save Button
            SaveButton.Enabled = False
            SaveButton.OnClientClick = Nothing
            SaveButton.CssClass = "stLink2_Disabled"

            ' Save and Close Button
            SaveAndCloseButton.Enabled = False
            SaveAndCloseButton.OnClientClick = Nothing
            SaveAndCloseButton.CssClass = "stLink2_Disabled"

            ' Delete Button
            DeleteButton.Enabled = False
            DeleteButton.OnClientClick = Nothing
            DeleteButton.CssClass = "stLink2_Disabled"

            ' Convert Permissions Button
            ConvertPermissionsButton.Enabled = False
            ConvertPermissionsButton.OnClientClick = Nothing
            ConvertPermissionsButton.CssClass = "stLink2_Disabled"

            ' Disable Propagation Option 
            DisablePropagationButton.Enabled = False
            DisablePropagationButton.OnClientClick = Nothing
            DisablePropagationButton.CssClass = "stLink2_Disabled"

            ManualFolderPermissions.Enabled = False
            PreventDragDrop.Enabled = False

            ' Disable Propagation Option 
            DisablePropagationButton.Visible = False
        End If

        ' Three cases apply here. If the folder does not propagate and propagation is allowed,
        ' Convert is shown but enabled only when manual folder permissions are on. If the folder
        ' propagates, the manual-permissions section is hidden and one notice is shown: Div2 for a
        ' top-level folder, Div1 when the parent also propagates, and Div3 otherwise. In all other
        ' cases Convert stays hidden.
        If Access = "A" Then
            If Propagate = False And Session("AllowPermissionProp") = True Then
                ' Convert Permissions Button
                ConvertPermissionsButton.Visible = True

                If ManualFolderPermissions.SelectedValue = True Then
                    ConvertPermissionsButton.Enabled = True
                    ConvertPermissionsButton.Attributes("OnClick") = ""
                    ConvertPermissionsButton.CssClass = "stLink2"
                Else
                    ConvertPermissionsButton.Enabled = False
                    ConvertPermissionsButton.OnClientClick = Nothing
                    ConvertPermissionsButton.CssClass = "stLink2_Disabled"
                End If
            Else
                ConvertPermissionsButton.Visible = False

                If Propagate Then
                    ManualFolderPermissionsDiv.Visible = False

                    If TopLevelFolder Then
                        InheritPermissionsDiv1.Visible = False
                        InheritPermissionsDiv2.Visible = True
                        InheritPermissionsDiv3.Visible = False
                    Else
                        If Session("ParentFolderPropagatingPermissions") = "True" Then
                            InheritPermissionsDiv1.Visible = True
                            InheritPermissionsDiv2.Visible = False
                            InheritPermissionsDiv3.Visible = False
                        Else
                            InheritPermissionsDiv1.Visible = False
                            InheritPermissionsDiv2.Visible = False
                            InheritPermissionsDiv3.Visible = True
                        End If
                    End If
                Else
                    If Session("AllowPermissionProp") = True And ManualFolderPermissions.SelectedValue = True Then
                        ConvertPermissionsButton.Visible = True
                    End If

                End If
            End If
        End If


        ' This always resets the button, whatever the branches above set. It is shown only for the
        ' folder where propagation starts: the folder propagates and its parent does not. A child
        ' of a propagating parent never shows it.
        DisablePropagationButton.Visible = False
        If Session("PropagatePermissions") = True And Session("ParentFolderPropagatingPermissions") = False Then
            DisablePropagationButton.Visible = True
        End If

        dt.Dispose()

        ' Arriving from administration re-enables Save, Save and Close, Delete, View Permissions
        ' and the two option lists, whatever the permission letter. Convert and DisablePropagation
        ' are not touched. Page_Load may still disable Delete for nested nodes and disable all
        ' three save/delete buttons for passive nodes.
        If Session("NavigatedFromAdministration") = "True" Then
            ' Save Button
            SaveButton.Enabled = True
            SaveButton.Attributes("OnClick") = ""
            SaveButton.CssClass = "stLink2"

            ' Save and close Button
            SaveAndCloseButton.Enabled = True
            SaveAndCloseButton.Attributes("OnClick") = ""
            SaveAndCloseButton.CssClass = "stLink2"

            ' Delete Button
            DeleteButton.Enabled = True
            DeleteButton.Attributes("OnClick") = ""
            DeleteButton.CssClass = "stLink2"

            ' View Permissions Button
            ViewPermissionsButton.Enabled = True
            ViewPermissionsButton.Attributes("OnClick") = ""
            ViewPermissionsButton.CssClass = "stLink2"

            ManualFolderPermissions.Enabled = True
            PreventDragDrop.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the folder record into the controls. It runs on first load and again after Save to
    ''' show the stored values. The name is kept in Session("PasswordList") and the site in
    ''' OriginalSiteID so the save handlers can detect a rename or a site move. The Guide HTML
    ''' passes through the Ganss HtmlSanitizer before it is placed in the editor.
    ''' </summary>
    Sub PopulateFields()
        Dim dt As DataTable = QueryPasswordLists(New String() {Session("PasswordListID")})

        If dt.Rows.Count = 0 Then
            ' Records the page and method name for the record-not-found page. The False argument
            ' lets the current request continue, so Page_Load keeps running after this returns.
            HttpContext.Current.Session("FunctionCall") = "Page = " & Page.Request.Url.AbsolutePath & ", Method = " & MethodBase.GetCurrentMethod.Name
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else
            Dim dr As DataRow
            For Each dr In dt.Rows
                Session("PasswordList") = dr("PasswordList").ToString

                FolderID.Text = dr("PasswordListID").ToString
                Folder.Text = dr("PasswordList").ToString
                Description.Text = dr("Description").ToString

                Sites.SelectedValue = dr("SiteID").ToString
                OriginalSiteID.Text = dr("SiteID").ToString

                PreventDragDrop.SelectedValue = dr("PreventDragDrop")

                ManualFolderPermissions.SelectedValue = dr("ManualFolderPermissions")
                Session("ManualFolderPermissions") = dr("ManualFolderPermissions")

                ' With no custom permalink, folder 42 gives SiteURL & "/fid=42". A custom value
                ' "ops" gives SiteURL & "/fid=ops".
                If dr("CustomPermalink").ToString = "" Then
                    Permalink.Text = Session("SiteURL") & "/fid=" & Session("PasswordListID")
                Else
                    Permalink.Text = Session("SiteURL") & "/fid=" & dr("CustomPermalink").ToString
                End If

                APIKey.Text = dr("APIKey").ToString
                APIAllowedIPRanges.Text = dr("APIAllowedIPRanges").ToString

                '' Xss sanitiser
                ' Setting up the sanitizer
                Dim sanitizer = New Ganss.XSS.HtmlSanitizer()

                ' Santizing the content
                RadEditor1.Content = sanitizer.Sanitize(dr("Guide").ToString)
            Next
        End If
        dt.Dispose()
    End Sub

    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' Site is not part of UpdateFolder; a site change is applied separately below. The rename
        ' and site checks compare against values captured by the last PopulateFields, so
        ' PopulateFields must run only after them, because it overwrites both.
        UpdateFolder(Session("PasswordListID"), Folder.Text, Description.Text, PreventDragDrop.SelectedValue, ManualFolderPermissions.SelectedValue, RadEditor1.Content, APIKey.Text, APIAllowedIPRanges.Text, Permalink.Text)

        If ManualFolderPermissions.SelectedValue = True Then
            ConvertPermissionsButton.Enabled = True
            ConvertPermissionsButton.Attributes("OnClick") = ""
            ConvertPermissionsButton.CssClass = "stLink2"
        Else
            ConvertPermissionsButton.Enabled = False
            ConvertPermissionsButton.OnClientClick = Nothing
            ConvertPermissionsButton.CssClass = "stLink2_Disabled"
        End If

        If Session("PasswordList") <> Folder.Text Then
            ' Only a changed name triggers the tree-path update, for example when "Ops" is renamed
            ' to "Operations".
            UpdateTreePath(Session("PasswordListID"))
        End If

        If OriginalSiteID.Text <> Sites.SelectedValue Then
            ' The site combo is locked once it is not Internal, so this fires only when a folder
            ' moves from "0" to a site. The move covers the nested password lists and folders.
            UpdateSiteIDNestedPasswordListsFolders(Session("PasswordListID"), Sites.SelectedValue)
        End If

        PopulateFields()

        Dim Script As String
        Script = "displayPopupMessage('Changes to Folder successfully saved.')"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "CloseWindow", Script, True)
    End Sub

    Protected Sub SaveAndCloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAndCloseButton.Click
        ' Performs the same writes as SaveButton_Click but skips the refresh. Control is handed to
        ' the client-side FolderSaved script instead, and it shares the "CloseWindow" script key.
        UpdateFolder(Session("PasswordListID"), Folder.Text, Description.Text, PreventDragDrop.SelectedValue, ManualFolderPermissions.SelectedValue, RadEditor1.Content, APIKey.Text, APIAllowedIPRanges.Text, Permalink.Text)

        If Session("PasswordList") <> Folder.Text Then
            UpdateTreePath(Session("PasswordListID"))
        End If

        If OriginalSiteID.Text <> Sites.SelectedValue Then
            UpdateSiteIDNestedPasswordListsFolders(Session("PasswordListID"), Sites.SelectedValue)
        End If


        Dim Script As String
        Script = "FolderSaved();"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "CloseWindow", Script, True)
    End Sub

    Protected Sub DeleteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        ' No client script is registered afterwards, so the page just posts back once the folder
        ' is deleted.
        DeleteFolder(Session("PasswordListID"))

    End Sub

    Protected Sub ViewPermissionsButton_Click(sender As Object, e As EventArgs) Handles ViewPermissionsButton.Click
        Response.Redirect("/passwords/shared/viewfolderpermissions.aspx")
    End Sub

    Protected Sub ConvertPermissionsButton_Click(sender As Object, e As EventArgs) Handles ConvertPermissionsButton.Click
        ' Reads the propagation flag stored by HideShowButtons on first load to choose between the
        ' two conversion pages.
        If Session("PropagatePermissions") = True Then
            Response.Redirect("convertpermissionmodel2.aspx")
        Else
            Response.Redirect("convertpermissionmodel.aspx")
        End If
    End Sub

    Private Sub ManualFolderPermissions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ManualFolderPermissions.SelectedIndexChanged
        ' When propagation is not allowed, Convert's visibility is left unchanged.
        If Session("AllowPermissionProp") = True Then
            If ManualFolderPermissions.SelectedValue = True Then
                ConvertPermissionsButton.Visible = True
            Else
                ConvertPermissionsButton.Visible = False
            End If
        End If
    End Sub

    Private Sub DisablePropagationButton_Click(sender As Object, e As EventArgs) Handles DisablePropagationButton.Click
        ' Each row returned for this folder with an empty second argument has its propagation
        ' switched off one by one. Which nodes are included depends on
        ' CFP_QueryNestedNodesToProcess.
        Dim dt As DataTable = CFP_QueryNestedNodesToProcess(Session("PasswordListID"), "")

        For Each dr As DataRow In dt.Rows
            DisablePermissionPropagation(dr("PasswordListID"))
        Next
        dt.Dispose()

        Dim Script As String
        Script = "PropagationDisabled();"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "CloseWindow", Script, True)
    End Sub


End Class
