Imports System.Configuration
Imports System.IO
Imports System.Net.Configuration
Imports System.Net.Mail
Imports System.Web.Hosting

Namespace Passwordstate

    Public Class Email

        ' Mails the users subscribed to this event of the list (or of this record of it).
        Public Shared Sub NotifySubscribers(EventName As String, PasswordListID As Object, PasswordList As Object, PasswordID As String, Title As String, Details As String)
            Dim dt = Database.Table("SELECT UserAccounts.EmailAddress FROM [EmailSubscriptions] INNER JOIN [UserAccounts] ON UserAccounts.UserID = EmailSubscriptions.UserID " &
                                 "WHERE EmailSubscriptions.PasswordListID = @PasswordListID AND LOWER(EmailSubscriptions.EventName) = LOWER(@EventName) " &
                                 "AND (EmailSubscriptions.PasswordID IS NULL OR EmailSubscriptions.PasswordID = @PasswordID)",
                                 "@PasswordListID", PasswordListID, "@EventName", EventName, "@PasswordID", IdOrNull(PasswordID))
            Send(dt, EventName & " - " & Title, SignedInUser() & " - " & EventName & ": '" & Title & "' in Password List '" & PasswordList & "', " & DateTime.Now.ToString("g") & "." & If(Details <> "", vbCrLf & Details, ""))
        End Sub

        ' Tells the system administrators that all the passwords of a list were exported.
        Public Shared Sub AlertPasswordsExported(PasswordList As Object, PasswordListID As Object)
            Send(Database.Table("SELECT EmailAddress FROM [UserAccounts] WHERE UserIsAdministrator = 'True'"), "Passwords Exported - " & PasswordList,
                 SignedInUser() & " exported all the Passwords of Password List '" & PasswordList & "' (ID " & PasswordListID & ") to a csv file, " & DateTime.Now.ToString("g") & ".")
        End Sub

        ' One message to each distinct non-empty EmailAddress, through the mail settings of web.config
        ' (a pickup directory given relative to the site is taken from the site's folder).
        Private Shared Sub Send(Recipients As DataTable, Subject As String, Body As String)
            Try
                Dim settings = CType(ConfigurationManager.GetSection("system.net/mailSettings/smtp"), SmtpSection)
                For Each address In Recipients.Rows.Cast(Of DataRow).Select(Function(r) r("EmailAddress").ToString()).Where(Function(a) a <> "").Distinct(StringComparer.OrdinalIgnoreCase)
                    Using client As New SmtpClient(), message As New MailMessage(settings.From, address, Subject, Body)
                        If settings.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory Then
                            Dim folder = settings.SpecifiedPickupDirectory.PickupDirectoryLocation
                            client.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
                            client.PickupDirectoryLocation = If(Path.IsPathRooted(folder), folder, Path.Combine(HostingEnvironment.ApplicationPhysicalPath, folder))
                        End If
                        client.Send(message)
                    End Using
                Next
            Catch ex As Exception ' a mail that can't go out doesn't stop the action it reports
                Common.AddDebugInfoData("Email Error", "Error Code = " & ex.Message & ", StackTrace = " & ex.StackTrace, "Error")
            End Try
        End Sub

    End Class

End Namespace
