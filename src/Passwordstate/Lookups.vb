Namespace Passwordstate

    Public Class FeaturePermission

        ' True when the user has been given the feature (a FeaturePermissions row).
        Public Shared Function QueryFeaturesAccess(ByVal FeatureName As String, ByVal UserID As Object) As Boolean
            ' COUNT(*) always returns one row, so CInt never sees Nothing; duplicate permission
            ' rows still give True.
            Return CInt(Database.Scalar("SELECT COUNT(*) FROM FeaturePermissions WHERE FeatureName = @Feature AND UserID = @UserID", "@Feature", FeatureName, "@UserID", UserID)) > 0
        End Function

    End Class

    Public Class SiteLocation

        Public Shared Function GetSiteLocationName(ByVal SiteID As Object) As String
            ' With no matching site, Scalar gives Nothing and so does CStr, which VB compares
            ' equal to "".
            Return CStr(Database.Scalar("SELECT SiteLocation FROM SiteLocations WHERE SiteID = @ID", "@ID", SiteID))
        End Function

    End Class

    Public Class PasswordStrengthPolicy

        Public Shared Function QueryPasswordStrengthPolicy(ByVal PasswordStrengthPolicyID As Integer) As DataTable
            ' Every column of the matching policy; an unknown ID gives an empty table rather than
            ' Nothing.
            Return Database.Table("SELECT * FROM PasswordStrengthPolicies WHERE PasswordStrengthPolicyID = @ID", "@ID", PasswordStrengthPolicyID)
        End Function

    End Class

End Namespace
