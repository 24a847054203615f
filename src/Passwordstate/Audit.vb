Imports System.Web

Namespace Passwordstate

    ''' <summary>
    ''' Writes audit records to the Auditing table and reads them back, all through Database with
    ''' name/value parameter pairs.
    ''' </summary>
    Public Class Audit

        ''' <summary>
        ''' Same as AddHostAuditing with no host; the Nothing HostID goes through IdOrNull and is
        ''' stored as NULL.
        ''' </summary>
        Public Shared Sub AddAuditing(Activity As String, Description As String, PasswordListID As Object, PasswordID As Object)
            AddHostAuditing(Activity, Description, PasswordListID, PasswordID, Nothing)
        End Sub

        ' One audit record of the signed-in user, from the request's address, now; IDs of "" or 0 are stored as none.
        Public Shared Sub AddHostAuditing(Activity As String, Description As String, PasswordListID As Object, PasswordID As Object, HostID As Object)
            ' Both the session and the request come from the current HttpContext, so this must run
            ' inside a request that has session state.
            Dim context = HttpContext.Current
            ' An INSERT run through Scalar, whose return is ignored; a missing session UserID
            ' becomes "" after the "" & concatenation, and AuditDate is the web server's local
            ' time.
            Database.Scalar("INSERT INTO [Auditing] (AuditDate, Activity, UserID, IPAddress, Description, PasswordListID, PasswordID, HostID) VALUES (@AuditDate, @Activity, @UserID, @IPAddress, @Description, @PasswordListID, @PasswordID, @HostID)",
                       "@AuditDate", DateTime.Now, "@Activity", Activity, "@UserID", "" & context.Session("UserID"), "@IPAddress", "" & context.Request.UserHostAddress,
                       "@Description", "" & Description, "@PasswordListID", IdOrNull(PasswordListID), "@PasswordID", IdOrNull(PasswordID), "@HostID", IdOrNull(HostID))
        End Sub

        ' The list's audit records of the past 30 days, newest first, at most MaxRecords; only those of one record
        ' (PasswordID) or of one user (UserID) when given.
        Public Shared Function QueryAuditingForRecentActivity(PasswordListID As Object, PasswordID As String, MaxRecords As Integer, UserID As String) As DataTable
            ' The LEFT OUTER JOIN keeps audit records whose UserID has no UserAccounts row, with
            ' FirstName and Surname coming back NULL.
            Dim sql = "SELECT TOP (@MaxRecords) Auditing.AuditDate, Auditing.Activity, Auditing.UserID, UserAccounts.FirstName, UserAccounts.Surname, Auditing.IPAddress, Auditing.Description, Auditing.PasswordID, Auditing.PasswordListID " &
                      "FROM [Auditing] LEFT OUTER JOIN [UserAccounts] ON UserAccounts.UserID = Auditing.UserID " &
                      "WHERE Auditing.PasswordListID = @PasswordListID AND Auditing.AuditDate >= @Since"
            ' Called at 10:00 on 31 May, @Since is 10:00 on 1 May; TOP takes MaxRecords as a
            ' parameter.
            Dim args As New List(Of Object) From {"@MaxRecords", MaxRecords, "@PasswordListID", PasswordListID, "@Since", DateTime.Now.AddDays(-30)}
            ' VB compares Nothing equal to "", so a missing PasswordID or UserID also skips its
            ' filter.
            If PasswordID <> "" Then sql &= " AND Auditing.PasswordID = @PasswordID" : args.AddRange({"@PasswordID", PasswordID})
            If UserID <> "" Then sql &= " AND Auditing.UserID = @UserID" : args.AddRange({"@UserID", UserID})
            ' AuditID breaks ties between records with the same AuditDate, so their order stays
            ' fixed.
            Return Database.Table(sql & " ORDER BY Auditing.AuditDate DESC, Auditing.AuditID DESC", args.ToArray())
        End Function

    End Class

End Namespace
