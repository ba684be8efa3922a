Imports System.Net

' One test for each job of the Edit Folder page, driven over HTTP against the started site.
Public Class JobTests

    ''' <summary>
    ''' Each call makes a fresh user, grants them the given permission letters on the folder, and
    ''' opens the page as them. It fails the test unless the answer is 200 OK.
    ''' </summary>
    Public Shared Function Opened(ID As Integer, Permissions As String, Optional Query As String = "") As PageClient
        Dim User As String = NewUser()
        Grant(ID, User, Permissions)
        Dim Page As New PageClient(User)
        Assert.Equal(HttpStatusCode.OK, Page.Open(ID, Query))
        Return Page
    End Function

    <Fact>
    Public Sub OpenShowsTheFolderFromTheDatabase()
        ' RETURNING gives back the new site's ID, so the folder can point at a real site row.
        Dim SiteID As Integer = CInt(Scalar("INSERT INTO SiteLocations (SiteLocation) VALUES ('Perth') RETURNING SiteID"))
        ' The guide holds formatting tags and a script tag, and the last assertion expects only
        ' the formatting to reach the editor's field.
        Dim ID As Integer = AddFolder("Servers", 0, {"Description", "All servers", "SiteID", SiteID, "PreventDragDrop", False, "ManualFolderPermissions", True,
            "APIKey", "abc123", "APIAllowedIPRanges", "10.0.0.*", "Guide", "<p>Read <b>me</b></p><script>alert(1)</script>"})
        Dim Page As PageClient = Opened(ID, "A")
        Dim Fields As Dictionary(Of String, String) = Page.FormFields()

        Assert.Contains("value=""" & ID & """", Page.Element("FolderID"))
        Assert.Equal("Servers", Fields("Folder"))
        Assert.Equal("All servers", Fields("Description"))
        ' Option 0, Internal, is listed besides the site rows, and only the folder's own site
        ' carries selected.
        Assert.Matches("<option value=""0"">\s*Internal", Page.Html)
        Assert.Matches("<option value=""" & SiteID & """ selected=""selected"">\s*Perth", Page.Html)
        ' With no custom permalink stored, the field shows /fid= followed by the folder's ID.
        Assert.Equal("http://127.0.0.1:8080/fid=" & ID, Fields("Permalink"))
        Assert.Equal("False", Fields("PreventDragDrop"))
        Assert.Equal("True", Fields("ManualFolderPermissions"))
        Assert.Equal("abc123", Fields("APIKey"))
        Assert.Equal("10.0.0.*", Fields("APIAllowedIPRanges"))
        ' The editor's field holds its content URI-encoded, so it is decoded before comparing.
        Assert.Equal("<p>Read <b>me</b></p>", Uri.UnescapeDataString(Fields("RadEditor1")))
    End Sub

    <Fact>
    Public Sub ContextMenuChoosesTheFolderAndTheSessionKeepsIt()
        Dim First As Integer = AddFolder("First")
        Dim Second As Integer = AddFolder("Second")
        Dim Page As PageClient = Opened(First, "A")
        ' The same user, read back from the grant on the first folder, also gets rights on the
        ' second.
        Grant(Second, CStr(Scalar("SELECT UserID FROM PasswordListPermissions WHERE PasswordListID = @p0", First)), "A")

        ' The same client keeps its session cookie. After opening Second, a request to the bare
        ' page path still shows Second, so the chosen folder is held in the session.
        Page.Open(Second)
        Assert.Equal("Second", Page.FormFields()("Folder"))
        Assert.Equal(HttpStatusCode.OK, Page.Get(PageClient.PagePath))
        Assert.Equal("Second", Page.FormFields()("Folder"))
    End Sub

    <Fact>
    Public Sub EditGuideOpensOnTheGuideTab()
        Dim Page As PageClient = Opened(AddFolder("Guided"), "A", "&EditGuide=True")
        ' The tab strip's hidden field holds the selected index, so "1" is the second tab, and
        ' only the guide page view lacks display:none.
        Assert.Equal("1", Page.FormFields()("RadTabStrip1"))
        Assert.DoesNotContain("display:none", Page.Element("GuidePage"))
        Assert.Contains("display:none", Page.Element("FolderDetailsPage"))
    End Sub

    <Fact>
    Public Sub RulesOnOpenLockWhatTheUserMayNotChange()
        Dim ID As Integer = AddFolder("Locked", 0, {"SiteID", CInt(Scalar("INSERT INTO SiteLocations (SiteLocation) VALUES ('Oslo') RETURNING SiteID"))})
        AddFolder("Nested", ID)
        ' With a "V" grant on a folder that has a nested folder, every save, delete and settings
        ' control is disabled. The delete button and the site list carry text saying why.
        Dim Page As PageClient = Opened(ID, "V")
        For Each Button As String In {"SaveButton", "SaveAndCloseButton", "DeleteButton", "ManualFolderPermissions_0", "PreventDragDrop_0", "Sites"}
            Assert.True(Page.IsDisabled(Button), Button)
        Next
        Assert.Contains("nested Password Lists or Folders", Page.Element("DeleteButton"))
        Assert.Contains("Site Location", Page.Element("Sites"))
    End Sub

    <Fact>
    Public Sub SignInIsAskedForAndLeadsBackToThePage()
        Dim Page As New PageClient
        ' A fresh client has no UserID in its session, so QuerySessionStatus redirects.
        ' HttpUtility.UrlEncode writes the slashes as lower-case %2f.
        Assert.Equal(HttpStatusCode.Redirect, Page.Get(PageClient.PagePath))
        Assert.Equal("/signin.aspx?ReturnUrl=%2fpasswords%2fshared%2feditfolder.aspx", Page.Location)
        Page.Get(Page.Location)
        ' Posting a UserID to the sign-in page stores it in the session and redirects back to
        ' ReturnUrl.
        Assert.Equal(HttpStatusCode.Redirect, Page.PostBack("", New Dictionary(Of String, String) From {{"UserID", NewUser()}}))
        Assert.Equal(PageClient.PagePath, Page.Location)
    End Sub

    <Fact>
    Public Sub GenerateNewKeyPutsANewKeyInTheField()
        Dim Page As PageClient = Opened(AddFolder("Keyed", 0, {"APIKey", "old"}), "A")
        Assert.Equal(HttpStatusCode.OK, Page.PostBack("GenerateNewKeyButton"))
        ' The new key is 32 lower-case hex digits, replacing "old".
        Assert.Matches("^[0-9a-f]{32}$", Page.FormFields()("APIKey"))
    End Sub

    <Fact>
    Public Sub SaveUpdatesTheFolderAndEverythingBeneathIt()
        Dim SiteID As Integer = CInt(Scalar("INSERT INTO SiteLocations (SiteLocation) VALUES ('Rome') RETURNING SiteID"))
        Dim Top As Integer = AddFolder("Top", 0, {"TreePath", "\Top"})
        ' The ranges hold a CRLF line break, which the final check expects to come back unchanged
        ' after the save.
        Dim ID As Integer = AddFolder("Old", Top, {"TreePath", "\Top\Old", "APIAllowedIPRanges", "10.0.0.1" & vbCrLf & "192.168.1.*"})
        Dim Child As Integer = AddFolder("Child", ID, {"TreePath", "\Top\Old\Child"})
        Dim Grandchild As Integer = AddFolder("Grandchild", Child, {"TreePath", "\Top\Old\Child\Grandchild"})
        Dim Page As PageClient = Opened(ID, "A")
        ' The 16 hex digits repeated four times make a 64-character key.
        Dim Key As String = String.Concat(Enumerable.Repeat("0123456789abcdef", 4))

        ' The permalink ends in "new-" and the ID, which differs from the ID, so UpdateFolder
        ' stores it as the custom permalink.
        Assert.Equal(HttpStatusCode.OK, Page.PostBack("SaveButton", New Dictionary(Of String, String) From {
            {"Folder", "New"}, {"Description", "Renamed"}, {"Sites", SiteID.ToString}, {"PreventDragDrop", "False"},
            {"APIKey", Key}, {"RadEditor1", Uri.EscapeDataString("<p>How to</p>")},
            {"Permalink", "http://127.0.0.1:8080/fid=new-" & ID}}))

        ' concat_ws joins the columns with '|'. PostgreSQL prints the Boolean as "false", so it is
        ' turned into "False" to match.
        Assert.Equal("New|Renamed|False|" & Key & "|10.0.0.1" & vbCrLf & "192.168.1.*|<p>How to</p>|new-" & ID, Scalar("SELECT concat_ws('|', PasswordList, Description, " &
            "PreventDragDrop::text, APIKey, APIAllowedIPRanges, Guide, CustomPermalink) FROM PasswordLists WHERE PasswordListID = @p0", ID).Replace("false", "False"))
        ' Renaming Old to New rewrites the paths two levels down: '\Top\Old\Child\Grandchild'
        ' becomes '\Top\New\Child\Grandchild'.
        Assert.Equal("\Top\New\Child\Grandchild", Scalar("SELECT TreePath FROM PasswordLists WHERE PasswordListID = @p0", Grandchild))
        ' All three nodes of the saved subtree must now have the Rome site, while Top above them
        ' keeps site 0.
        Assert.Equal(0L, Scalar("SELECT count(*) FROM PasswordLists WHERE PasswordListID IN (@p0, @p1, @p2) AND SiteID <> @p3", ID, Child, Grandchild, SiteID))
        Assert.Equal(0L, Scalar("SELECT count(*) FROM PasswordLists WHERE PasswordListID = @p0 AND SiteID <> 0", Top))
        Assert.Equal("New", Page.FormFields()("Folder"))
        Assert.Contains("displayPopupMessage('Changes to Folder successfully saved.')", Page.Html)
    End Sub

    <Fact>
    Public Sub SaveAndCloseUpdatesTheFolderAndLeaves()
        Dim ID As Integer = AddFolder("Before", 0, {"TreePath", "\Before"})
        Dim Page As PageClient = Opened(ID, "A")
        Page.PostBack("SaveAndCloseButton", New Dictionary(Of String, String) From {{"Folder", "After"}})
        ' A top-level folder's path is a backslash and its name.
        Assert.Equal("\After", Scalar("SELECT TreePath FROM PasswordLists WHERE PasswordListID = @p0", ID))
        ' Instead of a redirect, the page answers with a script call that closes the edit.
        Assert.Contains("FolderSaved();", Page.Html)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheFolder()
        Dim ID As Integer = AddFolder("Doomed")
        Opened(ID, "A").PostBack("DeleteButton")
        Assert.Equal(0L, Scalar("SELECT count(*) FROM PasswordLists WHERE PasswordListID = @p0", ID))
    End Sub

    <Fact>
    Public Sub ConvertPermissionModelGoesToTheConversionPage()
        Dim Page As PageClient = Opened(AddFolder("Manual", 0, {"ManualFolderPermissions", True}), "A")
        ' The postback answers with a redirect rather than 200 OK.
        Assert.Equal(HttpStatusCode.Redirect, Page.PostBack("ConvertPermissionsButton"))
        Assert.Equal("/passwords/shared/convertpermissionmodel.aspx", Page.Location)
    End Sub

    <Fact>
    Public Sub ManualPermissionsChoiceShowsOrHidesConvert()
        Dim Page As PageClient = Opened(AddFolder("Switch", 0, {"ManualFolderPermissions", True}), "A")
        Assert.False(Page.IsDisabled("ConvertPermissionsButton"))
        ' The second radio item ($1) is the event target and posts "False", which hides the
        ' convert button. The first item with "True" shows it again.
        Page.PostBack("ManualFolderPermissions$1", New Dictionary(Of String, String) From {{"ManualFolderPermissions", "False"}})
        Assert.False(Page.IsShown("ConvertPermissionsButton"))
        Page.PostBack("ManualFolderPermissions$0", New Dictionary(Of String, String) From {{"ManualFolderPermissions", "True"}})
        Assert.True(Page.IsShown("ConvertPermissionsButton"))
    End Sub

    <Fact>
    Public Sub DisablePropagationSwitchesItOffBeneathTheFolder()
        Dim ID As Integer = AddFolder("Propagating", 0, {"PropagatePermissions", True})
        Dim Child As Integer = AddFolder("Child", ID, {"PropagatePermissions", True})
        AddFolder("Grandchild", Child, {"PropagatePermissions", True})
        Dim Other As Integer = AddFolder("Other", 0, {"PropagatePermissions", True})
        Dim Page As PageClient = Opened(ID, "A")
        Page.PostBack("DisablePropagationButton")
        ' The count covers the folder and the children of both the folder and Child, so the
        ' grandchild is included. Other, outside the subtree, keeps its flag.
        Assert.Equal(0L, Scalar("SELECT count(*) FROM PasswordLists WHERE (PasswordListID = @p0 OR ParentListID IN (@p0, @p1)) AND PropagatePermissions", ID, Child))
        Assert.Equal(True, Scalar("SELECT PropagatePermissions FROM PasswordLists WHERE PasswordListID = @p0", Other))
        Assert.Contains("PropagationDisabled();", Page.Html)
    End Sub

    <Fact>
    Public Sub EmptyFolderNameIsStoppedByTheValidatorsMessageBox()
        Dim Page As PageClient = Opened(AddFolder("Valid"), "A")
        ' No empty name is posted. The checks are that the required-field validator, its summary
        ' message box and SaveButton's client postback call are rendered in the page.
        Assert.Contains("Folder is a required field", Page.Html)
        Assert.Contains("document.getElementById ('RequiredFieldValidator1')", Page.Html)
        Assert.Contains("ValidationSummary1.showmessagebox = ""True""", Page.Html)
        Assert.Contains("WebForm_DoPostback(&quot;SaveButton&quot;,&quot;&quot;,null,false,true", Page.Element("SaveButton"))
    End Sub

End Class
