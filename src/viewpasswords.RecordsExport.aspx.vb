' Exports the passwords of the current password list as a password-protected zip that holds one
' CSV file, and only for users whose list permission is "A". The click handler first builds an
' array of column names to leave out of the CSV: columns for unchecked visibility boxes, a fixed
' set of internal columns, and reset-related columns when the list is not enabled for reset. It
' then writes an audit entry for the export, may send an alert email, audits each exportable row
' as viewed, and streams the zip straight to the response. Session values carry the list ID, the
' zip password and a ReportRunning flag. The flag is set for the run, and the Finally block resets
' it and drops the zip password.
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.IO
Imports System.Web
Imports Ionic.Zip

Partial Public Class passwords_Shared_viewpasswords
    Protected Sub ExportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        ' The permission is read before the Try, so an exception here skips the Finally block. Any
        ' value other than "A" skips the whole export, but the Finally cleanup and Response.End
        ' still run.
        Dim permissionLevel As String = Passwordstate.PasswordList.QueryPasswordListPermission(Session("PasswordListID"))

        Try
            If permissionLevel = "A" Then
                ' This flag is shared through the session while the report is being built, and the
                ' Finally block sets it back to False on every path.
                Session("ReportRunning") = True
                Dim index As Integer = 0
                Dim row As DataRow
                Dim auditString As String

                ' The array starts with one empty slot. In a single-line If, every colon-separated
                ' statement belongs to the Then part, so an unchecked box fills the current slot,
                ' advances index and grows the array by one. This always leaves one unfilled slot
                ' at the end.
                Dim ExcludeColumns(0) As String
                If UserName_Visible.Checked = False Then ExcludeColumns(index) = "UserName" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If Description_Visible.Checked = False Then ExcludeColumns(index) = "Description" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If AccountType_Visible.Checked = False Then ExcludeColumns(index) = "AccountType" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                ' Notes visibility is read from the session rather than from a checkbox on this
                ' page.
                If Session("Notes_Visible").ToString = False Then ExcludeColumns(index) = "Notes" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If URL_Visible.Checked = False Then ExcludeColumns(index) = "URL" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                ' The URL checkbox also governs the WebUser_ID and WebPassword_ID columns, so all
                ' three are dropped together.
                If URL_Visible.Checked = False Then ExcludeColumns(index) = "WebUser_ID" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If URL_Visible.Checked = False Then ExcludeColumns(index) = "WebPassword_ID" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If Password_Visible.Checked = False Then ExcludeColumns(index) = "Password" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If ExpiryDate_Visible.Checked = False Then ExcludeColumns(index) = "ExpiryDate" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If GenericField1_Visible.Checked = False Then ExcludeColumns(index) = "GenericField1" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If GenericField2_Visible.Checked = False Then ExcludeColumns(index) = "GenericField2" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If GenericField3_Visible.Checked = False Then ExcludeColumns(index) = "GenericField3" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If GenericField4_Visible.Checked = False Then ExcludeColumns(index) = "GenericField4" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If GenericField5_Visible.Checked = False Then ExcludeColumns(index) = "GenericField5" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If GenericField6_Visible.Checked = False Then ExcludeColumns(index) = "GenericField6" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If GenericField7_Visible.Checked = False Then ExcludeColumns(index) = "GenericField7" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If GenericField8_Visible.Checked = False Then ExcludeColumns(index) = "GenericField8" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If GenericField9_Visible.Checked = False Then ExcludeColumns(index) = "GenericField9" : index = index + 1 : ReDim Preserve ExcludeColumns(index)
                If GenericField10_Visible.Checked = False Then ExcludeColumns(index) = "GenericField10" : index = index + 1 : ReDim Preserve ExcludeColumns(index)

                ' From here each fixed name grows the array and writes at the new upper bound, so
                ' the unfilled slot from the checkbox phase stays behind. For example, with only
                ' UserName and Password unchecked, the array is UserName, Password, an unfilled
                ' entry, PasswordID, and so on.
                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "PasswordID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "ImageFileName"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "PasswordListID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "UserID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "Permissions"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "FavoritePasswordID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "PasswordACLID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "DocumentID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "AllowExport"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "LinkID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "PrivatePasswordList"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "PasswordStrength"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "PasswordList"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "ScriptID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "LastUpdated"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "HeartbeatPoll"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "HeartbeatStatus"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "HeartbeatImage"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "HeartbeatTooltip"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "TreePath"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "RequiresCheckOut"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "ChangeOnCheckin"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "CheckInAt"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "CheckOutUserID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "CheckOutUserName"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "ValidationScriptID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "PropagatePermissions"

                ' The reset-related columns are kept only when the session marks this list as
                ' enabled for password reset.
                If Session("PasswordListEnabledForReset") = False Then
                    ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                    ExcludeColumns(UBound(ExcludeColumns)) = "DomainOrHost"

                    ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                    ExcludeColumns(UBound(ExcludeColumns)) = "PasswordResetEnabled"

                    ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                    ExcludeColumns(UBound(ExcludeColumns)) = "HeartbeatEnabled"

                    ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                    ExcludeColumns(UBound(ExcludeColumns)) = "Dependencies"

                    ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                    ExcludeColumns(UBound(ExcludeColumns)) = "LastResetDate"
                End If

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "ADDomainID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "HostID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "ResetStatus"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "ResetTooltip"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "ResetImage"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "QueuedAt"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "Unmanaged"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "SiteID"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "ProvideAccessReason"

                ReDim Preserve ExcludeColumns(UBound(ExcludeColumns) + 1)
                ExcludeColumns(UBound(ExcludeColumns)) = "SessionRecording"

                ' This summary audit entry is written before the passwords are queried, so it is
                ' recorded even if the query or the zip step later fails.
                Passwordstate.Audit.AddAuditing("Passwords Exported",
                                                HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") exported all the Passwords for Password List '" & Session("PasswordList") & "' to a csv file.",
                                                Session("PasswordListID"),
                                                0)

                ' The alert is sent only when the session setting is neither empty nor "0".
                If Session("AlertExportedPasswords").ToString <> "" And Session("AlertExportedPasswords").ToString <> "0" Then
                    Passwordstate.Email.AlertPasswordsExported(Session("PasswordList"), Session("PasswordListID"))
                End If

                ' The second argument is an empty string.
                Dim dt As DataTable = Passwordstate.Password.QueryPasswords(Session("PasswordListID"), "")
                ' With no rows, nothing is audited per row and no zip is produced, so the request
                ' ends with no file.
                If dt.Rows.Count = 0 Then
                Else
                    For Each row In dt.Rows
                        ' Only rows whose AllowExport reads "True" get a "Password Viewed" audit
                        ' entry, but the whole table is still passed to the CSV builder below.
                        If row.Item("AllowExport").ToString = "True" Then
                            auditString = HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") run the 'All Passwords Report', resulting in the viewing of the password for '" & row.Item("Title").ToString & "' (" & row.Item("PasswordList").ToString & "). "

                            ' The detail lists the title, then the user name and the description
                            ' only when they are not empty. For example, Title "Mail", UserName
                            ' "admin" and an empty Description give "(Title = Mail, UserName =
                            ' admin)." at the end of the entry.
                            Dim individualRowDetail As String = "(Title = " & row.Item("Title").ToString
                            If row.Item("UserName").ToString <> "" Then
                                individualRowDetail = individualRowDetail & ", UserName = " & row.Item("UserName").ToString
                            End If
                            If row.Item("Description").ToString <> "" Then
                                individualRowDetail = individualRowDetail & ", Description = " & row.Item("Description").ToString
                            End If
                            auditString = auditString & individualRowDetail & ")."

                            Passwordstate.Audit.AddAuditing("Password Viewed",
                                                            auditString,
                                                            row.Item("PasswordListID"),
                                                            row.Item("PasswordID"))
                        End If
                    Next

                    ' The physical path is used only to delete an older results CSV in the upload
                    ' folder. The new CSV is built in memory and never written to disk.
                    Dim serverPath As String = Request.PhysicalApplicationPath
                    Dim csv As String = Passwordstate.Password.CreateCSVStringForPasswordExport(dt, GenericField1_Label.Text, GenericField2_Label.Text, GenericField3_Label.Text, GenericField4_Label.Text, GenericField5_Label.Text, GenericField6_Label.Text, GenericField7_Label.Text, GenericField8_Label.Text, GenericField9_Label.Text, GenericField10_Label.Text, True, ExcludeColumns)
                    Dim tempFileName As String = Session("UserID").Replace("\", "-")

                    If File.Exists(serverPath & "upload\results-" & tempFileName & ".csv") = True Then
                        File.Delete(serverPath & "upload\results-" & tempFileName & ".csv")
                    End If

                    ' Clearing the buffered page output keeps it out of the download. Turning
                    ' buffering off sends the zip bytes to the client as they are written.
                    Response.Clear()
                    Response.BufferOutput = False
                    ' The name uses server local time as year, abbreviated month, day, then hours,
                    ' minutes and seconds.
                    Dim zipName As String = String.Format("results-{0}.zip", DateTime.Now.ToString("yyyy-MMM-dd-HHmmss"))
                    Response.ContentType = "application/zip"
                    Response.AddHeader("content-disposition", "inline; filename=""" & zipName & """")
                    Using zip = New ZipFile()
                        ' The zip password comes from the session and is removed in the Finally
                        ' block, so each export needs it set again beforehand.
                        zip.Password = Session("ZipProtection")
                        ' WinZipAes256 in FIPS mode too: the zip library's AES is a FIPS-validated one.
                        zip.Encryption = EncryptionAlgorithm.WinZipAes256
                        ' UTF8Encoding(False) writes the CSV without a byte-order mark.
                        zip.AddEntry("results-" & tempFileName & ".csv", csv, New System.Text.UTF8Encoding(False))
                        ' Saving to the output stream encrypts and streams the archive in one
                        ' pass, with no temporary file.
                        zip.Save(Response.OutputStream)
                    End Using
                End If

                ' The table is released only on the permitted path, after the zip has been sent or
                ' the list was found empty.
                dt.Dispose()
            End If
        Finally
            ' Runs on every path, including a denied or failed one, so the zip password never outlives this
            ' request.
            Session.Remove("ZipProtection")
            ' Other pages can read this flag to see that no report is in progress any more.
            Session("ReportRunning") = False
        End Try
        ' The request is ended on every path, whether denied, empty or exported, so nothing after
        ' this point adds to the response. In ASP.NET on the .NET Framework, Response.End raises a
        ' ThreadAbortException to stop the page, so the Return below is normally not reached.
        Web.HttpContext.Current.Response.End()
        Return
    End Sub

End Class
