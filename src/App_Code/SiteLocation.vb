Imports Passwordstate.Common

Namespace Passwordstate.SiteLocation

    Public Module SiteLocationFunctions

        ' SiteIDs(0) = "" returns every site location.
        Public Function QuerySiteLocations(ByVal SiteIDs() As String) As DataTable
            ' Otherwise only SiteIDs(0) is read, and CInt throws on text that is not a number.
            If SiteIDs(0) = "" Then
                Return QueryTable("SELECT SiteID, SiteLocation FROM SiteLocations ORDER BY SiteLocation")
            End If
            Return QueryTable("SELECT SiteID, SiteLocation FROM SiteLocations WHERE SiteID = @p0", CInt(SiteIDs(0)))
        End Function

    End Module

End Namespace
