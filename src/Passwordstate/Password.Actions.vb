Imports System.Configuration
Imports System.IO
Imports System.Net.Sockets
Imports System.Web

Namespace Passwordstate

    Partial Public Class Password

        ' One record of the list (element 0: list ID, element 1: PasswordID), its secrets decrypted; none from the recycle bin.
        Public Shared Function QueryPassword(Values() As String) As DataTable
            Dim dt = Database.Table("SELECT PasswordID, Title, Description, UserName, Password, GenericField1, GenericField2, GenericField3, GenericField4, GenericField5, " &
                "GenericField6, GenericField7, GenericField8, GenericField9, GenericField10 FROM Passwords WHERE PasswordListID = @PasswordListID AND PasswordID = @PasswordID AND InRecycleBin = 0",
                "@PasswordListID", Values(0), "@PasswordID", Values(1))
            DecryptSecrets(dt, Values(0))
            Return dt
        End Function

        ' Decrypts the Password column and the generic fields that the list's column settings make password fields.
        Friend Shared Sub DecryptSecrets(dt As DataTable, PasswordListID As Object)
            Dim settings = PasswordList.QueryPasswordListColumns(PasswordListID)
            For Each row As DataRow In dt.Rows
                row("Password") = Crypto.AES_Decrypt(row("Password"))
                For n = 1 To 10
                    If settings.Rows.Count > 0 Then row("GenericField" & n) = Common.ExtractGenericFieldValue(Nothing, row("GenericField" & n).ToString(), "Generic Field " & n, (settings.Rows(0)("GenericField" & n & "_Settings").ToString() & ";;;;;;;;").Split(";"c)(7))
                Next
            Next
        End Sub

        ' The list's place in the tree, e.g. "\IT\Servers" (TreePath "\IT") or "\Servers" (TreePath "\").
        Friend Shared Function ListPath(TreePath As String, PasswordList As String) As String
            Return If(TreePath = "\", TreePath, TreePath & "\") & PasswordList
        End Function

        ' True when the list gives one-time access to its passwords.
        Public Shared Function CheckIfOneTimeAccess(PasswordID As String, Title As String, PasswordListID As Object, PasswordList As Object) As Boolean
            Dim oneTime = Database.Scalar("SELECT OneTimePasswords FROM PasswordLists WHERE PasswordListID = @ID", "@ID", PasswordListID)
            Return oneTime IsNot Nothing AndAlso CBool(oneTime)
        End Function

        ' Fills the session with the record's check-out state and settings (keys prefixed "SQL" for an SQL Server account):
        ' CheckOutUserID (who has it, "" for nobody), CheckInHour/CheckInMin (how long a check-out lasts) and LinkID.
        Public Shared Function QueryPasswordCheckeSettings(PasswordID As String, SQLServer As Boolean) As String
            Dim dt = Database.Table("SELECT CheckOutUserID, CheckOutHours, CheckOutMins, LinkID FROM Passwords WHERE PasswordID = @ID", "@ID", PasswordID)
            Dim prefix = If(SQLServer, "SQL", ""), s = HttpContext.Current.Session
            For Each row As DataRow In dt.Rows
                s(prefix & "CheckOutUserID") = row("CheckOutUserID").ToString()
                s(prefix & "CheckInHour") = row("CheckOutHours").ToString()
                s(prefix & "CheckInMin") = row("CheckOutMins").ToString()
                s(prefix & "LinkID") = row("LinkID").ToString()
            Next
            Return s(prefix & "CheckOutUserID")
        End Function

        ' Checks the record (and the records linked to it) out to the signed-in user until now + hours:minutes
        ' (0:0 = no automatic check-in).
        Public Shared Sub CheckOutPassword(PasswordID As String, PasswordListID As Object, CheckInHour As Object, CheckInMin As Object, LinkID As Object)
            Dim minutes = Val(CheckInHour) * 60 + Val(CheckInMin)
            Database.Scalar("UPDATE Passwords SET CheckOutUserID = @UserID, CheckOutTime = @Now, CheckInAt = @CheckInAt WHERE PasswordID = @ID OR (LinkID = @LinkID AND @LinkID <> '')",
                            "@UserID", Database.UserID(), "@Now", DateTime.Now, "@CheckInAt", If(minutes > 0, CObj(DateTime.Now.AddMinutes(minutes)), Nothing), "@ID", PasswordID, "@LinkID", "" & LinkID)
            AuditRecord("Password Checked Out", "checked out the password for", PasswordID, ".")
        End Sub

        ' Checks the record (and the records linked to it) back in; one to be changed on check-in expires now.
        Public Shared Sub CheckInPassword(PasswordID As Object, PasswordListID As Object, LinkID As String, ChangeOnCheckin As String)
            Database.Scalar("UPDATE Passwords SET CheckOutUserID = NULL, CheckOutTime = NULL, CheckInAt = NULL WHERE PasswordID = @ID OR (LinkID = @LinkID AND @LinkID <> '')",
                            "@ID", PasswordID, "@LinkID", "" & LinkID)
            AuditRecord("Password Checked In", "checked in the password for", PasswordID, ".")
            If ChangeOnCheckin = "True" Then ExpirePasswordNow(PasswordID, PasswordListID, Nothing)
        End Sub

        ' Audits an action on a record: "<user> <Action> '<Title>'<Tail>", under the record's list.
        Private Shared Sub AuditRecord(Activity As String, Action As String, PasswordID As Object, Tail As String)
            Dim dt = Database.Table("SELECT Title, PasswordListID FROM Passwords WHERE PasswordID = @ID", "@ID", PasswordID)
            If dt.Rows.Count > 0 Then Audit.AddAuditing(Activity, SignedInUser() & " " & Action & " '" & dt.Rows(0)("Title").ToString() & "'" & Tail, dt.Rows(0)("PasswordListID"), PasswordID)
        End Sub

        ' Moves the record to its list's recycle bin.
        Public Shared Sub MovePasswordRecycleBin(PasswordID As Object, Title As String, PasswordList As Object, PasswordListID As Object, UserName As String, Description As String)
            Database.Scalar("UPDATE Passwords SET InRecycleBin = 1 WHERE PasswordID = @ID", "@ID", PasswordID)
            Audit.AddAuditing("Password Deleted", SignedInUser() & " moved the password '" & Title & "' (" & PasswordList & ") to the Recycle Bin. (Title = " & Title &
                              If(UserName <> "", ", UserName = " & UserName, "") & If(Description <> "", ", Description = " & Description, "") & ").", PasswordListID, PasswordID)
        End Sub

        ' Makes the record a favourite of the signed-in user, or no longer one.
        Public Shared Sub ToggleFavoriteStatus(PasswordID As String, FavoritePasswordID As String)
            Dim args As Object() = {"@ID", PasswordID, "@UserID", Database.UserID()}
            If CInt(Database.Scalar("SELECT COUNT(*) FROM FavoritePasswords WHERE PasswordID = @ID AND UserID = @UserID", args)) > 0 Then
                Database.Scalar("DELETE FROM FavoritePasswords WHERE PasswordID = @ID AND UserID = @UserID", args)
            Else
                Database.Scalar("INSERT INTO FavoritePasswords (PasswordID, UserID) VALUES (@ID, @UserID)", args)
            End If
        End Sub

        Public Shared Sub UnlinkPassword(PasswordID As String, LinkID As String)
            Database.Scalar("UPDATE Passwords SET LinkID = NULL WHERE PasswordID = @ID AND LinkID = @LinkID", "@ID", PasswordID, "@LinkID", LinkID)
            AuditRecord("Password Unlinked", "unlinked the password", PasswordID, " from its linked passwords.")
        End Sub

        ' Sets the record's expiry date to now.
        Public Shared Sub ExpirePasswordNow(PasswordID As Object, PasswordListID As Object, PasswordGeneratorID As Object)
            Database.Scalar("UPDATE Passwords SET ExpiryDate = @Now WHERE PasswordID = @ID", "@Now", DateTime.Now, "@ID", PasswordID)
            AuditRecord("Password Expired", "set to expire now the password for", PasswordID, ".")
        End Sub

        ' Asks the record's host (HostID; its AD domain when there is none) whether its user name and password are right, and
        ' records the answer. The host is reached at appSettings "AccountHostAddress", port "AccountHostPort": one line
        ' "HostName<TAB>UserName<TAB>Password" out, "success" or the reason back.
        Public Shared Function ProcessAccountHeartbeat(PasswordID As Object, HostID As String) As Boolean
            Dim dt = Database.Table("SELECT p.PasswordID, p.PasswordListID, p.UserName, p.Password, t.AccountType, l.PasswordList, l.TreePath, h.HostName, d.FQDN " &
                "FROM Passwords p INNER JOIN PasswordLists l ON l.PasswordListID = p.PasswordListID LEFT JOIN AccountTypes t ON t.AccountTypeID = p.AccountTypeID " &
                "LEFT JOIN Hosts h ON h.HostID = @HostID LEFT JOIN ADDomains d ON d.ADDomainID = p.ADDomainID WHERE p.PasswordID = @ID", "@HostID", IdOrNull(HostID), "@ID", PasswordID)
            If dt.Rows.Count = 0 Then Return False
            Dim r = dt.Rows(0)
            Dim host = If(r("HostName").ToString() <> "", r("HostName").ToString(), r("FQDN").ToString())
            Dim answer As String
            Dim value = ExtractPasswordValue("Passwords", "PasswordID", r("PasswordID"), "Password", Crypto.AES_Decrypt(r("Password")))
            Try
                Using client As New TcpClient(ConfigurationManager.AppSettings("AccountHostAddress"), CInt(ConfigurationManager.AppSettings("AccountHostPort"))) With {.ReceiveTimeout = 30000}
                    Dim writer As New StreamWriter(client.GetStream()) With {.AutoFlush = True}
                    writer.WriteLine(host & vbTab & r("UserName").ToString() & vbTab & value)
                    answer = If(New StreamReader(client.GetStream()).ReadLine(), "")
                End Using
            Catch ex As Exception
                answer = ex.Message
            End Try
            Dim ok = answer.ToLower() = "success"
            UpdateHeartbeatStatusForAccount(r("PasswordID").ToString(), r("PasswordListID").ToString(), r("UserName").ToString(), ListPath(r("TreePath").ToString(), r("PasswordList").ToString()),
                                            ok.ToString(), If(ok, "", answer), host, r("AccountType").ToString(), (Not ok AndAlso Not answer.ToLower().Contains("username or password is incorrect")).ToString())
            Return ok
        End Function

        ' The password to check: the value given, else the stored (encrypted) value of Table.Column for the key.
        Public Shared Function ExtractPasswordValue(Table As String, KeyColumn As String, KeyValue As Object, Column As String, Value As String) As String
            If Value <> "" Then Return Value
            Dim name = Function(n As String) "[" & n.Replace("]", "]]") & "]"
            Return Crypto.AES_Decrypt(Database.Scalar("SELECT " & name(Column) & " FROM " & name(Table) & " WHERE " & name(KeyColumn) & " = @Key", "@Key", KeyValue))
        End Function

        ' Stores the result of an account heartbeat on the record and audits it (Success "True"/"False"; OtherFailure "True"
        ' when the check itself could not be made).
        Public Shared Sub UpdateHeartbeatStatusForAccount(PasswordID As String, PasswordListID As String, UserName As String, TreePath As String, Success As String, Message As String, HostName As String, AccountType As String, OtherFailure As String)
            Database.Scalar("UPDATE Passwords SET HeartbeatStatus = @Status, HeartbeatMessage = @Message, LastHeartbeat = @Now WHERE PasswordID = @ID",
                            "@Status", If(Success = "True", "Success", "Failed"), "@Message", "" & Message, "@Now", DateTime.Now, "@ID", PasswordID)
            Audit.AddAuditing(If(Success = "True", "Account Heartbeat Success", "Account Heartbeat Failed"),
                              "The account heartbeat for '" & TreePath & " -> " & UserName & "'" & If(HostName <> "", " on '" & HostName & "'", "") & " (" & AccountType & ") " &
                              If(Success = "True", "found the user name and password correct.", If(OtherFailure = "True", "could not check the account: ", "failed: ") & Message), PasswordListID, PasswordID)
        End Sub

    End Class

End Namespace
