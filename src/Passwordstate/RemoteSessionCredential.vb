Namespace Passwordstate

    Public Class RemoteSessionCredential

        ' The host's remote session settings with the record whose credentials may be used for it, and the URL that
        ' launches the session (RemoteSessionCredentials); no rows when the record isn't set up for that host.
        Public Shared Function QueryLocalAccountCredentialsForHost(HostID As String, BrowserBased As Boolean, LocalAccounts As Boolean, PasswordID As String, SQLServer As Boolean) As DataTable
            Dim dt = Database.Table("SELECT h.HostName, h.HostType, h.OperatingSystem, h.RemoteConnectionType, h.RemoteConnectionPortNumber, h.RemoteConnectionParameters, r.LaunchURL, " &
                "h.Title AS HostTitle, l.TreePath, l.PasswordList, p.UserName, p.PasswordListID, p.PasswordID " &
                "FROM RemoteSessionCredentials r INNER JOIN Hosts h ON h.HostID = r.HostID INNER JOIN Passwords p ON p.PasswordID = r.PasswordID " &
                "INNER JOIN PasswordLists l ON l.PasswordListID = p.PasswordListID WHERE r.HostID = @HostID AND r.PasswordID = @PasswordID AND p.InRecycleBin = 0",
                "@HostID", HostID, "@PasswordID", PasswordID)
            For Each row As DataRow In dt.Rows
                row("TreePath") = Password.ListPath(row("TreePath").ToString(), row("PasswordList").ToString())
            Next
            Return dt
        End Function

    End Class

End Namespace
