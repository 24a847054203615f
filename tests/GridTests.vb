Imports System.Text.RegularExpressions

' The password grid of a list (records of src/App_Data/example-data.sql, list 1 "Web Servers").
Public Class GridTests

    Private Shared Function Titles(body As String) As String()
        ' Reads each row's title link text from the LinkButton1 postback anchors, in page order,
        ' so tests can compare order as well as content.
        Return Regex.Matches(body, "LinkButton1&#39;,&#39;&#39;\)"">([^<]+)<").Cast(Of Match).Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    ' The strength text that a row's masked button (MaskedPasswordButton, MaskedGenericField1Button, ...) carries, by record ID.
    Private Shared Function Strength(body As String, button As String, passwordID As String) As String
        ' Finds the masked button whose id ends in _button_digits, then its hiddenValues attribute
        ' starting with the record ID and a non-word separator. It skips to a run of asterisks and
        ' captures the letters and spaces after the next separator. If nothing matches, it returns
        ' an empty string, so a missing button fails the assertion rather than throwing.
        Return Regex.Match(body, "_" & button & "_\d+""[^>]*hiddenValues=""" & passwordID & "\W[^""*]*\*+\W([A-Za-z ]+)").Groups(1).Value
    End Function

    <Fact>
    Public Sub ListShowsItsRecordsStrengthAndNoPlaintextPassword()
        Dim site As New Site("jsmith", "1")
        Dim body = site.Open(Site.Page)
        Assert.Equal({"Load Balancer Root", "Web01 Administrator", "Web02 Service Account"}, Titles(body))
        ' None of the records' secret values may appear anywhere in the page HTML, masked or not.
        For Each secret In {"password123", "summer2019", "T7#kq9!Vw2$Lx4pZ", "R3cov3ry-Key-2024"}
            Assert.DoesNotContain(secret, body)
        Next
        Assert.Equal("Very Poor", Strength(body, "MaskedPasswordButton", "1")) ' in BadPasswords (its score alone: Weak)
        Assert.Equal("Weak", Strength(body, "MaskedPasswordButton", "2"))
        Assert.Equal("Excellent", Strength(body, "MaskedPasswordButton", "3"))
    End Sub

    <Fact>
    Public Sub SortingByTitleReversesTheOrder()
        Dim site As New Site("jsmith", "1")
        Dim before = Titles(site.Open(Site.Page))
        ' Reads the sort argument of the Title header link from the page, so the test does not
        ' depend on the column's position.
        Dim column = Regex.Match(site.Body, "Sort\$(\d+)&#39;\)"">Title<").Groups(1).Value
        ' With three distinct titles, one sort on Title must give exactly the reverse of the
        ' initial order.
        Assert.Equal(Enumerable.Reverse(before).ToArray(), Titles(site.PostBack("RadGrid1", "Sort$" & column)))
    End Sub

    <Fact>
    Public Sub RecordPastItsExpiryDateIsMarked()
        Dim body = New Site("jsmith", "1").Open(Site.Page)
        ' The expired date's cell carries color:Red, and a future date's cell has only the width.
        ' Both are written month/day/year.
        Assert.Contains("<td style=""color:Red;width:140px;"">6/30/2020</td>", body)
        Assert.Contains("<td style=""width:140px;"">12/31/2030</td>", body)
    End Sub

    <Fact>
    Public Sub ViewUserGetsTheRowMenusModifyItemsDisabled()
        Dim body = New Site("vviewer", "1").Open(Site.Page)
        For Each item In {"Delete", "Copy or Move to Different Password List"}
            ' A disabled menu item renders as a span with class rmDisabled instead of a postback
            ' link, so it cannot be clicked.
            Assert.Matches("<span class=""rmDisabled""[^>]*><img[^>]*>" & item & "<", body)
        Next
        ' Toggle Favorite Status stays a link for a View user. Its argument '0:9' is the index
        ' path: the tenth child of the first top-level item in row 0's menu.
        Assert.Matches("__doPostBack\('RadGrid1\$r0\$RadMenu1','0:9'\)""><img[^>]*>Toggle Favorite Status<", body)
    End Sub

    ' Generic fields per their type: a date field in the user's culture; a password field whose value is in BadPasswords
    ' keeps its flag when a postback (here sorting) binds the grid again.
    <Fact>
    Public Sub GenericFieldsShowPerTypeAcrossPostBacks()
        ' List 501 gets a Modify ('M') ACL for jsmith and two visible generic fields. Field 1
        ' holds record 1's password and field 2 the date 2025-01-31. The two settings strings are
        ' passed as @p0 and @p1, and "Due" is the label the header assertion checks.
        Site.Sql("INSERT INTO PasswordLists (PasswordListID, PasswordList) VALUES (501, 'Grid Test');" &
                 "INSERT INTO PasswordListACL (PasswordListACLID, PasswordListID, UserID, Permissions) VALUES (501, 501, 'jsmith', 'M');" &
                 "INSERT INTO PasswordListColumnSettings (PasswordListID, GenericField1_Visible, GenericField1_Settings, GenericField2_Visible, GenericField2_Settings) VALUES (501, 1, @p0, 1, @p1);" &
                 "INSERT INTO Passwords (PasswordID, PasswordListID, Title, UserName, Description, Password, GenericField1, GenericField2, LastUpdated)" &
                 " SELECT 501, 501, 'Generic', '', '', Password, Password, '2025-01-31', LastUpdated FROM Passwords WHERE PasswordID = 1",
                 "Secret;;;;;;;3", "Due;;;;;;;6")
        Dim browser As New Site("jsmith", "501")
        Dim body = browser.Open(Site.Page)
        Assert.Contains(">1/31/2025</td>", body)
        Assert.Contains(">Due</a>", body) ' the date column's header is the field's label
        Assert.Equal("Very Poor", Strength(body, "MaskedGenericField1Button", "501"))
        ' Sorting makes the grid bind again on postback, which is when the BadPasswords flag must
        ' still hold.
        body = browser.PostBack("RadGrid1", "Sort$" & Regex.Match(body, "Sort\$(\d+)&#39;\)"">Title<").Groups(1).Value)
        Assert.Equal("Very Poor", Strength(body, "MaskedGenericField1Button", "501"))
    End Sub

End Class
