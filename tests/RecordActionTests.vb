' Acting on a record of the grid: copy to clipboard, show a password, the row menu. Each test works on a
' list of its own (jsmith: Modify) holding one record, so the grid's row r0 is that record and counts are exact.
' Row menu items post back as '0:n', n in build order: 0 Check-In, 3 Delete, 4 Expire Password Now,
' 6 Remote Session Launcher with these Credentials, 7 Send Account Heartbeat Request, 9 Toggle Favorite Status.
Public Class RecordActionTests

    ' Makes the list and its record (a copy of example record 1: administrator / password123 on host web01.example.com,
    ' titled with a new unique name). Returns the record's ID; listID gets the list's.
    Private Shared Function NewRecord(ByRef listID As String, ByRef title As String) As String
        title = Guid.NewGuid().ToString()
        Site.Sql("INSERT INTO PasswordLists (PasswordList, TreePath) VALUES (@p0, @p1)", title, "\Tests")
        listID = Site.Sql("SELECT PasswordListID FROM PasswordLists WHERE PasswordList = @p0", title).ToString()
        Site.Sql("INSERT INTO PasswordListColumnSettings (PasswordListID) VALUES (@p0)", listID)
        Site.Sql("INSERT INTO PasswordListACL (PasswordListID, UserID, Permissions) VALUES (@p0, @p1, @p2)", listID, "jsmith", "M")
        Site.Sql("INSERT INTO Passwords (PasswordListID, Title, UserName, Description, AccountTypeID, Password, HostID) " &
                 "SELECT @p0, @p1, UserName, Description, AccountTypeID, Password, HostID FROM Passwords WHERE PasswordID = 1", listID, title)
        Return Site.Sql("SELECT PasswordID FROM Passwords WHERE Title = @p0", title).ToString()
    End Function

    Private Shared Function OpenList(listID As String) As Site
        Dim site As New Site("jsmith", listID)
        site.Open(Site.Page)
        Return site
    End Function

    Private Shared Function Stored(column As String, id As String) As Object
        Return Site.Sql("SELECT " & column & " FROM Passwords WHERE PasswordID = @p0", id)
    End Function

    <Fact>
    Public Sub CopyingAPasswordAuditsItWithTheUsersNameAndMailsTheSubscribers()
        Dim listID = "", title = "", id = NewRecord(listID, title)
        Site.Sql("INSERT INTO EmailSubscriptions (UserID, EventName, PasswordListID) VALUES (@p0, @p1, @p2)", "vviewer", "Password Copied To Clipboard", listID)
        OpenList(listID).PostBack("AddAuditLink", "", "hiddenPasswordField", "Password¿" & title & "¿Local administrator of web01¿" & id & "¿administrator")
        Dim audit = CStr(Site.Sql("SELECT Description FROM Auditing WHERE PasswordID = @p0 AND Activity = @p1 AND UserID = @p2", id, "Password Copied to Clipboard", "jsmith"))
        Assert.StartsWith("John Smith (jsmith) copied the password ", audit)
        ' The runner works in tests/bin; the site's mail pickup folder is src/App_Data/mail.
        Dim mails = IO.Directory.GetFiles("../../src/App_Data/mail", "*.eml").Select(Function(f) IO.File.ReadAllText(f)).Where(Function(m) m.Contains(title)).ToList()
        Assert.Single(mails)
        Assert.Contains("To: vviewer@example.com", mails(0))
    End Sub

    <Fact>
    Public Sub ShowingAPasswordHandsItsValueToTheScriptAndAuditsTheView()
        Dim listID = "", title = "", id = NewRecord(listID, title)
        Dim body = OpenList(listID).PostBack("GetValueButton", "", "PasswordID", id, "ObjectID", "RadGrid1_r0_MaskedPasswordButton_0")
        Assert.Contains("value=""password123"" name=""TheValue""", body)
        Assert.Contains("showHidePassword('False');", body)
        Assert.Equal(1, CInt(Site.Sql("SELECT COUNT(*) FROM Auditing WHERE PasswordID = @p0 AND Activity = @p1", id, "Password Viewed")))
    End Sub

    <Fact>
    Public Sub DeleteFromTheRowMenuMovesTheRecordToTheRecycleBin()
        Dim listID = "", title = "", id = NewRecord(listID, title)
        Dim body = OpenList(listID).PostBack("RadGrid1$r0$RadMenu1", "0:3")
        Assert.DoesNotContain("RadGrid1_r0", body)
        Assert.Contains("View Recycle Bin (1)", body)
        Assert.True(CBool(Stored("InRecycleBin", id)))
    End Sub

    <Fact>
    Public Sub ToggleFavoriteStatusMakesTheRecordAFavourite()
        Dim listID = "", title = "", id = NewRecord(listID, title)
        OpenList(listID).PostBack("RadGrid1$r0$RadMenu1", "0:9")
        Assert.Equal(1, CInt(Site.Sql("SELECT COUNT(*) FROM FavoritePasswords WHERE PasswordID = @p0 AND UserID = @p1", id, "jsmith")))
    End Sub

    <Fact>
    Public Sub ExpirePasswordNowSetsTheExpiryDateToNow()
        Dim listID = "", title = "", id = NewRecord(listID, title)
        Site.Sql("UPDATE Passwords SET PasswordResetEnabled = 1 WHERE PasswordID = @p0", id)
        OpenList(listID).PostBack("RadGrid1$r0$RadMenu1", "0:4")
        Assert.InRange(CDate(Stored("ExpiryDate", id)), DateTime.Now.AddMinutes(-5), DateTime.Now)
    End Sub

    <Fact>
    Public Sub CheckInReleasesTheRecordCheckedOutToTheUser()
        Dim listID = "", title = "", id = NewRecord(listID, title)
        Site.Sql("UPDATE Passwords SET RequiresCheckOut = 1, CheckOutUserID = @p1 WHERE PasswordID = @p0", id, "jsmith")
        Dim body = OpenList(listID).PostBack("RadGrid1$r0$RadMenu1", "0:0")
        Assert.Contains("displayPopupMessage('Password Checked Back In.');", body)
        Assert.Equal(DBNull.Value, Stored("CheckOutUserID", id))
    End Sub

    ' A record another user checked out after the page was opened is not launched with: the user is told why.
    <Fact>
    Public Sub RemoteSessionWithARecordCheckedOutToAnotherUserIsRefused()
        Dim listID = "", title = "", id = NewRecord(listID, title)
        Site.Sql("UPDATE SystemSettings SET BrowserRSL = 'True', RSLMatchingPasswords = 'True'")
        Site.Sql("UPDATE PasswordLists SET PasswordResetEnabled = 1 WHERE PasswordListID = @p0", listID)
        Site.Sql("UPDATE Passwords SET RequiresCheckOut = 1 WHERE PasswordID = @p0", id)
        Dim browser = OpenList(listID)
        Site.Sql("UPDATE Passwords SET CheckOutUserID = @p1 WHERE PasswordID = @p0", id, "vviewer")
        Dim body = browser.PostBack("RadGrid1$r0$RadMenu1", "0:6")
        Assert.Contains("displayPopupMessage('The selected Credential is checked out to another user", body)
        Assert.DoesNotContain("launchfrompasswordstab", body)
    End Sub

    ' The heartbeat asks the account-host stand-in (started with the site) about web01.example.com / administrator.
    <Fact>
    Public Sub AccountHeartbeatRecordsTheHostsAnswer()
        Dim listID = "", title = "", id = NewRecord(listID, title)
        Site.Sql("UPDATE PasswordLists SET PasswordResetEnabled = 1 WHERE PasswordListID = @p0", listID)
        Site.Sql("UPDATE Passwords SET HeartbeatEnabled = 1 WHERE PasswordID = @p0", id)
        Dim body = OpenList(listID).PostBack("RadGrid1$r0$RadMenu1", "0:7")
        Assert.Contains("displayPopupMessage('Username and Password Correct.');", body)
        Assert.Equal("Success", Stored("HeartbeatStatus", id))
    End Sub

End Class
