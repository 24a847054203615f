Imports System.Text.RegularExpressions

' The search box, the grid's filter row and the strength filter of list 1 (records 1-3 of the example data).
Public Class SearchTests
    Private Shared ReadOnly Records As String() = {"Web01 Administrator", "Web02 Service Account", "Load Balancer Root"}

    ' The records of list 1 that the password grid shows (the recent-activity grid also names records).
    Private Shared Function Shown(site As Site) As String()
        Dim start = site.Body.IndexOf("id=""RadGrid1""")
        Dim grid = site.Body.Substring(start, site.Body.IndexOf("</table>", start) - start)
        Return Records.Where(Function(t) grid.Contains(t)).ToArray()
    End Function

    Private Shared Function Search(term As String) As Site
        Dim site As New Site("jsmith", "1")
        site.Open(Site.Page)
        site.PostBack("", "", "RadComboBox1", term, "SearchButton.x", "5", "SearchButton.y", "5")
        Return site
    End Function

    <Fact>
    Public Sub TermLeavesTheMatchingRecord()
        Assert.Equal({"Load Balancer Root"}, Shown(Search("load")))
    End Sub

    <Fact>
    Public Sub EraseBringsBackAllRecords()
        Dim site = Search("load")
        site.PostBack("", "", "EraseButton.x", "5", "EraseButton.y", "5")
        Assert.Equal(Records, Shown(site))
    End Sub

    <Fact>
    Public Sub StrengthFilterLeavesTheWeakRecords()
        Dim site As New Site("jsmith", "1")
        site.Open(Site.Page)
        site.PostBack("RadAjaxManager1", "FilterPasswordStrength,Weak")
        Assert.Equal({"Web02 Service Account"}, Shown(site))
    End Sub

    <Fact>
    Public Sub StickyTermIsInTheBoxWhenTheListOpensAgain()
        Dim site = Search("load")
        site.Open(Site.Page)
        Assert.Matches("<input [^>]*value=""load""[^>]*name=""RadComboBox1""", site.Body)
        Assert.Equal({"Load Balancer Root"}, Shown(site))
    End Sub

    ' A filter typed in the first filter box (Title), or the strength filter, is kept across another page.
    <Theory>
    <InlineData("")>
    <InlineData("FilterPasswordStrength,Weak")>
    Public Sub FilterIsKeptWhenThePageComesBack(strength As String)
        Dim site As New Site("jsmith", "1")
        site.Open(Site.Page)
        Dim box = Regex.Match(site.Body, "name=""(RadGrid1\$f\$\w+)""").Groups(1).Value
        If strength = "" Then site.PostBack(box, "", box, "web02") Else site.PostBack("RadAjaxManager1", strength)
        site.PostBack("DocumentsButton", "")
        Assert.Equal(302, site.Status)
        site.Open(Site.Page)
        Assert.Equal({"Web02 Service Account"}, Shown(site))
    End Sub
End Class
