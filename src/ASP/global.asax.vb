Namespace ASP

    ' The application class of /global.asax: a new session takes the system settings the pages read.
    Public Class global_asax
        Inherits System.Web.HttpApplication

        Protected Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
            Dim dt As DataTable = Passwordstate.Common.QuerySystemSettings()
            For Each dr As DataRow In dt.Rows
                Session("SiteURL") = dr("SiteURL").ToString
                Session("AllowPermissionProp") = dr("AllowPermissionProp")
                Session("PassiveNode") = dr("PassiveNode")
                Session("ShowManageFolderPermissions") = dr("ShowManageFolderPermissions")
            Next
            dt.Dispose()
        End Sub

    End Class

End Namespace
