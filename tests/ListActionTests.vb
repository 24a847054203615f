Imports System.Text.RegularExpressions

' The list administrator actions, the favourite box and the toolbar buttons, through the page.
Public Class ListActionTests

    ' A user and a list of their own (with the given permission and records, no password), so counts are exact.
    Private Shared Function NewList(permission As String, isPrivate As Boolean, ParamArray titles() As String) As (User As String, List As String)
        ' A GUID in the user ID keeps each run's user and list apart from other tests' data. The
        ' list name is built from the user, so the lookup below finds exactly one row.
        Dim user = "u" & Guid.NewGuid().ToString("N"), name = "List " & user
        Site.Sql("INSERT INTO UserAccounts (UserID, FirstName, Surname) VALUES (@p0, 'Test', 'User')", user)
        Site.Sql("INSERT INTO PasswordLists (PasswordList, PrivatePasswordList) VALUES (@p0, @p1)", name, isPrivate)
        Dim list = Site.Sql("SELECT PasswordListID FROM PasswordLists WHERE PasswordList = @p0", name).ToString()
        Site.Sql("INSERT INTO PasswordListColumnSettings (PasswordListID) VALUES (@p0)", list)
        Site.Sql("INSERT INTO PasswordListACL (PasswordListID, UserID, Permissions) VALUES (@p0, @p1, @p2)", list, user, permission)
        ' Records get empty passwords, so counts and strengths come only from the titles given.
        For Each title In titles : Site.Sql("INSERT INTO Passwords (PasswordListID, Title, Password) VALUES (@p0, @p1, '')", list, title) : Next
        Return (user, list)
    End Function

    ' Chooses the item with this text in the combo, as a browser posts a <select>, with the other fields given.
    Private Shared Function Choose(site As Site, combo As String, text As String, ParamArray fields() As String) As String
        ' Takes the value of the first option whose text starts with the given text, escaped
        ' because item texts hold characters such as parentheses. If no option matches, the index
        ' is empty, and the combo's LoadPostData then ignores the post.
        Dim index = Regex.Match(site.Body, "<option value=""(\d+)""[^>]*>" & Regex.Escape(text)).Groups(1).Value
        ' The combo's own name and index come first, then the extra fields as name, value pairs,
        ' for example RadGrid1$r0$sel and on for a ticked row.
        Return site.PostBack(combo, "", {combo, index}.Concat(fields).ToArray())
    End Function

    Private Shared Function InRecycleBin(list As String) As Integer
        Return CInt(Site.Sql("SELECT COUNT(*) FROM Passwords WHERE PasswordListID = @p0 AND InRecycleBin = 1", list))
    End Function

    <Fact>
    Public Sub BulkDeleteMovesTheSelectedRowsToTheRecycleBin()
        Dim t = NewList("A", False, "One", "Two", "Three")
        Dim site As New Site(t.User, t.List)
        site.Open(Site.Page)
        ' The delete checkboxes are shown first. The next post ticks rows 0 and 1 of the three
        ' records.
        Choose(site, "ListAdminActionsComboBox", "Toggle Visibility of Delete Checkboxes")
        Dim body = Choose(site, "ListAdminActionsComboBox", "Bulk Delete Selected Passwords", "RadGrid1$r0$sel", "on", "RadGrid1$r1$sel", "on")
        ' Two of the three records were ticked, so exactly two land in the recycle bin and the
        ' menu text counts them.
        Assert.Equal(2, InRecycleBin(t.List))
        Assert.Contains("View Recycle Bin (2)", body)
    End Sub

    <Fact>
    Public Sub BulkDeleteWithNoneSelectedAlerts()
        Dim site As New Site("jsmith", "1")
        site.Open(Site.Page)
        Choose(site, "ListAdminActionsComboBox", "Toggle Visibility of Delete Checkboxes")
        Dim body = Choose(site, "ListAdminActionsComboBox", "Bulk Delete Selected Passwords")
        Assert.Contains("alert(""You have not selected any Password records to process."")", body)
    End Sub

    ' The items are disabled for a View user: choosing them does nothing.
    <Fact>
    Public Sub ViewUserCannotBulkDeleteOrShowTheWebApiIDs()
        Dim t = NewList("V", False, "One")
        Site.Sql("INSERT INTO FeaturePermissions (FeatureName, UserID) VALUES ('API Permissions', @p0)", t.User)
        Dim browser As New Site(t.User, t.List)
        browser.Open(Site.Page)
        ' The item is rendered disabled for a View user, and the combo's LoadPostData rejects a
        ' disabled index, so no selection event runs and nothing is deleted.
        Choose(browser, "ListAdminActionsComboBox", "Bulk Delete Selected Passwords", "RadGrid1$r0$sel", "on")
        Assert.Equal(0, InRecycleBin(t.List))
        ' The API feature permission is granted above, so the IDs stay hidden because of the View
        ' permission alone.
        Assert.DoesNotContain("(PasswordListID = ", Choose(browser, "ListAdminActionsComboBox", "Toggle Visibility of Web API IDs"))
    End Sub

    <Fact>
    Public Sub ConvertToSharedMakesThePrivateListShared()
        Dim t = NewList("A", True)
        Dim site As New Site(t.User, t.List)
        Assert.Contains("Private List", site.Open(Site.Page))
        Choose(site, "ListAdminActionsComboBox", "Convert to Shared Password List")
        ' The page is opened again instead of reading the postback body, so the header reflects
        ' the stored list type.
        Assert.Contains("Shared List", site.Open(Site.Page))
    End Sub

    <Fact>
    Public Sub TickedFavouriteBoxIsTickedWhenTheListOpensAgain()
        Dim t = NewList("V", False)
        Dim site As New Site(t.User, t.List)
        site.Open(Site.Page)
        ' The checkbox posts "on" as a browser does for a ticked box. A new Site then signs in
        ' again, so the tick must come from storage.
        site.PostBack("FavoritePasswordList", "", "FavoritePasswordList", "on")
        site = New Site(t.User, t.List)
        Assert.Matches("<input [^>]*name=""FavoritePasswordList"" checked=""checked""", site.Open(Site.Page))
    End Sub

    ' The second toolbar's Web API IDs toggle shows the list's ID in place of the header.
    <Fact>
    Public Sub SecondToolbarShowsTheWebApiIDs()
        Dim t = NewList("A", False)
        ' A value of '2' selects the second toolbar, whose combo is ListAdminActionsComboBox2, the
        ' one chosen below.
        Site.Sql("UPDATE UserAccounts SET ShowActionsToolbar = '2' WHERE UserID = @p0", t.User)
        Site.Sql("INSERT INTO FeaturePermissions (FeatureName, UserID) VALUES ('API Permissions', @p0)", t.User)
        Dim browser As New Site(t.User, t.List)
        browser.Open(Site.Page)
        Assert.Contains("(PasswordListID = " & t.List & ")", Choose(browser, "ListAdminActionsComboBox2", "Toggle Visibility of Web API IDs"))
    End Sub

End Class
