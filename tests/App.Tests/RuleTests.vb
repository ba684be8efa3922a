Imports System.Net

' The rules the jobs rest on: who may change what, the propagation notices, the settings and the permalink.
Public Class RuleTests

    <Fact>
    Public Sub PermissionLevelsBelowAdministerDisableTheChanges()
        Dim ID As Integer = AddFolder("Levels", 0, {"ManualFolderPermissions", True})
        Dim Buttons As String() = {"SaveButton", "SaveAndCloseButton", "DeleteButton", "ConvertPermissionsButton"}
        ' Each level below A must see all four buttons disabled; the message names the level and
        ' the button that failed.
        For Each Level As String In {"V", "G", "M"}
            Dim Page As PageClient = JobTests.Opened(ID, Level)
            Assert.All(Buttons, Sub(Button) Assert.True(Page.IsDisabled(Button), Level & " " & Button))
        Next
        Dim Admin As PageClient = JobTests.Opened(ID, "A")
        ' A at the same folder enables every button, so the disabled state follows the level and
        ' not the folder.
        Assert.All(Buttons, Sub(Button) Assert.False(Admin.IsDisabled(Button), Button))

        Dim Stranger As New PageClient(NewUser())
        ' A user with no grant is redirected instead of shown the page; since the client does not
        ' follow redirects, the status and target are checked directly.
        Assert.Equal(HttpStatusCode.Redirect, Stranger.Open(ID))
        Assert.Equal("/error/insufficientpermissions.aspx", Stranger.Location)
    End Sub

    <Fact>
    Public Sub PropagationNoticesFollowTheFolderAndItsParent()
        Dim Top As Integer = AddFolder("Top", 0, {"PropagatePermissions", True})
        Dim Inheriting As Integer = AddFolder("Inheriting", Top, {"PropagatePermissions", True})
        Dim Plain As Integer = AddFolder("Plain")
        Dim Own As Integer = AddFolder("Own", Plain, {"PropagatePermissions", True})
        ' Encodes which of the five elements are rendered as 0s and 1s in the listed order, so one
        ' Assert compares all five.
        Dim Notices As Func(Of Integer, String) = Function(ID)
                                                       Dim Page As PageClient = JobTests.Opened(ID, "A")
                                                       Return String.Concat({"InheritPermissionsDiv1", "InheritPermissionsDiv2", "InheritPermissionsDiv3",
                                                           "ManualFolderPermissionsDiv", "DisablePropagationButton"}.Select(Function(e) If(Page.IsShown(e), "1", "0")))
                                                   End Function
        ' A propagating folder with no parent shows the second notice and the button. Under a
        ' propagating parent it shows only the first. Propagating under a plain parent shows the
        ' third and the button, and a plain folder shows only the manual-permissions notice.
        Assert.Equal("01001", Notices(Top))
        Assert.Equal("10000", Notices(Inheriting))
        Assert.Equal("00101", Notices(Own))
        Assert.Equal("00010", Notices(Plain))
    End Sub

    <Fact>
    Public Sub APIPermissionsFeatureSwitchedOffDisablesTheKey()
        Dim User As String = NewUser()
        Dim ID As Integer = AddFolder("NoAPI")
        Grant(ID, User, "A")
        ' The feature is switched off for this user alone.
        Scalar("INSERT INTO FeaturesAccess VALUES (@p0, 'API Permissions', false)", User)
        Dim Page As New PageClient(User)
        Page.Open(ID)
        Assert.True(Page.IsDisabled("APIKey"))
        Assert.True(Page.IsDisabled("GenerateNewKeyButton"))
        ' Another administrator of the same folder still gets an enabled key, so the feature row,
        ' not the folder, disables it.
        Assert.False(JobTests.Opened(ID, "A").IsDisabled("APIKey"))
    End Sub

    <Fact>
    Public Sub PassiveNodeAllowsNoChanges()
        Dim ID As Integer = AddFolder("Passive", 0, {"PropagatePermissions", True})
        ' Under PassiveNode even A allows no change: buttons disabled, the propagation button
        ' absent and the delete script left out.
        WithSetting("PassiveNode", True,
            Sub()
                Dim Page As PageClient = JobTests.Opened(ID, "A")
                Assert.All({"SaveButton", "SaveAndCloseButton", "DeleteButton"}, Sub(Button) Assert.True(Page.IsDisabled(Button), Button))
                Assert.False(Page.IsShown("DisablePropagationButton"))
                Assert.DoesNotContain("function DeleteButtonClicked", Page.Html)
            End Sub)
    End Sub

    <Fact>
    Public Sub ManageFolderPermissionsShowsOnlyWhenAllowed()
        Dim ID As Integer = AddFolder("Managed")
        Assert.True(JobTests.Opened(ID, "A").IsShown("ManageFolderPermissionsDiv"))
        WithSetting("ShowManageFolderPermissions", False, Sub() Assert.False(JobTests.Opened(ID, "A").IsShown("ManageFolderPermissionsDiv")))
    End Sub

    <Fact>
    Public Sub PermalinkEndingInTheFolderIDLeavesNoCustomPermalink()
        Dim ID As Integer = AddFolder("Linked", 0, {"CustomPermalink", "linked-" & Guid.NewGuid.ToString("N")})
        Dim Page As PageClient = JobTests.Opened(ID, "A")
        ' A custom permalink is rendered after "fid=" in place of the id.
        Assert.StartsWith("http://127.0.0.1:8080/fid=linked-", Page.FormFields()("Permalink"))
        ' Saving a permalink that ends in the folder's own id clears the custom one. The column
        ' returns to NULL and the page then shows the plain id link.
        Page.PostBack("SaveButton", New Dictionary(Of String, String) From {{"Permalink", "http://127.0.0.1:8080/fid=" & ID}})
        Assert.Equal(DBNull.Value, Scalar("SELECT CustomPermalink FROM PasswordLists WHERE PasswordListID = @p0", ID))
        Assert.Equal("http://127.0.0.1:8080/fid=" & ID, Page.FormFields()("Permalink"))
    End Sub

    <Fact>
    Public Sub ContextMenuIDLongerThanTheKeyIsRead()
        ' A six-digit id is longer than the four-character key, so SortSeed wraps the key; getting
        ' the folder's name back shows the whole id was read.
        Dim ID As Integer = AddFolder("Long", 0, {"PasswordListID", New Random().Next(100000, 999999)})
        Assert.Equal("Long", JobTests.Opened(ID, "A").FormFields()("Folder"))
    End Sub

End Class
