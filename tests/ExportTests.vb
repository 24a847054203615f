Imports Ionic.Zip

' The list's exports and reports, on a list of this class's own (other tests change list 1's records):
' records 1-3 of list 1 copied into it, Admin for two users of its own (one with a zip password), View for a group.
Public Class ExportTests
    Private Shared ReadOnly Tag As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Private Shared ReadOnly ListID As String = MakeList()

    Private Shared Function MakeList() As String
        Site.Sql("INSERT INTO PasswordLists (PasswordList) VALUES (@p0)", "Exports " & Tag)
        Dim id = Site.Sql("SELECT PasswordListID FROM PasswordLists WHERE PasswordList = @p0", "Exports " & Tag).ToString()
        Site.Sql("INSERT INTO PasswordListColumnSettings (PasswordListID) VALUES (@p0)", id)
        Site.Sql("INSERT INTO Passwords (PasswordListID, Title, UserName, Description, Password) SELECT @p0, Title, UserName, Description, Password FROM Passwords WHERE PasswordID IN (1, 2, 3)", id)
        For Each user In {"exp" & Tag, "zip" & Tag}
            Site.Sql("INSERT INTO UserAccounts (UserID, FirstName, Surname, ZipProtection) VALUES (@p0, 'Ex', 'Porter', @p1)", user, If(user.StartsWith("zip"), "Zip-Pa55", ""))
            Site.Sql("INSERT INTO PasswordListACL (PasswordListID, UserID, Permissions) VALUES (@p0, @p1, 'A')", id, user)
        Next
        Site.Sql("INSERT INTO SecurityGroups (SecurityGroupName) VALUES (@p0)", "Auditors " & Tag)
        Site.Sql("INSERT INTO PasswordListACL (PasswordListID, SecurityGroupID, Permissions) SELECT @p0, SecurityGroupID, 'V' FROM SecurityGroups WHERE SecurityGroupName = @p1", id, "Auditors " & Tag)
        Return id
    End Function

    ' Signs the user in on the list, opens it and clicks the hidden export button (__doPostBack).
    Private Shared Function Export(user As String, list As String, button As String) As Site
        Dim site As New Site(user, list)
        site.Open(Site.Page)
        site.PostBack(button, "")
        Return site
    End Function

    Private Shared Function Lines(text As String) As String()
        Return text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' The CSV lines of the zip the site sent, opened with the password.
    Private Shared Function Unzip(site As Site, password As String) As String()
        Using zip = ZipFile.Read(New IO.MemoryStream(site.Bytes)), csv As New IO.MemoryStream()
            zip.Entries.Single().ExtractWithPassword(csv, password)
            Return Lines(Text.Encoding.UTF8.GetString(csv.ToArray()))
        End Using
    End Function

    <Fact>
    Public Sub ExportGivesAZipOfTheRecordsWithTheirPasswords()
        ' ZipProtection '' (not set for the user): the page still encrypts, with an empty password.
        Dim csv = Unzip(Export("exp" & Tag, ListID, "ExportButton"), "")
        Assert.StartsWith("Title,Description,UserName,", csv(0))
        Assert.DoesNotContain("Generic Field 2", csv(0)) ' a field the list doesn't show isn't exported
        Assert.Equal(3, csv.Length - 1)
        For Each password In {",password123,", ",summer2019,", ",T7#kq9!Vw2$Lx4pZ,"}
            Assert.Single(csv, Function(l) l.Contains(password))
        Next
        Assert.Equal(1, CInt(Site.Sql("SELECT COUNT(*) FROM Auditing WHERE Activity = 'Passwords Exported' AND UserID = @p0 AND PasswordListID = @p1", "exp" & Tag, ListID)))
    End Sub

    <Fact>
    Public Sub ZipProtectionIsTheOnlyPasswordThatOpensTheZip()
        Dim site = Export("zip" & Tag, ListID, "ExportButton")
        Assert.Throws(Of BadPasswordException)(Sub() Unzip(site, ""))
        Assert.Equal(4, Unzip(site, "Zip-Pa55").Length)
    End Sub

    <Fact>
    Public Sub ZipIsAesEncryptedInFipsModeToo()
        Site.Sql("UPDATE SystemSettings SET FIPSMode = 'True'")
        Using zip = ZipFile.Read(New IO.MemoryStream(Export("zip" & Tag, ListID, "ExportButton").Bytes))
            Assert.Equal(EncryptionAlgorithm.WinZipAes256, zip.Entries.Single().Encryption)
        End Using
    End Sub

    <Fact>
    Public Sub UserWithoutAdminPermissionGetsNoExport()
        Dim site = Export("jsmith", "1", "ExportButton")
        Assert.Equal(200, site.Status)
        Assert.Empty(site.Bytes)
    End Sub

    ' The history export zips a CSV it writes to the upload folder. It leaves no CSV there, even when the zip fails (a
    ' session's second export: the page removed the zip password after the first).
    <Fact>
    Public Sub HistoryExportGivesAZipAndLeavesNoCsvOnTheServer()
        Site.Sql("INSERT INTO PasswordHistory (PasswordID, PasswordListID, Title, Password, DateChanged) SELECT PasswordID, PasswordListID, Title, Password, CURRENT_TIMESTAMP FROM Passwords WHERE PasswordListID = @p0", ListID)
        Dim browser = Export("exp" & Tag, ListID, "ExportHistoryButton")
        Assert.Equal(4, Unzip(browser, "").Length)
        browser.Open(Site.Page)
        browser.PostBack("ExportHistoryButton", "")
        Assert.False(IO.File.Exists("../../src/upload/results-exp" & Tag & ".csv"))
    End Sub

    <Fact>
    Public Sub StrengthReportHasEachRecordWithItsStrength()
        Dim csv = Lines(Export("exp" & Tag, ListID, "ExportPasswordStrengthButton").Body)
        Assert.Equal("""Title"",""UserName"",""Description"",""Password Strength""", csv(0))
        Assert.Equal({"""Load Balancer Root"",""root"",""Root account of the load balancer"",""Excellent""",
                      """Web01 Administrator"",""administrator"",""Local administrator of web01"",""Very Poor""",
                      """Web02 Service Account"",""svc_web02"",""Application pool identity on web02"",""Weak"""}, csv.Skip(1).OrderBy(Function(l) l))
    End Sub

    <Fact>
    Public Sub PermissionsReportListsTheUsersAndGroupsWithAccess()
        Dim csv = Lines(Export("exp" & Tag, ListID, "ExportPermissionsButton").Body)
        Dim list = """Exports " & Tag & ""","
        Assert.Equal({"""Password List"",""Type"",""Name"",""UserID"",""Permissions"",""Expires""",
                      list & """User"",""Ex Porter"",""exp" & Tag & """,""Administrator"",""""",
                      list & """User"",""Ex Porter"",""zip" & Tag & """,""Administrator"",""""",
                      list & """Security Group"",""Auditors " & Tag & ""","""",""View"","""""}, csv)
    End Sub

End Class
