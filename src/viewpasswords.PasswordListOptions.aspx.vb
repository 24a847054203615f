' Loads the current password list's settings and the user's access to it, then uses them to fill
' the page header, hide grid columns and switch items in the two action menus on or off. The list
' ID comes from session. The access rows come from one of two PasswordList queries, chosen by
' whether the user arrived from administration. Each row's values are copied into session for
' other code to read. An empty result sends the user to an error page before anything else runs.
' The template, conversion and export menu items are decided after the loop from the session
' values it stored, so the order of the steps matters.
Imports System.Security.Cryptography
Imports System.Data
Imports System.Data.SqlClient
Imports Telerik.Web.UI
Imports System.Net.Mail
Imports System.Drawing
Imports System.Net.Configuration
Imports System.Configuration
Imports System.Text.Encoding
Imports System.Web
Imports System.Web.UI.WebControls
Imports Passwordstate

Partial Public Class passwords_Shared_viewpasswords
    ''' <summary>
    ''' Must run after Session("PasswordListID") is set, because both queries and the per-list
    ''' authentication key depend on it. Both combo boxes always receive the same changes, so the
    ''' two copies of the action menu stay in step.
    ''' </summary>
    Sub ApplyPasswordListOptions()

        ' Each returned row overwrites this. After the loop it holds the last row's code (G, V, M
        ' or A, as the Select Case below reads them), and that code is what DisableControls
        ' receives.
        Dim Permissions As String = "G" ' Default to Guest permisison
        Dim objds As New DataTable

        ' The session flag is compared with the string "True". An unset flag never matches, so the
        ' normal user query is used unless administration navigation was recorded.
        If Session("NavigatedFromAdministration") = "True" Then
            ' Both queries take an array of list IDs; here it holds only the current list.
            objds = PasswordList.QueryPasswordListAccess_Admin(New String() {Session("PasswordListID")})
        Else
            objds = PasswordList.QueryPasswordListAccess(New String() {Session("PasswordListID")})
        End If

        ' Response.Redirect with one argument ends the response, so a user with no access row
        ' never reaches the loop or the menu logic below.
        If objds.Rows.Count = 0 Then
            Response.Redirect("/error/insufficientpermissions3.aspx")
        Else
            ' Usually one row per list. If several come back, each later row overwrites the
            ' session values, labels and menu states set by the earlier ones.
            For Each duplicaterow As DataRow In objds.Rows

                ' Stored before the lookup below, which reads it straight back from session.
                Session("SiteID") = duplicaterow("SiteID").ToString

                Dim SiteLocationName As String = SiteLocation.GetSiteLocationName(Session("SiteID"))
                ' The site name and the description below are HTML-encoded before display, so
                ' markup in stored names shows as text.
                SiteLocationLabel.Text = HttpUtility.HtmlEncode("Site Location (" & SiteLocationName & ")")

                ' Password List Decription
                If duplicaterow("Description").ToString <> "" Then

                    Dim description As String = duplicaterow("Description").ToString()

                    ' For example, an 80-character description shows its first 50 characters plus
                    ' "...", and the full text is kept in the image tooltip.
                    If description.Length > 50 Then
                        Me.MoreDescriptionImage.ToolTip = description
                        Me.MoreDescriptionImage.Visible = True
                        description = Left(description, 50) & "..."
                    Else
                        MoreDescriptionImage.Visible = False
                    End If

                    DescriptionLabel.Text = HttpUtility.HtmlEncode("(" & description & ")")
                    DescriptionSpan.Visible = True
                Else
                    ' An empty description hides both the span and the "more" image, so no empty
                    ' parentheses are shown.
                    DescriptionSpan.Visible = False
                    MoreDescriptionImage.Visible = False
                End If

                ' Check to be sure the user is actually authenticated to this Password List
                If Session("NavigatedFromAdministration") <> "True" Then
                    ' Any AuthenticationType other than "0" requires a separate per-list login,
                    ' tracked as "PasswordListAuthenticated_" plus the list ID, for example
                    ' PasswordListAuthenticated_12. An unset flag compares as False, so the user
                    ' goes to the list authentication page, and the True argument ends this
                    ' response. Visits from administration skip this check.
                    If duplicaterow("AuthenticationType").ToString() <> "0" And Session("PasswordListAuthenticated_" & Session("PasswordListID")) <> True Then
                        Response.Redirect("/shared/passwords/auth/auth_passwordlist.aspx", True)
                    End If
                End If

                Permissions = duplicaterow("Permissions")

                ' Set Image
                If duplicaterow("ImageFileName").ToString <> "" Then
                    ' The file name from the row is appended to a fixed lookup folder; a list with
                    ' no image falls back to the default key bullet.
                    PasswordListImage.ImageUrl = "~/images/lookupimages/" & duplicaterow("ImageFileName").ToString()
                Else
                    PasswordListImage.ImageUrl = "~/images/bullet_key.png"
                End If

                ' Set SessionVariables
                If Permissions = "G" And Session("GuestCanCreatePasswords") = True Then
                    Session("ApplyGuestPermissions") = True
                    Session("GuestPermissionsSecurityGropID") = duplicaterow("SecurityGroupID").ToString()
                    Session("ADSecurityGroup") = duplicaterow("ADSecurityGroup").ToString()
                    Session("SecurityGroupName") = duplicaterow("SecurityGroupName").ToString()
                Else
                    ' Both values are cleared in every other case, so group details from a
                    ' previously viewed guest list do not carry over to this one.
                    Session("ApplyGuestPermissions") = False
                    Session("GuestPermissionsSecurityGropID") = Nothing
                    Session("ADSecurityGroup") = Nothing
                    Session("SecurityGroupName") = Nothing
                End If

                Session("PasswordListPermissions") = Permissions
                ' Stored as the column's text. Later checks against True depend on late-bound
                ' conversion of that text.
                Session("PrivatePasswordList") = duplicaterow("PrivatePasswordList").ToString()

                ' This only ever ticks the box; the unticked state comes from the control's
                ' initial value.
                If duplicaterow("FavoritePasswordList").ToString() <> "0" Then
                    FavoritePasswordList.Checked = True
                End If

                ' Administration visits and impersonation turn both report items off no matter
                ' what the list's AllowExport setting is.
                If Session("NavigatedFromAdministration") = "True" Or Session("ImpersonatingUser") = "True" Then
                    ListAdminActionsComboBox.FindItemByText("All Passwords Report").Enabled = False
                    ListAdminActionsComboBox.FindItemByText("All Password History Report").Enabled = False
                    ListAdminActionsComboBox2.FindItemByText("All Passwords Report").Enabled = False
                    ListAdminActionsComboBox2.FindItemByText("All Password History Report").Enabled = False
                Else
                    ' Enabled is converted from the column value. The system export settings after
                    ' the loop can still turn these items off, but they never turn them back on.
                    ListAdminActionsComboBox.FindItemByText("All Passwords Report").Enabled = duplicaterow("AllowExport")
                    ListAdminActionsComboBox.FindItemByText("All Password History Report").Enabled = duplicaterow("AllowExport")
                    ListAdminActionsComboBox2.FindItemByText("All Passwords Report").Enabled = duplicaterow("AllowExport")
                    ListAdminActionsComboBox2.FindItemByText("All Password History Report").Enabled = duplicaterow("AllowExport")

                    ' The explanatory tooltip is added only when the list itself blocks exporting.
                    If duplicaterow("AllowExport") = "False" Then
                        ListAdminActionsComboBox.FindItemByText("All Passwords Report").ToolTip = "Exporting Passwords has been disabled for this Password List"
                        ListAdminActionsComboBox.FindItemByText("All Password History Report").ToolTip = "Exporting Passwords has been disabled for this Password List"
                        ListAdminActionsComboBox2.FindItemByText("All Passwords Report").ToolTip = "Exporting Passwords has been disabled for this Password List"
                        ListAdminActionsComboBox2.FindItemByText("All Password History Report").ToolTip = "Exporting Passwords has been disabled for this Password List"
                    End If

                End If

                ' The impersonation check is separate from the report check above, because this
                ' item stays enabled for administration visits.
                If Session("ImpersonatingUser") = "True" Then
                    ListAdminActionsComboBox.FindItemByText("Have I Been Pwned Compromises").Enabled = False
                    ListAdminActionsComboBox2.FindItemByText("Have I Been Pwned Compromises").Enabled = False
                End If

                ' These session values are not used by this method. They carry the list's policies
                ' to the other handlers on the page.
                Session("PasswordList") = duplicaterow("PasswordList")
                Session("AllowExport") = duplicaterow("AllowExport")
                Session("PasswordStrengthPolicyID") = duplicaterow("PasswordStrengthPolicyID")
                Session("PasswordGeneratorID") = duplicaterow("PasswordGeneratorID").ToString()
                Session("PasswordListCodePage") = duplicaterow("CodePage").ToString
                Session("PreventPasswordReuse") = duplicaterow("PreventPasswordReuse").ToString()
                Session("PreventExpiryDateModification") = duplicaterow("PreventExpiryDateModification")
                Session("SetExpiryDate") = duplicaterow("SetExpiryDate")
                Session("ResetExpiryDate") = duplicaterow("ResetExpiryDate")
                Session("PreventBadPasswordUse") = duplicaterow("PreventBadPasswordUse")
                Session("ProvideAccessReason") = duplicaterow("ProvideAccessReason")
                Session("TreePath") = duplicaterow("TreePath").ToString()
                Session("ShowActiveDirectoryActions") = duplicaterow("ShowActiveDirectoryActions")
                Session("EnablePasswordResetSchedule") = duplicaterow("EnablePasswordResetSchedule")
                Session("PasswordResetSchedule") = duplicaterow("PasswordResetSchedule")
                Session("AddDaysToExpiryDate") = duplicaterow("AddDaysToExpiryDate")
                Session("AuthenticationType") = duplicaterow("AuthenticationType")
                Session("OneTimePasswords") = duplicaterow("OneTimePasswords")

                ' Determine permission so we can show or hide certain columns in the RadGrid
                If duplicaterow("PasswordResetEnabled") = "True" Then
                    Session("PasswordListEnabledForReset") = True
                Else
                    Session("PasswordListEnabledForReset") = False

                    RadGrid1.MasterTableView.GetColumn("ResetStatus").Visible = False
                    RadGrid1.MasterTableView.GetColumn("HeartbeatStatus").Visible = False
                    RadGrid1.MasterTableView.GetColumn("PasswordResetEnabled").Visible = False
                    RadGrid1.MasterTableView.GetColumn("DomainOrHost").Visible = False
                    RadGrid1.MasterTableView.GetColumn("Dependencies").Visible = False
                End If

                Session("ForcePasswordGenerator") = duplicaterow("ForcePasswordGenerator")
                Session("ShowGuide") = duplicaterow("ShowGuide")

                ' Admin permission always sees passwords. Other levels follow the list's
                ' HidePasswords setting.
                If Permissions <> "A" Then
                    Session("HidePasswords") = duplicaterow("HidePasswords")
                Else
                    Session("HidePasswords") = False
                End If

                ' Sets the access wording and the private/shared tooltip for each permission code.
                ' A code outside G, V, M and A leaves these labels as they were.
                Select Case Permissions
                    Case "G"
                        PermissionsLabel.Text = "(Guest Access)"

                        If Session("PrivatePasswordList") = True Then
                            SharedPrivateLabel.Text = "Private List"
                            SharedPrivateLabel.ToolTip = "This is a Private Password List and your account has Guest Access"
                            SharedPrivateImage.ToolTip = "This is a Private Password List your account has Guest Access"
                        Else
                            SharedPrivateLabel.Text = "Shared List"
                            SharedPrivateLabel.ToolTip = "This is a Shared Password List and your account has Guest Access"
                            SharedPrivateImage.ToolTip = "This is a Shared Password List your account has Guest Access"
                        End If

                    Case "V"
                        PermissionsLabel.Text = "(View Access)"
                        SharedPrivateLabel.ToolTip = "You have View access to this Password List"

                        If Session("PrivatePasswordList") = True Then
                            SharedPrivateLabel.Text = "Private List"
                            SharedPrivateLabel.ToolTip = "This is a Private Password List and your account has View Access"
                            SharedPrivateImage.ToolTip = "This is a Private Password List your account has View Access"
                        Else
                            SharedPrivateLabel.Text = "Shared List"
                            SharedPrivateLabel.ToolTip = "This is a Shared Password List and your account has View Access"
                            SharedPrivateImage.ToolTip = "This is a Shared Password List your account has View Access"
                        End If

                    Case "M"
                        PermissionsLabel.Text = "(Modify Access)"
                        SharedPrivateLabel.ToolTip = "You have Modify access to this Password List"

                        If Session("PrivatePasswordList") = True Then
                            SharedPrivateLabel.Text = "Private List"
                            SharedPrivateLabel.ToolTip = "This is a Private Password List and your account has Modify Access"
                            SharedPrivateImage.ToolTip = "This is a Private Password List your account has Modify Access"
                        Else
                            SharedPrivateLabel.Text = "Shared List"
                            SharedPrivateLabel.ToolTip = "This is a Shared Password List and your account has Modify Access"
                            SharedPrivateImage.ToolTip = "This is a Shared Password List your account has Modify Access"
                        End If

                    Case "A"
                        PermissionsLabel.Text = "(Admin Access)"
                        SharedPrivateLabel.ToolTip = "You have Admin access to this Password List"

                        If Session("PrivatePasswordList") = True Then
                            SharedPrivateLabel.Text = "Private List"
                            SharedPrivateLabel.ToolTip = "This is a Private Password List and your account has Admin Access"
                            SharedPrivateImage.ToolTip = "This is a Private Password List your account has Admin Access"
                        Else
                            SharedPrivateLabel.Text = "Shared List"
                            SharedPrivateLabel.ToolTip = "This is a Shared Password List and your account has Admin Access"
                            SharedPrivateImage.ToolTip = "This is a Shared Password List your account has Admin Access"
                        End If

                End Select

                ' This runs after the Select Case, so any value other than "0" replaces its
                ' wording with the red remote-site view text, whatever the row's code. Permissions
                ' itself is unchanged, so DisableControls still receives the row's own code.
                If Session("UserAccountSiteID") <> "0" Then
                    ' If this a Password List a user from another site has been provided access to, show some text saying so
                    PermissionsLabel.Text = "(Remote Site View Access)"
                    PermissionsLabel.ForeColor = Color.Red
                    SharedPrivateLabel.ToolTip = "You have View access to this Password List"

                    If Session("PrivatePasswordList") = True Then
                        SharedPrivateLabel.Text = "Private List"
                        SharedPrivateLabel.ToolTip = "This is a Private Password List and your account has View Access"
                        SharedPrivateImage.ToolTip = "This is a Private Password List your account has View Access"
                    Else
                        SharedPrivateLabel.Text = "Shared List"
                        SharedPrivateLabel.ToolTip = "This is a Shared Password List and your account has View Access"
                        SharedPrivateImage.ToolTip = "This is a Shared Password List your account has View Access"
                    End If
                End If

                ' An empty key shows "Not Set" rather than empty parentheses.
                If duplicaterow("APIKey").ToString() <> "" Then
                    APIKey.Text = "(API Key = " & duplicaterow("APIKey") & ")"
                Else
                    APIKey.Text = "(API Key = Not Set)"
                End If

                ' Check to see if we should be enabling some of the features of the Shared Menu
                If Permissions <> "A" Then
                    ' Disable all Admin Menu Actions
                    ListAdminActionsComboBox.FindItemByText("Bulk Permissions for Individual Passwords").Enabled = False
                    ' Only users below Admin lose this item here. The private-list block after the
                    ' loop can also disable it for admins.
                    ListAdminActionsComboBox.FindItemByText("Bulk Permissions for Individual Passwords").ToolTip = "Disabled as your do not have Admin permissions to this Password List"

                    ListAdminActionsComboBox2.FindItemByText("Bulk Permissions for Individual Passwords").Enabled = False
                    ListAdminActionsComboBox2.FindItemByText("Bulk Permissions for Individual Passwords").ToolTip = "Disabled as your do not have Admin permissions to this Password List"
                End If

            Next
        End If

        ' Runs once after the loop with the last row's permission code. It is skipped for
        ' administration visits.
        If Session("NavigatedFromAdministration") <> "True" Then
            DisableControls(Permissions)
        End If

        ' Uses the value the loop just stored. This session key is always set on this request
        ' because an empty result has already redirected away.
        If Session("PrivatePasswordList") = True Then
            ListAdminActionsComboBox.FindItemByText("Save Password List as Template").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Save Password List as Template").ToolTip = "Disabled due to this Password List being a Private Password List"

            ListAdminActionsComboBox2.FindItemByText("Save Password List as Template").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Save Password List as Template").ToolTip = "Disabled due to this Password List being a Private Password List"

            ListAdminActionsComboBox.FindItemByText("View Password List Permissions").Enabled = False
            ListAdminActionsComboBox.FindItemByText("View Password List Permissions").ToolTip = "Disabled due to this Password List being a Private Password List"

            ListAdminActionsComboBox2.FindItemByText("View Password List Permissions").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("View Password List Permissions").ToolTip = "Disabled due to this Password List being a Private Password List"

            ' On a private list, bulk permissions are disabled for every permission level,
            ' including Admin.
            ListAdminActionsComboBox.FindItemByText("Bulk Permissions for Individual Passwords").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Bulk Permissions for Individual Passwords").ToolTip = "Disabled due to this Password List being a Private Password List"

            ListAdminActionsComboBox2.FindItemByText("Bulk Permissions for Individual Passwords").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Bulk Permissions for Individual Passwords").ToolTip = "Disabled due to this Password List being a Private Password List"
        Else
            ' On a shared list only the conversion item is disabled, because the list is already
            ' shared. The template and permissions items keep whatever state they had.
            ListAdminActionsComboBox.FindItemByText("Convert to Shared Password List").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Convert to Shared Password List").ToolTip = "Disabled as this is already a Shared Password List"

            ListAdminActionsComboBox2.FindItemByText("Convert to Shared Password List").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Convert to Shared Password List").ToolTip = "Disabled as this is already a Shared Password List"
        End If

        ' The system-wide export settings are applied last and only ever disable items. For
        ' example, a shared list with AllowExport True but ExportSharedPasswordLists False ends
        ' with both reports and Bulk Update Passwords disabled, showing the system-setting
        ' tooltip.
        If Session("PrivatePasswordList") = True Then
            ' The comparison is with False, so an unset session value, which converts to False,
            ' also disables these items.
            If Session("ExportPrivatePasswordLists") = False Then
                ListAdminActionsComboBox.FindItemByText("All Passwords Report").Enabled = False
                ListAdminActionsComboBox.FindItemByText("All Passwords Report").ToolTip = "A System Setting is preventing you from exporting passwords."
                ListAdminActionsComboBox.FindItemByText("All Password History Report").Enabled = False
                ListAdminActionsComboBox.FindItemByText("All Password History Report").ToolTip = "A System Setting is preventing you from exporting passwords."
                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").ToolTip = "A System Setting is preventing you from exporting passwords."

                ListAdminActionsComboBox2.FindItemByText("All Passwords Report").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("All Passwords Report").ToolTip = "A System Setting is preventing you from exporting passwords."
                ListAdminActionsComboBox2.FindItemByText("All Password History Report").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("All Password History Report").ToolTip = "A System Setting is preventing you from exporting passwords."
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").ToolTip = "A System Setting is preventing you from exporting passwords."
            End If
        Else
            ' Mirrors the private-list branch, using the shared-list setting instead.
            If Session("ExportSharedPasswordLists") = False Then
                ListAdminActionsComboBox.FindItemByText("All Passwords Report").Enabled = False
                ListAdminActionsComboBox.FindItemByText("All Passwords Report").ToolTip = "A System Setting is preventing you from exporting passwords."
                ListAdminActionsComboBox.FindItemByText("All Password History Report").Enabled = False
                ListAdminActionsComboBox.FindItemByText("All Password History Report").ToolTip = "A System Setting is preventing you from exporting passwords."
                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").ToolTip = "A System Setting is preventing you from exporting passwords."

                ListAdminActionsComboBox2.FindItemByText("All Passwords Report").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("All Passwords Report").ToolTip = "A System Setting is preventing you from exporting passwords."
                ListAdminActionsComboBox2.FindItemByText("All Password History Report").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("All Password History Report").ToolTip = "A System Setting is preventing you from exporting passwords."
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").ToolTip = "A System Setting is preventing you from exporting passwords."
            End If
        End If

        ' The table is cleared and disposed once every value needed from it is already in session
        ' or on the controls.
        objds.Clear()
        objds.Dispose()
        objds = Nothing
    End Sub

End Class
