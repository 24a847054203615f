Imports System.Globalization
Imports System.Web

Namespace Passwordstate

    Partial Public Module Common

        ' Sends a request that has no signed-in user to the sign-in page.
        Public Sub QuerySessionStatus(ByVal PageURL As String)
            If HttpContext.Current.Session Is Nothing OrElse CStr(HttpContext.Current.Session("UserID")) = "" Then
                HttpContext.Current.Response.Redirect("/signin.aspx")
            End If
        End Sub

        ' Markup for the page's <head>: the base text style.
        Public Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">body { font-family: 'Segoe UI', Arial, sans-serif; font-size: 12px; }</style>"
        End Function

        Public Function GetCurrentDateTime() As Date
            Return Date.Now
        End Function

        ' A date as the grid shows it (short date of the culture named, or of Session("CultureInfo") when the name is "")
        ' back to a Date. Text that is no date raises the usual "Conversion ... to type 'Date' is not valid." error.
        Public Function ConvertDate(ByVal DateText As String, ByVal Culture As String) As Date
            If Culture = "" Then Culture = CStr(HttpContext.Current.Session("CultureInfo"))
            Dim result As Date
            If Date.TryParse(DateText, New CultureInfo(Culture, False), DateTimeStyles.None, result) Then Return result
            Throw New InvalidCastException("Conversion from string """ & DateText & """ to type 'Date' is not valid.")
        End Function

        ' A value read from the database, or an empty byte array for DBNull.
        Public Function CheckNullByte(ByVal Value As Object) As Object
            If IsDBNull(Value) Then Return New Byte() {}
            Return Value
        End Function

        ' Writes an entry to the debug log (table DebugInfo).
        Public Sub AddDebugInfoData(ByVal Subject As String, ByVal Details As String, ByVal DebugLevel As String)
            Database.Scalar("INSERT INTO DebugInfo (DebugDate, UserID, Subject, Details, DebugLevel) VALUES (GETDATE(), @UserID, @Subject, @Details, @DebugLevel)",
                            "@UserID", If(Database.UserID(), ""), "@Subject", Left(Subject, 255), "@Details", Left(Details, 4000), "@DebugLevel", DebugLevel)
        End Sub

    End Module

End Namespace
