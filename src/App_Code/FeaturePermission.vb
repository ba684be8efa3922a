Imports Passwordstate.Common

Namespace Passwordstate

    Public Module FeaturePermission

        ' A feature is open to a user unless a row disables it for them.
        Public Function QueryFeaturesAccess(ByVal Feature As String, ByVal UserID As String) As Boolean
            Return QueryTable("SELECT 1 FROM FeaturesAccess WHERE Feature = @p0 AND UserID = @p1 AND NOT Allowed", Feature, UserID).Rows.Count = 0
        End Function

    End Module

End Namespace
