Imports System.Data.SqlClient

Namespace ASP

    ' The start: loads into the session what sign-in leaves there for the rest of the program.
    Public Class global_asax
        Inherits System.Web.HttpApplication

        ' Every column of the SystemSettings row, then every column of the user's UserAccounts row, then the list to open.
        ' Returns False, loading nothing, when the user doesn't exist.
        Public Shared Function LoadSession(userID As String, passwordListID As String) As Boolean
            Dim settings As New DataTable, user As New DataTable
            Using con As New SqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("PasswordstateConnectionString").ConnectionString)
                Dim cmd As New SqlCommand("SELECT * FROM [UserAccounts] WHERE UserID = @UserID", con)
                cmd.Parameters.AddWithValue("@UserID", userID)
                Call New SqlDataAdapter(cmd).Fill(user)
                Call New SqlDataAdapter("SELECT * FROM [SystemSettings]", con).Fill(settings)
            End Using
            If user.Rows.Count = 0 Then Return False
            Dim session = HttpContext.Current.Session
            For Each table In {settings, user}
                For Each column As DataColumn In table.Columns
                    Dim value = table.Rows(0)(column)
                    session(column.ColumnName) = If(IsDBNull(value), "", value)
                Next
            Next
            session("PasswordListID") = passwordListID
            Return True
        End Function

    End Class

End Namespace
