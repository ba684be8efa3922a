Imports System.Web
Imports Passwordstate.Common

Namespace Passwordstate.PasswordList

    ' Password lists and folders share the PasswordLists table; ParentListID 0 is the top of the tree.
    Public Module PasswordListFunctions

        ' The node @p0 and every node beneath it.
        Private Const NestedNodes As String = "WITH RECURSIVE n AS (SELECT PasswordListID FROM PasswordLists WHERE PasswordListID = @p0 " &
            "UNION ALL SELECT l.PasswordListID FROM PasswordLists l JOIN n ON l.ParentListID = n.PasswordListID) "

        ' The signed-in user's permission on the list; no row when the user has none.
        Public Function QueryPasswordListAccess(ByVal PasswordListIDs() As String) As DataTable
            ' Only PasswordListIDs(0) is read, and CInt throws on text that is not a number. The
            ' row also carries the list's own propagation flag and its parent's ID.
            Return QueryTable("SELECT p.Permissions, l.PropagatePermissions, l.ParentListID FROM PasswordListPermissions p " &
                "JOIN PasswordLists l ON l.PasswordListID = p.PasswordListID WHERE p.PasswordListID = @p0 AND p.UserID = @p1",
                CInt(PasswordListIDs(0)), CStr(HttpContext.Current.Session("UserID")))
        End Function

        Public Function QueryPasswordLists(ByVal PasswordListIDs() As String) As DataTable
            ' Only the first ID in the array is used.
            Return QueryTable("SELECT * FROM PasswordLists WHERE PasswordListID = @p0", CInt(PasswordListIDs(0)))
        End Function

        Public Function HadNestedNode(ByVal PasswordListID As String) As Boolean
            ' Only direct children are checked. That is enough, because any deeper node means
            ' there is a child.
            Return QueryTable("SELECT 1 FROM PasswordLists WHERE ParentListID = @p0", CInt(PasswordListID)).Rows.Count > 0
        End Function

        ' Whether the folder propagates its permissions; with CheckAllLevels, whether any folder above it does too.
        Public Function CheckIfParentFolderPropagatingPermissions(ByVal ParentListID As String, ByVal CheckAllLevels As Boolean) As Boolean
            ' Without CheckAllLevels, only the given node's own flag counts.
            Dim SQL As String = "SELECT 1 FROM PasswordLists WHERE PasswordListID = @p0 AND PropagatePermissions"
            If CheckAllLevels Then
                ' The recursion walks upward, joining the row whose PasswordListID is the previous
                ' row's ParentListID, and it ends when a ParentListID matches no row. The start
                ' node is included. For folder 7 under folder 3, rows 7 and 3 are checked, and
                ' either one propagating gives True.
                SQL = "WITH RECURSIVE a AS (SELECT PasswordListID, ParentListID, PropagatePermissions FROM PasswordLists WHERE PasswordListID = @p0 " &
                    "UNION ALL SELECT l.PasswordListID, l.ParentListID, l.PropagatePermissions FROM PasswordLists l JOIN a ON l.PasswordListID = a.ParentListID) " &
                    "SELECT 1 FROM a WHERE PropagatePermissions"
            End If
            Return QueryTable(SQL, CInt(ParentListID)).Rows.Count > 0
        End Function

        ' The text after "/fid=" in the permalink becomes the folder's custom permalink, unless it is the folder's ID.
        Public Sub UpdateFolder(ByVal PasswordListID As String, ByVal PasswordList As String, ByVal Description As String, ByVal PreventDragDrop As String,
                                ByVal ManualFolderPermissions As String, ByVal Guide As String, ByVal APIKey As String, ByVal APIAllowedIPRanges As String,
                                ByVal PermalinkURL As String)
            ' LastIndexOf takes the last "/fid=". For folder 12, ".../fid=new-12" gives "new-12",
            ' which is kept. ".../fid=12" gives "12", which equals the ID and is cleared. A URL
            ' without "/fid=" gives "".
            Dim Position As Integer = PermalinkURL.LastIndexOf("/fid=")
            Dim CustomPermalink As String = If(Position < 0, "", PermalinkURL.Substring(Position + 5))
            If CustomPermalink = PasswordListID Then CustomPermalink = ""
            ' NULLIF stores an empty permalink as NULL. CBool accepts Boolean or numeric text for
            ' the two flags; any other text throws before the update runs.
            QueryTable("UPDATE PasswordLists SET PasswordList = @p1, Description = @p2, PreventDragDrop = @p3, ManualFolderPermissions = @p4, Guide = @p5, " &
                "APIKey = @p6, APIAllowedIPRanges = @p7, CustomPermalink = NULLIF(@p8, '') WHERE PasswordListID = @p0",
                CInt(PasswordListID), PasswordList, Description, CBool(PreventDragDrop), CBool(ManualFolderPermissions), Guide, APIKey, APIAllowedIPRanges, CustomPermalink)
        End Sub

        ' Rebuilds the TreePath of the node and of every node beneath it from their names.
        Public Sub UpdateTreePath(ByVal PasswordListID As String)
            ' The anchor row takes its parent's stored TreePath, so the parent's path must already
            ' be right, and a node with no parent row gets '\' and its name. Each lower level
            ' appends to the path just built, not the stored one, so one call covers the whole
            ' subtree. It must run after the name is saved. Example: parent '\Top', node renamed
            ' 'New' gives '\Top\New', and its child gives '\Top\New\Child'.
            QueryTable("WITH RECURSIVE t AS (SELECT l.PasswordListID, COALESCE(p.TreePath, '') || '\' || l.PasswordList AS TreePath " &
                "FROM PasswordLists l LEFT JOIN PasswordLists p ON p.PasswordListID = l.ParentListID WHERE l.PasswordListID = @p0 " &
                "UNION ALL SELECT l.PasswordListID, t.TreePath || '\' || l.PasswordList FROM PasswordLists l JOIN t ON l.ParentListID = t.PasswordListID) " &
                "UPDATE PasswordLists l SET TreePath = t.TreePath FROM t WHERE l.PasswordListID = t.PasswordListID", CInt(PasswordListID))
        End Sub

        Public Sub UpdateSiteIDNestedPasswordListsFolders(ByVal PasswordListID As String, ByVal SiteID As String)
            ' The node and its whole subtree move to the site; nodes above it keep theirs.
            QueryTable(NestedNodes & "UPDATE PasswordLists SET SiteID = @p1 WHERE PasswordListID IN (SELECT PasswordListID FROM n)", CInt(PasswordListID), CInt(SiteID))
        End Sub

        Public Sub DeleteFolder(ByVal PasswordListID As String)
            ' This statement names only the one row.
            QueryTable("DELETE FROM PasswordLists WHERE PasswordListID = @p0", CInt(PasswordListID))
        End Sub

        ' The folder and every node beneath it; Filter "" takes them all.
        Public Function CFP_QueryNestedNodesToProcess(ByVal PasswordListID As String, ByVal Filter As String) As DataTable
            Return QueryTable(NestedNodes & "SELECT PasswordListID FROM n", CInt(PasswordListID))
        End Function

        Public Sub DisablePermissionPropagation(ByVal PasswordListID As String)
            ' Only this row's flag is cleared. Nodes beneath it keep theirs unless each one is
            ' passed in turn.
            QueryTable("UPDATE PasswordLists SET PropagatePermissions = false WHERE PasswordListID = @p0", CInt(PasswordListID))
        End Sub

    End Module

End Namespace
