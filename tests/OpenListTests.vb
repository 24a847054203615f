' A signed-in user opens a password list (users and lists from src/App_Data/example-data.sql).
Public Class OpenListTests

    <Fact>
    Public Sub ModifyUserSeesTheListHeader()
        Dim site As New Site("jsmith", "1")
        Assert.Equal(Site.Page, site.Location)
        Dim body = site.Open(Site.Page)
        Assert.Equal(200, site.Status)
        Assert.Contains("Accounts of the public web server farm", body)
        Assert.Contains("(Modify Access)", body)
        Assert.Contains("Shared List", body)
    End Sub

    <Fact>
    Public Sub UserWithoutAccessIsSentAway()
        Dim site As New Site("nnoaccess", "1")
        site.Open(Site.Page)
        ' The redirect is read straight from the list page's own response.
        Assert.Equal("/error/insufficientpermissions3.aspx", site.Location)
    End Sub

    <Fact>
    Public Sub NoSignedInUserIsSentToSignIn()
        ' With no user, the constructor sends no sign-in request, so the cookie container starts
        ' empty.
        Dim site As New Site()
        site.Open(Site.Page)
        Assert.Equal("/signin.aspx", site.Location)
    End Sub

End Class
