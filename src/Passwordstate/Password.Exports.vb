Imports System.Web

Namespace Passwordstate

    Partial Public Class Password

        ' The records as CSV text: a header row when Headers (GenericFieldN columns headed by their labels), without the
        ' columns named in ExcludeColumns.
        Public Shared Function CreateCSVStringForPasswordExport(dt As DataTable, GenericField1 As String, GenericField2 As String, GenericField3 As String, GenericField4 As String, GenericField5 As String, GenericField6 As String, GenericField7 As String, GenericField8 As String, GenericField9 As String, GenericField10 As String, Headers As Boolean, ExcludeColumns As String()) As String
            ' Both export functions hand the ten labels to Common.CsvText as one array in
            ' GenericField1..10 order, with Nothing and False as the last two arguments; they
            ' differ only in the name of the column-list parameter.
            Return Common.CsvText(dt, {GenericField1, GenericField2, GenericField3, GenericField4, GenericField5, GenericField6, GenericField7, GenericField8, GenericField9, GenericField10}, Headers, ExcludeColumns, Nothing, False)
        End Function

        Public Shared Function CreateCSVStringForExport(dt As DataTable, GenericField1 As String, GenericField2 As String, GenericField3 As String, GenericField4 As String, GenericField5 As String, GenericField6 As String, GenericField7 As String, GenericField8 As String, GenericField9 As String, GenericField10 As String, Headers As Boolean, HideColumns As String()) As String
            Return Common.CsvText(dt, {GenericField1, GenericField2, GenericField3, GenericField4, GenericField5, GenericField6, GenericField7, GenericField8, GenericField9, GenericField10}, Headers, HideColumns, Nothing, False)
        End Function

        ''' <summary>
        ''' The match is exact and case-sensitive, so "A", "M" and "V" get their names and any other
        ''' value, such as "G", "a" or an empty value, becomes "Guest".
        ''' </summary>
        Private Shared Function PermissionName(Code As Object) As String
            Select Case Code.ToString()
                Case "A" : Return "Administrator"
                Case "M" : Return "Modify"
                Case "V" : Return "View"
                Case Else : Return "Guest"
            End Select
        End Function

        ' The users and security groups given access to the list (only those not expired when ActiveOnly).
        Public Shared Function ExportPermissionsReport(PasswordListID As Object, ActiveOnly As Boolean) As DataTable
            ' The LEFT JOINs are needed because an entry names either a user or a security group,
            ' and rows come back in ascending PasswordListACLID order.
            Dim acl = Database.Table("SELECT l.PasswordList, a.UserID, u.FirstName, u.Surname, g.SecurityGroupName, a.Permissions, a.ExpiryDate, a.ExpiresOnPasswordChange " &
                "FROM PasswordListACL a INNER JOIN PasswordLists l ON l.PasswordListID = a.PasswordListID LEFT JOIN UserAccounts u ON u.UserID = a.UserID " &
                "LEFT JOIN SecurityGroups g ON g.SecurityGroupID = a.SecurityGroupID WHERE a.PasswordListID = @ID ORDER BY a.PasswordListACLID", "@ID", PasswordListID)
            Dim dt As New DataTable("PasswordListPermissions")
            ' These columns have no type given, so they are String columns; Expires is typed
            ' DateTime so a null expiry stays null.
            For Each c In {"Password List", "Type", "Name", "UserID", "Permissions"} : dt.Columns.Add(c) : Next
            dt.Columns.Add("Expires", GetType(DateTime))
            dt.Columns.Add("Expires On Password Change")
            For Each a As DataRow In acl.Rows
                ' An entry with no expiry date is always kept. With ActiveOnly, an entry that
                ' expired yesterday is skipped; without it, every entry is listed.
                If ActiveOnly AndAlso Not IsDBNull(a("ExpiryDate")) AndAlso CDate(a("ExpiryDate")) < DateTime.Now Then Continue For
                ' An entry with a UserID is reported as a user; any other entry is reported as a
                ' group. Trim drops the stray space when a name part is empty, so "Ann" plus ""
                ' gives "Ann".
                Dim user = Not IsDBNull(a("UserID"))
                dt.Rows.Add(a("PasswordList"), If(user, "User", "Security Group"), If(user, Trim(a("FirstName").ToString() & " " & a("Surname").ToString()), a("SecurityGroupName").ToString()),
                            a("UserID"), PermissionName(a("Permissions")), a("ExpiryDate"), a("ExpiresOnPasswordChange"))
            Next
            Return dt
        End Function

        ' Every user with (unexpired) access to each record of the list, through the list or the record, directly or
        ' through a security group, written to the current response as a CSV download.
        Public Shared Sub ExportEnumeratedPasswordsPermissionsReport(PasswordListID As Object)
            ' {0} labels where the access comes from, {1} is the ACL table and {2} its join to the
            ' record. A group entry expands into one row per member through SecurityGroupMembers.
            ' An entry with no expiry is kept, and so is one whose expiry is later than @Now.
            Dim query = "SELECT p.Title, p.UserName, p.Description, ISNULL(a.UserID, m.UserID) AS UserID, u.FirstName AS [First Name], u.Surname, a.Permissions, " &
                "ISNULL(g.SecurityGroupName, '') AS [Security Group], '{0}' AS [Permission On] FROM Passwords p INNER JOIN {1} a ON {2} " &
                "LEFT JOIN SecurityGroups g ON g.SecurityGroupID = a.SecurityGroupID LEFT JOIN SecurityGroupMembers m ON m.SecurityGroupID = a.SecurityGroupID " &
                "LEFT JOIN UserAccounts u ON u.UserID = ISNULL(a.UserID, m.UserID) WHERE p.PasswordListID = @ID AND p.InRecycleBin = 0 AND (a.ExpiryDate IS NULL OR a.ExpiryDate > @Now)"
            ' UNION ALL keeps duplicates, so a user with access through both the list and the
            ' record gets a row for each. ORDER BY 1, 4 sorts by Title, then UserID.
            Dim dt = Database.Table(String.Format(query, "Password List", "PasswordListACL", "a.PasswordListID = p.PasswordListID") & " UNION ALL " &
                                    String.Format(query, "Password Record", "PasswordACL", "a.PasswordID = p.PasswordID") & " ORDER BY 1, 4", "@ID", PasswordListID, "@Now", DateTime.Now)
            dt.TableName = "EnumeratedPasswordPermissions"
            For Each r As DataRow In dt.Rows
                ' Codes are replaced with names before writing, e.g. "V" becomes "View".
                r("Permissions") = PermissionName(r("Permissions"))
            Next
            ' The CSV goes straight to the current response's writer, so this needs a live HTTP
            ' request.
            Common.CreateCSVfile(False, dt, "g", "", "", "", "", "", "", "", "", "", "", HttpContext.Current.Response.Output, True, New String() {})
        End Sub

        ' Each record of the list with the strength of its password (as the grid rates it).
        Public Shared Function PasswordStrengthReport(PasswordListID As Object) As DataTable
            ' Indexed by the 0-4 strength, e.g. 3 gives "Strong".
            Dim names = {"Very Poor", "Weak", "Average", "Strong", "Excellent"}
            Dim dt As New DataTable("PasswordStrengthReport")
            For Each c In {"PasswordID", "PasswordListID", "Title", "UserName", "Description", "Password Strength"} : dt.Columns.Add(c) : Next
            ' QueryPasswords applies the signed-in user's access, so a user without access gets an
            ' empty report; the empty search term keeps every record.
            For Each r As DataRow In QueryPasswords(PasswordListID, "").Rows
                dt.Rows.Add(r("PasswordID"), r("PasswordListID"), r("Title"), r("UserName"), r("Description"), names(CInt(r("PasswordStrength"))))
            Next
            Return dt
        End Function

        ' Each record of the list with the breach status stored for its password (PwnedCount: NULL not checked yet,
        ' 0 not found in known breaches, n found n times).
        Public Shared Function GetPwnedPasswordStatus(PasswordListID As Object) As DataTable
            Dim dt = Database.Table("SELECT Title, UserName, Description, PwnedCount AS [Times Found In Breaches], PwnedChecked AS [Last Checked] FROM Passwords " &
                                    "WHERE PasswordListID = @ID AND InRecycleBin = 0 ORDER BY Title", "@ID", PasswordListID)
            dt.TableName = "HaveIBeenPwnedCompromises"
            ' Ordinal 3 places Status right after Description, before the breach count.
            dt.Columns.Add("Status").SetOrdinal(3)
            For Each r As DataRow In dt.Rows
                ' NULL gives "Not Checked", 0 gives "Not Compromised" and 2 gives "Compromised".
                r("Status") = If(IsDBNull(r("Times Found In Breaches")), "Not Checked", If(CInt(r("Times Found In Breaches")) > 0, "Compromised", "Not Compromised"))
            Next
            Return dt
        End Function

    End Class

End Namespace
