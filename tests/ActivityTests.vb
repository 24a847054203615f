Imports System.Text.RegularExpressions

' The recent activity grid, screen options and grid layout actions. Each test signs in a user of its own
' ("activity<list>", Admin) on a list of its own (701-704), both made here through Site.Sql.
Public Class ActivityTests

    Private Shared Function NewList(list As Integer, records As Integer, Optional recordsPerPage As String = "10") As Site
        Site.Sql("INSERT INTO UserAccounts (UserID, Passwords_Records) VALUES (@p0, @p2);" &
                 " INSERT INTO PasswordLists (PasswordListID, PasswordList) VALUES (@p1, @p0);" &
                 " INSERT INTO PasswordListColumnSettings (PasswordListID) VALUES (@p1);" &
                 " INSERT INTO PasswordListACL (PasswordListID, UserID, Permissions) VALUES (@p1, @p0, 'A')", "activity" & list, list, recordsPerPage)
        For i = 1 To records
            Site.Sql("INSERT INTO Passwords (PasswordListID, Title, Password) VALUES (@p0, @p1, '')", list, "Record " & i)
        Next
        Return New Site("activity" & list, list.ToString())
    End Function

    Private Shared Function Rows(body As String) As Integer
        ' Counts only the grid's data rows by their RadGrid1_rN id, so with 7 records and 10 per
        ' page it gives 7.
        Return Regex.Matches(body, "<tr id=""RadGrid1_r\d+""").Count
    End Function

    <Fact>
    Public Sub RecentActivityShowsTheListsLast30DaysAndFiltersOnAUser()
        Dim site = NewList(701, 0)
        For Each user In {"jsmith", "vviewer"}
            Site.Sql("INSERT INTO Auditing (AuditDate, Activity, UserID, Description, PasswordListID) VALUES (GETDATE(), 'Password Viewed', @p0, @p1, 701)", user, "Seen by " & user)
        Next
        ' This row is dated far outside the 30-day window, so it must stay out of the grid even
        ' though it belongs to this list.
        Site.Sql("INSERT INTO Auditing (AuditDate, Activity, UserID, Description, PasswordListID) VALUES ('2000-01-01 00:00:00', 'Password Viewed', 'jsmith', 'Seen long ago', 701)")
        site.Open(Site.Page)
        Assert.Contains("Seen by jsmith", site.Body)
        Assert.Contains("Seen by vviewer", site.Body)
        Assert.DoesNotContain("Seen long ago", site.Body)
        Assert.DoesNotContain("Web01 Administrator", site.Body) ' list 1's audit rows
        ' This is the AJAX manager's filter argument, user ID after the comma. After it, only
        ' vviewer's audit rows should remain.
        site.PostBack("RadAjaxManager1", "FilterUserID,vviewer")
        Assert.DoesNotContain("Seen by jsmith", site.Body)
        Assert.Contains("Seen by vviewer", site.Body)
    End Sub

    ' The screen-options dialog (not here) stores the options in the user's row and the session: signing in again loads them.
    <Fact>
    Public Sub SavedScreenOptionsOfFiveRecordsPerPageGiveFiveRows()
        Dim site = NewList(702, 7)
        Dim page = site.Open(Site.Page)
        Assert.Equal(7, Rows(page))
        ' This changes only the stored option. The current session still has the old value until
        ' the sign-in below loads it again.
        Site.Sql("UPDATE UserAccounts SET Passwords_Records = '5' WHERE UserID = 'activity702'")
        site.Open("/signin.aspx?UserID=activity702&PasswordListID=702")
        ' The earlier grid page and URL are put back so the postback below goes from the list
        ' page, not from the sign-in response, while keeping the session the sign-in just
        ' refreshed.
        site.Body = page : site.Url = Site.Page
        ' 7 records at 5 per page leave 5 rows on the first page.
        Assert.Equal(5, Rows(site.PostBack("RadAjaxManager1", "Screen Options Saved")))
        ' A fresh sign-in also reads 5 from the user's row, so the option outlives the session.
        Assert.Equal(5, Rows(New Site("activity702", "702").Open(Site.Page)))
    End Sub

    <Fact>
    Public Sub ChoosingTenRecordsPerPageKeepsTenRowsWhenOpenedAgain()
        ' A stored option of "0" shows all 12 records on one page, which the next line checks.
        Dim site = NewList(703, 12, "0")
        Assert.Equal(12, Rows(site.Open(Site.Page)))
        ' The posted value is an option value, which the combo renders as the item's index, so 2
        ' is the third item.
        site.PostBack("GridActionsComboBox", "", "GridActionsComboBox", "2") ' Reset to 10 Records
        ' A new Site signs in afresh, so 10 of the 12 rows show that the choice was stored for the
        ' user, not only in the session.
        Assert.Equal(10, Rows(New Site("activity703", "703").Open(Site.Page)))
    End Sub

    <Fact>
    Public Sub SavingTheGridLayoutKeepsAllRecordsOnOnePage()
        Dim site = NewList(704, 12)
        site.Open(Site.Page)
        site.PostBack("GridActionsComboBox", "", "GridActionsComboBox", "7") ' Reset to All Records
        ' The layout is saved after the all-records reset, so a fresh sign-in shows all 12 rows on
        ' one page instead of 10.
        site.PostBack("GridActionsComboBox", "", "GridActionsComboBox", "1") ' Save Grid Layout
        Assert.Equal(12, Rows(New Site("activity704", "704").Open(Site.Page)))
    End Sub

End Class
