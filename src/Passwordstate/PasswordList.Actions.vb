Imports System.Web

Namespace Passwordstate

    Partial Public Class PasswordList

        ' Makes a private list a shared one.
        Public Shared Sub ProcessChangingPasswordListToShared(PasswordListID As Object)
            Database.Scalar("UPDATE PasswordLists SET PrivatePasswordList = 0 WHERE PasswordListID = @ID", "@ID", PasswordListID)
            Dim s = HttpContext.Current.Session
            s("PrivatePasswordList") = "False"
            Audit.AddAuditing("Password List Converted to Shared", SignedInUser() & " converted the Private Password List '" & s("PasswordList") & "' to a Shared Password List.", PasswordListID, Nothing)
        End Sub

        ' Makes the list a favourite of the signed-in user (Favorite True) or no longer one.
        Public Shared Sub ToggleFavoriteStatus(PasswordListID As Object, Favorite As Boolean)
            Database.Scalar("DELETE FROM FavoritePasswordLists WHERE PasswordListID = @ID AND UserID = @UserID", "@ID", PasswordListID, "@UserID", Database.UserID())
            If Favorite Then Database.Scalar("INSERT INTO FavoritePasswordLists (UserID, PasswordListID) VALUES (@UserID, @ID)", "@ID", PasswordListID, "@UserID", Database.UserID())
        End Sub

        ' The signed-in user's permission on the list: "A", "M", "V" or "G" (the strongest), "" for none.
        Public Shared Function QueryPasswordListPermission(PasswordListID As Object) As String
            Dim access = QueryPasswordListAccess(New String() {CStr(PasswordListID)})
            Return If(access.Rows.Count = 0, "", access.Rows(access.Rows.Count - 1)("Permissions").ToString())
        End Function

    End Class

End Namespace
