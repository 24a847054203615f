Namespace Passwordstate

    Partial Public Class PasswordList

        ' The list (element 0 of PasswordListID) with the signed-in user's access to it: one row per access entry of the user
        ' or of a security group the user is in, the strongest permission last. No rows: no access.
        Public Shared Function QueryPasswordListAccess(ByVal PasswordListID() As String) As DataTable
            Return Database.Table("SELECT l.*, a.Permissions, a.SecurityGroupID, g.SecurityGroupName, g.ADSecurityGroup, " & FavoriteCount &
                " FROM PasswordLists l INNER JOIN PasswordListACL a ON a.PasswordListID = l.PasswordListID" &
                " LEFT JOIN SecurityGroups g ON g.SecurityGroupID = a.SecurityGroupID" &
                " WHERE l.PasswordListID = @PasswordListID AND (a.UserID = @UserID OR a.SecurityGroupID IN (SELECT m.SecurityGroupID FROM SecurityGroupMembers m WHERE m.UserID = @UserID))" &
                " ORDER BY CASE a.Permissions WHEN 'A' THEN 4 WHEN 'M' THEN 3 WHEN 'V' THEN 2 ELSE 1 END",
                "@PasswordListID", PasswordListID(0), "@UserID", Database.UserID())
        End Function

        ' The same row shape for an administrator (UserAccounts.UserIsAdministrator = 'True') coming from administration:
        ' Admin permission on any list. No rows for anyone else.
        Public Shared Function QueryPasswordListAccess_Admin(ByVal PasswordListID() As String) As DataTable
            Return Database.Table("SELECT l.*, 'A' AS Permissions, NULL AS SecurityGroupID, NULL AS SecurityGroupName, NULL AS ADSecurityGroup, " & FavoriteCount &
                " FROM PasswordLists l INNER JOIN UserAccounts u ON u.UserID = @UserID AND u.UserIsAdministrator = 'True'" &
                " WHERE l.PasswordListID = @PasswordListID",
                "@PasswordListID", PasswordListID(0), "@UserID", Database.UserID())
        End Function

        ' 1 when the list is one of the user's favourites, else 0.
        Private Const FavoriteCount As String = "(SELECT COUNT(*) FROM FavoritePasswordLists f WHERE f.PasswordListID = l.PasswordListID AND f.UserID = @UserID) AS FavoritePasswordList"

        ' Documents attached to the list itself (not to one of its records).
        Public Shared Function CountPasswordListDocuments(ByVal PasswordListID As String) As Integer
            Return CInt(Database.Scalar("SELECT COUNT(*) FROM Documents WHERE PasswordListID = @ID AND PasswordID IS NULL", "@ID", PasswordListID))
        End Function

        ' The list's column settings: the *_Visible flags and GenericField1..10_Settings (label;...;type, see schema.sql).
        Public Shared Function QueryPasswordListColumns(ByVal PasswordListID As Object) As DataTable
            Return Database.Table("SELECT * FROM PasswordListColumnSettings WHERE PasswordListID = @ID", "@ID", PasswordListID)
        End Function

    End Class

End Namespace
