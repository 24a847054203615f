Imports Passwordstate
Imports PasswordstateEncryption

Partial Class passwords_Shared_viewpasswords
    ''' <summary>
    ''' Looks up the credential rows for this host and password, writes a host audit entry for each
    ''' row, and registers a client script that calls openConnection with the row's LaunchURL. The
    ''' menu handler calls it with BrowserBased False when the selection window is not used. The
    ''' RSL_ session keys are cleared whether or not any row comes back.
    ''' </summary>
    Public Sub LaunchRemoteSession(ByVal HostID As String, ByVal PasswordID As String, ByVal BrowserBased As Boolean, ByVal AccountType As String)

        ' These stay empty when the query returns no rows; in that case nothing is audited and no
        ' script is registered.
        Dim HostName As String = ""
        Dim HostType As String = ""
        Dim OperatingSystem As String = ""
        Dim RemoteSessionPort As String = ""
        Dim RemoteSessionParameters As String = ""
        Dim UseBrowserBasedRDP As Boolean = False
        Dim BrowserRSL As String = ""
        Dim LaunchURL As String = ""

        Dim dtLocalAccount As New DataTable

        ' The account type is lower-cased before the compare, so "MS SQL Server" in any casing
        ' takes this branch. The two calls differ only in their last argument.
        If AccountType.ToLower = "ms sql server" Then
            dtLocalAccount = Passwordstate.RemoteSessionCredential.QueryLocalAccountCredentialsForHost(HostID, BrowserBased, True, PasswordID, True)
        Else
            dtLocalAccount = Passwordstate.RemoteSessionCredential.QueryLocalAccountCredentialsForHost(HostID, BrowserBased, True, PasswordID, False)
        End If

        ' Every row is audited, but every script goes under the same "OpenWindow" key.
        ' ScriptManager ignores a second registration with the same type and key, so only the
        ' first row's LaunchURL is opened.
        For Each dr As DataRow In dtLocalAccount.Rows

            HostName = dr("HostName").ToString
            HostType = dr("HostType").ToString
            OperatingSystem = dr("OperatingSystem").ToString
            BrowserRSL = dr("RemoteConnectionType").ToString
            RemoteSessionPort = dr("RemoteConnectionPortNumber").ToString
            RemoteSessionParameters = dr("RemoteConnectionParameters").ToString
            LaunchURL = dr("LaunchURL").ToString

            ' Nothing resets this flag inside the loop, so once a Linux or Unix row sets it, it
            ' stays True for the later rows.
            If HostType = "Linux" Or HostType = "Unix" Then UseBrowserBasedRDP = True

            Dim AuditingNotes As String = ""
            Dim HostTitle As String = dr("HostTitle").ToString
            ' An empty HostTitle picks the shorter note. For example, host "srv01" with title
            ' "Web" gives "Host 'srv01' (Web)", and with no title it gives "Host 'srv01'".
            If HostTitle <> "" Then
                AuditingNotes = HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") initiated a Remote Session connection to Host '" & HostName & "' (" & HostTitle & ") using credential '" & dr("TreePath").ToString & " -> " & dr("UserName").ToString & "'."
            Else
                AuditingNotes = HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") initiated a Remote Session connection to Host '" & HostName & "' using credential '" & dr("TreePath").ToString & " -> " & dr("UserName").ToString & "'."
            End If
            ' The list and password IDs in the audit come from the returned row, while the host ID
            ' comes from the argument.
            Audit.AddHostAuditing("Remote Session Connection", AuditingNotes, dr("PasswordListID").ToString, dr("PasswordID").ToString, HostID)


            Session.Remove("RSL_PasswordID")
            Session.Remove("RSL_HostID")
            Session.Remove("RSL_SiteID")
            Session.Remove("RSL_AccountType")

            ' LaunchURL is placed between single quotes as the only argument to openConnection in
            ' the browser.
            Dim jsString As String = "openConnection('" & LaunchURL & "');"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", jsString, True)

        Next

        ' Clearing the keys again after the loop covers the case of no rows, when the removals
        ' inside the loop never run.
        Session.Remove("RSL_PasswordID")
        Session.Remove("RSL_HostID")
        Session.Remove("RSL_SiteID")
        Session.Remove("RSL_AccountType")
        ' The table is disposed only after every row has been read.
        dtLocalAccount.Dispose()

    End Sub

    ' Icon Menu Button Clicks
    Protected Sub RadMenu1_ItemClick(ByVal sender As Object, ByVal e As Telerik.Web.UI.RadMenuEventArgs)

        ' The item value packs the row's fields, separated by "¿". Values(8) is read for every
        ' item, so at least nine fields must be present. The remote session case reads up to
        ' Values(15), so it needs sixteen.
        Dim ItemValue As String = e.Item.Value.ToString

        Dim Values() As String = ItemValue.Split("¿")
        ' This is set before the Select, so every menu item overwrites Description, including
        ' items no case handles.
        Session("Description") = Values(8) 'Used in auditing event if Global Administrator has to change password permissions

        ' Cases are matched on the item's display text, so renaming a menu item needs the matching
        ' label changed here. Text that matches no case does nothing beyond the Description above.
        Select Case e.Item.Text
            Case "Check-In Password"

                Session("PasswordID") = Values(0)
                ' The list ID comes from the session, not Values(3). Both grids are rebound so the
                ' check-in shows in the list and in the recent activity grid.
                Password.CheckInPassword(Session("PasswordID"), Session("PasswordListID"), Values(5), Values(12))
                RadGrid1.Rebind()
                RadGrid2.Rebind()
                Dim js As String = "displayPopupMessage('Password Checked Back In.');"
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "MyJavaScript", js, True)

            Case "Copy or Move to Different Password List"

                Session("PasswordID") = Values(0)
                Dim jsString As String = "top.openMyRadWindow('/passwords/shared/copymove.aspx', 580, 650);"
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", jsString, True)

            Case "Copy or Email Password Permalink"

                Session("PasswordID") = Values(0)
                ' The IDs reach the popup only through the session, since its URL carries no query
                ' string.
                Session("PasswordListID") = Values(3)
                Dim jsString As String = "top.openMyRadWindow('/passwords/shared/emailpasswordlink.aspx', 715, 500);"
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", jsString, True)

            Case "Remote Session Launcher with these Credentials"

                ' First - if the user has this password that is currently Checked Out in this "workflow" form, right, then lets Check it Out for them
                ' Second - we stop things from running for those that are lazy, and trying to remote session with accounts they don't normally have
                ' This is because of the RSL redirect and transferal of control to the Hosts page

                If Values(15) = "True" Then

                    If Values(14).ToLower = "ms sql server" Then

                        ' The branch below reads Session("SQLCheckOutUserID"). An empty value
                        ' means the password is not checked out, so it is checked out for this
                        ' user with the SQL-specific session settings. A different user's ID stops
                        ' the whole handler with a popup message.
                        Dim UserID As String = Password.QueryPasswordCheckeSettings(Values(0), True)
                        If Session("SQLCheckOutUserID") <> "" Then
                            If Session("SQLCheckOutUserID").ToString.ToLower = Session("UserID").ToString.ToLower Then
                                ' don't need to check this one out, or show a message on this one, as the user has this password checked out previously
                            Else
                                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "MyJavaScript", "displayPopupMessage('The selected Credential is checked out to another user, and you cannot authenticate with it until it is checked back in.');", True)
                                Exit Sub
                            End If
                        Else
                            Password.CheckOutPassword(Values(0), Session("PasswordListID"), Session("SQLCheckInHour"), Session("SQLCheckInMin"), Session("SQLLinkID"))
                        End If

                    Else

                        ' This is the same rule as the SQL branch, using the non-SQL session keys
                        ' CheckOutUserID, CheckInHour, CheckInMin and LinkID.
                        Dim UserID As String = Password.QueryPasswordCheckeSettings(Values(0), False)
                        If Session("CheckOutUserID") <> "" Then
                            ' The IDs are lower-cased on both sides, so "ABC" and "abc" count as
                            ' the same user.
                            If Session("CheckOutUserID").ToString.ToLower = Session("UserID").ToString.ToLower Then
                                ' don't need to check this one out, or show a message on this one, as the user has this password checked out previously
                            Else
                                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "MyJavaScript", "displayPopupMessage('The selected Credential is checked out to another user, and you cannot authenticate with it until it is checked back in.');", True)
                                Exit Sub
                            End If
                        Else
                            Password.CheckOutPassword(Values(0), Session("PasswordListID"), Session("CheckInHour"), Session("CheckInMin"), Session("LinkID"))
                        End If

                    End If

                End If


                ' This is stored as the string "False", not as a Boolean.
                Session("LinkedCredentialsFound") = "False"

                Dim ShowRSSelectionWindow As Boolean = False

                ' If both launchers are on, DefaultRSL decides. If only BrowserRSL is on, the
                ' window is shown; otherwise it is not. For example, BrowserRSL True, ClientRSL
                ' False and SiteID "0" open the selection window, while BrowserRSL False and
                ' ClientRSL True call LaunchRemoteSession directly.
                If Session("BrowserRSL") = True And Session("ClientRSL") = True Then
                    ShowRSSelectionWindow = Session("DefaultRSL")
                Else
                    If Session("BrowserRSL") = True Then
                        ShowRSSelectionWindow = True
                    Else
                        ShowRSSelectionWindow = False
                    End If
                End If

                ' Any SiteID other than "0" forces the selection window, whatever the settings
                ' above decided.
                If Session("SiteID") <> "0" Then
                    ShowRSSelectionWindow = True
                End If

                ' This runs after the check-out above, so that check-out used the previous session
                ' list ID.
                Session("PasswordListID") = Values(3)

                ' The RSL_ keys carry the selection to the opened page, and LaunchRemoteSession
                ' removes them.
                If ShowRSSelectionWindow Then ' This session variable is used for auditing purposes on the hosts page

                    Session("RSL_PasswordID") = Values(0)
                    Session("RSL_HostID") = Values(13)
                    Session("RSL_SiteID") = Session("SiteID")
                    Session("RSL_AccountType") = Values(14)

                    Dim jsString As String = "window.open('/hosts/launchfrompasswordstab.aspx');"
                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", jsString, True)

                Else

                    ' Values(13) is passed as the host ID and Values(0) as the password ID.
                    LaunchRemoteSession(Values(13), Values(0), False, Values(14))

                End If


            Case "Send Self Destruct Message"

                Session("PasswordID") = Values(0)
                Session("PasswordListID") = Values(3)
                ' With endResponse True the response ends here, and nothing after the redirect
                ' runs.
                Response.Redirect("/selfdestructcreate/default.aspx?NavFrom=Password", True)

            Case "Send Account Heartbeat Request" 'Added to v7.3

                Session("PasswordID") = Values(0)
                ' The Boolean result only chooses which popup text is shown after both grids are
                ' rebound.
                Dim IsCorrect As Boolean = Password.ProcessAccountHeartbeat(Session("PasswordID"), Values(13))
                RadGrid1.Rebind()
                RadGrid2.Rebind()

                Dim js As String = ""
                If IsCorrect Then
                    js = "displayPopupMessage('Username and Password Correct.');"
                Else
                    js = "displayPopupMessage('Failure - Please check auditing data for reason.');"
                End If
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "MyJavaScript", js, True)

            Case "View Individual Password Permissions"

                Session("Title") = Values(1)
                Session("PasswordListID") = Values(3)
                Session("PasswordID") = Values(0)
                ' The one-argument Redirect ends the response as well.
                Response.Redirect("viewpasswordpermissions.aspx")

            Case "View & Compare History of Changes"

                Session("PasswordListID") = Values(3)
                Session("PasswordID") = Values(0)
                Dim jsString As String = "top.openMyRadWindow('/passwords/shared/viewhistory.aspx?NavFrom=PasswordsPage', 820, 550);"
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", jsString, True)

            Case "View Linked Passwords"

                Session("Title") = Values(1)
                Session("PasswordListID") = Values(3)
                Session("PasswordID") = Values(0)
                Session("LinkID") = Values(5)
                Dim jsString As String = "top.openMyRadWindow('/passwords/shared/viewlinkedpasswords.aspx', 850, 420);"
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", jsString, True)

            Case "View Documents"

                Session("Title") = Values(1)
                ' Unlike most cases, this one stores the list name from Values(2) rather than the
                ' list ID.
                Session("PasswordList") = Values(2)
                Session("PasswordID") = Values(0)
                Session("LinkID") = Values(5)
                Session("Permission") = Values(6)
                Response.Redirect("/passwords/documents/passworddocuments.aspx")

            Case "View Password Reset Dependencies"

                Session("PasswordID") = Values(0)
                Response.Redirect("viewdependencies.aspx")

            Case "Delete"

                ' When linked-delete sync is on and the row has a LinkID in Values(5), every
                ' password whose LinkID matches goes to the recycle bin. Otherwise only the
                ' selected password goes, using the list name and ID held in the session.
                If (Session("SyncLinkedPasswordDeleteStatus") = True) And (Values(5) <> "") Then
                    Dim sqlConnection2 As OleDb.OleDbConnection
                    Dim sqlCmd2 As OleDb.OleDbCommand
                    Dim linkedPasswordsReader As OleDb.OleDbDataReader
                    Dim cmd2 As String = ""

                    sqlConnection2 = New OleDb.OleDbConnection("Provider=SQLNCLI11;" & Configuration.ConfigurationManager.ConnectionStrings("PasswordstateConnectionString").ConnectionString)
                    sqlCmd2 = New OleDb.OleDbCommand(cmd2, sqlConnection2)
                    sqlConnection2.Open()

                    cmd2 = "SELECT Passwords.PasswordID, Passwords.Title, PasswordLists.PasswordList, Passwords.PasswordListID, Passwords.UserName, Passwords.Description "
                    cmd2 &= "FROM [Passwords] "
                    cmd2 &= "INNER JOIN [PasswordLists] ON PasswordLists.PasswordListID = Passwords.PasswordListID "
                    cmd2 &= "WHERE (Passwords.LinkID = ?)"
                    sqlCmd2 = New OleDb.OleDbCommand(cmd2, sqlConnection2)
                    ' OleDb binds the ? placeholder by position, so the parameter name is only a
                    ' label.
                    sqlCmd2.Parameters.AddWithValue("LinkID", Values(5))
                    linkedPasswordsReader = sqlCmd2.ExecuteReader()

                    ' With no matching rows, nothing is moved, but the counts and grids below are
                    ' still refreshed.
                    If linkedPasswordsReader.HasRows Then
                        While linkedPasswordsReader.Read
                            Password.MovePasswordRecycleBin(linkedPasswordsReader("PasswordID"), linkedPasswordsReader("Title").ToString, linkedPasswordsReader("PasswordList").ToString, linkedPasswordsReader("PasswordListID").ToString, linkedPasswordsReader("UserName").ToString, linkedPasswordsReader("Description").ToString)
                        End While
                    End If

                    linkedPasswordsReader.Dispose()
                    sqlCmd2.Dispose()
                    sqlConnection2.Dispose()
                Else
                    Password.MovePasswordRecycleBin(Values(0), Values(1), Session("PasswordList"), Session("PasswordListID"), Values(7), Values(8))
                End If

                ' The deleted count is requeried and both toolbar panels are forced to post back,
                ' so they reflect the removal.
                QueryDeletedPasswordsCount()
                RadGrid1.Rebind()
                ActionsToolbarPanel.RaisePostBackEvent("ForcedPostBack")
                ActionsToolbarPanel2.RaisePostBackEvent("ForcedPostBack") ' Added in 7.0

                ' RadGrid2 is refreshed only when the recent activity grid is visible. The current
                ' time is passed as the event argument, so it differs on each call.
                If Session("RecentActivity_Visible") = True Then
                    RadGrid2.Rebind()
                    RecentActivityPanel.RaisePostBackEvent(DateTime.Now.ToString)
                End If

            Case "Toggle Favorite Status"

                Password.ToggleFavoriteStatus(Values(0), Values(4))
                RadGrid1.Rebind()

            Case "Unlink Password"

                Password.UnlinkPassword(Values(0), Values(5))
                RadGrid1.Rebind()

            Case "Unlink & Delete Password"

                ' The unlink runs before the move, and the list name and ID come from Values(2)
                ' and Values(3) rather than from the session.
                Password.UnlinkPassword(Values(0), Values(5))
                Password.MovePasswordRecycleBin(Values(0), Values(1), Values(2), Values(3), Values(7), Values(8))
                RadGrid1.Rebind()

            Case "Filter Recent Activity on this Record"

                ' The audit filter box is set to the password ID before the data is reloaded, so
                ' the reload picks up the filter.
                PasswordAuditingFilter.Text = Values(0)
                Get_RadGrid2_Data()
                RadGrid2.Rebind()

            Case "Expire Password Now"

                ' The grid data is reloaded before both grids rebind, so the expiry shows in the
                ' recent activity grid.
                Password.ExpirePasswordNow(Values(0), Session("PasswordListID"), Session("PasswordGeneratorID"))
                Get_RadGrid2_Data()
                RadGrid2.Rebind()
                RadGrid1.Rebind()

        End Select
    End Sub

End Class
