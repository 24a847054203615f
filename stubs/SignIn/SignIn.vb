' Stand-in for the larger program's sign-in: asks for no password, takes the user and the password list to open,
' hands them to the start's session loading (ASP.global_asax.LoadSession) and opens the list.
Imports System.Web.SessionState

Public Class SignIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userID = context.Request("UserID"), listID = context.Request("PasswordListID")
        If userID <> "" AndAlso listID <> "" AndAlso ASP.global_asax.LoadSession(userID, listID) Then
            context.Response.Redirect("/passwords/shared/viewpasswords.aspx")
        Else
            context.Response.Write("<html><body><form method=""get"" action=""/signin.aspx"">" &
                "User ID <input name=""UserID"" value=""" & HttpUtility.HtmlAttributeEncode(userID) & """> " &
                "Password list ID <input name=""PasswordListID"" value=""" & HttpUtility.HtmlAttributeEncode(listID) & """> " &
                "<input type=""submit"" value=""Sign in""></form></body></html>")
        End If
    End Sub

End Class
