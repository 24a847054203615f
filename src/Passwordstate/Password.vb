Imports System.Web

Namespace Passwordstate

    Partial Public Class Password

        ' The records of a list shown in the grid (not those in the recycle bin), for the signed-in user.
        Public Shared Function QueryPasswords(ByVal PasswordListID As Object, ByVal SearchTerm As String) As DataTable
            Return QueryGrid(PasswordList.QueryPasswordListAccess(New String() {CStr(PasswordListID)}), PasswordListID, SearchTerm)
        End Function

        ' The same for an administrator coming from administration.
        Public Shared Function QueryPasswords_Admin(ByVal PasswordListID As Object, ByVal SearchTerm As String) As DataTable
            Return QueryGrid(PasswordList.QueryPasswordListAccess_Admin(New String() {CStr(PasswordListID)}), PasswordListID, SearchTerm)
        End Function

        ' Rows with: the decrypted password and password-type generic fields; PasswordStrength 0-4 (getPasswordStrength with
        ' the policy in the session; a password in BadPasswords gets Session("BadPasswordStrengthIndicator") unless that is 5);
        ' Permissions = the user's permission on the list (no access: no rows); reset/heartbeat image and tooltip.
        ' A search term keeps the records whose Title, UserName, Description, URL, Notes or a generic field that is not a
        ' password field contains it (case-insensitive).
        Private Shared Function QueryGrid(access As DataTable, PasswordListID As Object, SearchTerm As String) As DataTable
            Dim dt = Database.Table("SELECT p.PasswordID, p.Title, l.PasswordList, p.PasswordListID, fp.FavoritePasswordID," &
                " (SELECT MIN(a.PasswordACLID) FROM PasswordACL a WHERE a.PasswordID = p.PasswordID) AS PasswordACLID," &
                " (SELECT MIN(d.DocumentID) FROM Documents d WHERE d.PasswordID = p.PasswordID) AS DocumentID," &
                " p.LinkID, p.Description, p.UserName, p.PasswordResetEnabled, l.TreePath, p.ValidationScriptID, t.AccountType, t.ImageFileName," &
                " p.CheckInAt, p.RequiresCheckOut, p.CheckOutUserID, cu.FirstName AS CheckOutFirstName, cu.Surname AS CheckOutSurname," &
                " p.ChangeOnCheckin, p.PropagatePermissions, p.HostID, p.QueuedAt, h.Unmanaged, p.HeartbeatEnabled, p.Notes, l.SiteID," &
                " l.ProvideAccessReason, p.SessionRecording, p.URL, p.Password, p.ExpiryDate, p.LastUpdated, p.GenericField1, p.GenericField2," &
                " p.GenericField3, p.GenericField4, p.GenericField5, p.GenericField6, p.GenericField7, p.GenericField8, p.GenericField9," &
                " p.GenericField10, COALESCE(ad.FQDN, h.HostName) AS DomainOrHost, p.ADDomainID," &
                " (SELECT COUNT(*) FROM PasswordResetDependencies r WHERE r.PasswordID = p.PasswordID) AS Dependencies," &
                " p.ResetStatus, p.ResetMessage, p.LastResetDate, p.HeartbeatStatus, p.HeartbeatMessage, l.AllowExport, l.PrivatePasswordList" &
                " FROM Passwords p INNER JOIN PasswordLists l ON l.PasswordListID = p.PasswordListID" &
                " LEFT JOIN AccountTypes t ON t.AccountTypeID = p.AccountTypeID" &
                " LEFT JOIN FavoritePasswords fp ON fp.PasswordID = p.PasswordID AND fp.UserID = @UserID" &
                " LEFT JOIN UserAccounts cu ON cu.UserID = p.CheckOutUserID" &
                " LEFT JOIN Hosts h ON h.HostID = p.HostID" &
                " LEFT JOIN ADDomains ad ON ad.ADDomainID = p.ADDomainID" &
                " WHERE p.PasswordListID = @ID AND p.InRecycleBin = 0",
                "@ID", PasswordListID, "@UserID", Database.UserID())
            For Each c In {"Permissions", "CheckOutUserName", "ResetImage", "ResetTooltip", "HeartbeatImage", "HeartbeatTooltip"}
                dt.Columns.Add(c, GetType(String))
            Next
            dt.Columns.Add("PasswordStrength", GetType(Integer))
            If access.Rows.Count = 0 Then dt.Rows.Clear()

            Dim passwordField(10) As Boolean
            Dim settings = PasswordList.QueryPasswordListColumns(PasswordListID)
            For n = 1 To 10
                passwordField(n) = settings.Rows.Count > 0 AndAlso (settings.Rows(0)("GenericField" & n & "_Settings").ToString() & ";;;;;;;;").Split(";"c)(7) = "3"
            Next
            Dim s = HttpContext.Current.Session
            Dim badIndicator As String = CStr(s("BadPasswordStrengthIndicator"))
            Dim badPasswords = Database.Table("SELECT BadPassword FROM BadPasswords").Rows.Cast(Of DataRow).Select(Function(b) b(0).ToString().ToLower()).ToList()
            Dim term = If(SearchTerm, "").ToLower()

            For Each row As DataRow In dt.Rows.Cast(Of DataRow).ToList()
                Dim searched As New List(Of String) From {row("Title").ToString(), row("UserName").ToString(), row("Description").ToString(), row("URL").ToString(), row("Notes").ToString()}
                For n = 1 To 10
                    If passwordField(n) Then row("GenericField" & n) = Crypto.AES_Decrypt(row("GenericField" & n)) Else searched.Add(row("GenericField" & n).ToString())
                Next
                If term <> "" AndAlso Not searched.Any(Function(x) x.ToLower().Contains(term)) Then
                    row.Delete()
                    Continue For
                End If
                Dim pw = Crypto.AES_Decrypt(row("Password"))
                row("Password") = pw
                row("Permissions") = access.Rows(access.Rows.Count - 1)("Permissions")
                row("CheckOutUserName") = Trim(row("CheckOutFirstName").ToString() & " " & row("CheckOutSurname").ToString())
                row("PasswordStrength") = getPasswordStrength(pw, s("CalculationWeightings"), s("PreferredPasswordLength"), s("MinimumLowerCaseCharacters"), s("MinimumNumericCharacters"), s("MinimumSymbolCharacters"), s("MinimumUpperCaseCharacters"), s("RequiresUpperAndLowerCase"))
                If badIndicator <> "5" AndAlso pw <> "" AndAlso If(s("UseRegExMatchingBadPasswords") = True, badPasswords.Any(Function(b) pw.ToLower().Contains(b)), badPasswords.Contains(pw.ToLower())) Then
                    row("PasswordStrength") = CInt(Val(badIndicator))
                End If
                For Each kind In {"Reset", "Heartbeat"}
                    Dim status = row(kind & "Status").ToString()
                    row(kind & "Image") = If(status = "Success", "/images/yes.png", If(status = "Failed", "/images/no.png", "/images/spacer.gif"))
                    row(kind & "Tooltip") = If(status = "", "", HttpUtility.HtmlEncode(kind & " " & status & ": " & row(kind & "Message").ToString()))
                Next
            Next
            dt.AcceptChanges()
            For Each c In {"CheckOutFirstName", "CheckOutSurname", "ResetMessage", "HeartbeatMessage"}
                dt.Columns.Remove(c)
            Next
            Return dt
        End Function

        ' The list's records in the recycle bin (element 0: the list ID; element 1 is not used).
        Public Shared Function QueryPasswordsInRecycleBin(ByVal Values() As String) As DataTable
            Return Database.Table("SELECT PasswordID, Title, UserName, Description FROM Passwords WHERE PasswordListID = @ID AND InRecycleBin = 1", "@ID", Values(0))
        End Function

        ' Password strength 0 (Very Poor), 1 (Weak), 2 (Average), 3 (Strong) or 4 (Excellent).
        ' CalculationWeightings = "length:lower:upper:numeric:symbol", percentages adding up to 100 (default "40:15:15:15:15").
        ' Each part earns its weight in proportion: length / PreferredPasswordLength, and for each kind of character the count
        ' found / the policy's minimum for it (a minimum of 0 counts as 1), each capped at 1. Score = total \ 20, at most 4.
        ' With RequiresUpperAndLowerCase, a password lacking upper or lower case letters scores at most 1. "" scores 0.
        Public Shared Function getPasswordStrength(ByVal Password As String, ByVal CalculationWeightings As String, ByVal PreferredPasswordLength As Integer,
                                                   ByVal MinimumLowerCaseCharacters As Integer, ByVal MinimumNumericCharacters As Integer, ByVal MinimumSymbolCharacters As Integer,
                                                   ByVal MinimumUpperCaseCharacters As Integer, ByVal RequiresUpperAndLowerCase As Boolean) As Integer
            If Password = "" Then Return 0
            Dim w = If(CalculationWeightings, "").Split(":"c)
            If w.Length <> 5 Then w = "40:15:15:15:15".Split(":"c)
            Dim lower = Password.Count(Function(c) Char.IsLower(c)), upper = Password.Count(Function(c) Char.IsUpper(c))
            Dim numeric = Password.Count(Function(c) Char.IsDigit(c)), symbol = Password.Count(Function(c) Not Char.IsLetterOrDigit(c))
            Dim part = Function(count As Integer, wanted As Integer) Math.Min(1.0, count / Math.Max(wanted, 1))
            Dim total = Val(w(0)) * part(Password.Length, PreferredPasswordLength) + Val(w(1)) * part(lower, MinimumLowerCaseCharacters) +
                        Val(w(2)) * part(upper, MinimumUpperCaseCharacters) + Val(w(3)) * part(numeric, MinimumNumericCharacters) +
                        Val(w(4)) * part(symbol, MinimumSymbolCharacters)
            Dim score = Math.Min(4, CInt(Math.Floor(Math.Round(total, 6) / 20)))
            If RequiresUpperAndLowerCase AndAlso (lower = 0 OrElse upper = 0) Then score = Math.Min(score, 1)
            Return score
        End Function

    End Class

End Namespace
