' Sets up the password list grid page on each load, keeping its state in Session values that other
' pages have set. On every request the bad-password list is loaded unless the strength indicator
' setting is "5". On a first load, setup helpers run in a fixed order, and then a series of
' Session-driven blocks enable or disable toolbar buttons and admin menu items. Later blocks can
' change what earlier ones set, so the passive-node block, which runs last, decides the final
' state of the items it touches. On a postback, the session's activity time is refreshed and the
' SortSeed query value is checked against the session's list ID.
Imports System.Data.SqlClient
Imports Telerik.Web.UI
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Passwordstate

Partial Public Class passwords_Shared_viewpasswords
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Every request that binds the grid needs the list: the generic password fields' strength is checked against it.
        If Session("BadPasswordStrengthIndicator") <> "5" Then
            ' This call sits outside the IsPostBack test, so the list is loaded on postbacks too,
            ' not only on the first load.
            ReturnBadPasswordsArray()
        End If

        ' The first branch builds the page once; its settings then carry across postbacks in the
        ' controls' state. The Else branch only does the activity and tab checks.
        If Not Page.IsPostBack Then

            ' Runs before any other setup and before the redirect below. It is given
            ' Uri.AbsolutePath, which is the page path without the query string.
            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            ' The styling markup from Common goes into the head literal, after a line break.
            litHead.Text = Environment.NewLine & Common.ReturnCSSStyling()

            If Session("ViewAccessRequests") = "True" Then
                ' Response.Redirect with one argument ends the response, so none of the setup
                ' below runs for a user who is sent to pending access requests.
                Response.Redirect("/passwords/shared/viewpendingaccessrequests.aspx")
            End If

            ' These helpers run in this order before the permission blocks below. They depend on
            ' Session("PasswordStrengthPolicyID") and the other list values already being in
            ' session.
            ApplyPasswordListOptions()

            QueryPasswordStrengthPolicy(Session("PasswordStrengthPolicyID"))
            ApplyPasswordListColumnSettings()
            ApplyScreenOptions()
            LoadUsersPasswordListColumns()

            HideRecentActivityGrid()
            QueryDeletedPasswordsCount()

            ' The same count is written to both document buttons because the page has two copies
            ' of its toolbar. Every button and menu change below is therefore made once for each
            ' copy.
            Dim documentCount As Integer = PasswordList.CountPasswordListDocuments(Session("PasswordListID"))

            DocumentsButton.Text = "Documents (" & documentCount & ")"
            DocumentsButton2.Text = "Documents (" & documentCount & ")"

            ' When search stickiness is off, both the box and the stored term are cleared, so the
            ' next visit starts with no search. When it is on, a stored term is restored only if
            ' it is non-empty. LoadGridFilterState runs afterwards, once the search box already
            ' holds its value.
            If Session("EnableSearchStickiness") = False Then
                RadComboBox1.Text = ""
                Session("RadFilter_SearchTerm") = ""
            Else
                If Session("RadFilter_SearchTerm") <> "" Then
                    RadComboBox1.Text = Session("RadFilter_SearchTerm")
                End If
            End If
            LoadGridFilterState()

            ' With Web API IDs hidden, the API panel is hidden and the header and description are
            ' shown. Otherwise the label shows the list ID, for example "(PasswordListID = 42)"
            ' for list 42, and the header and description are hidden instead.
            If Session("ShowWebAPIIDs") = False Then

                APIInformation.Visible = False
                GridHeaderInformation.Visible = True
                DescriptionSpan.Visible = True

            Else

                ' This label can still be hidden again by the ShowAPIToggleAdmins block further
                ' down, which sets APIInformation.Visible to False.
                PasswordListIDLabel.Text = "(PasswordListID = " & Session("PasswordListID") & ")"
                APIInformation.Visible = True
                GridHeaderInformation.Visible = False
                DescriptionSpan.Visible = False

            End If

            ' A list opened from administration is read-only for passwords: Add is disabled and
            ' the grid action menus are off. The list-level actions stay open: recycle bin, delete
            ' list and save as template. Clearing OnClientClick stops the client-side script from
            ' running on a disabled button.
            If Session("NavigatedFromAdministration") = "True" Then

                AddButton.Enabled = False
                AddButton.OnClientClick = Nothing
                AddButton.CssClass = "stLink_Disabled"
                ' Items are found by their displayed text, except the recycle bin, which is found
                ' by value. If the text of a menu item changes in the markup, these lookups must
                ' change with it, because a lookup that finds no item returns Nothing and setting
                ' Enabled on it fails.
                ListAdminActionsComboBox.FindItemByValue("RecycleBin").Enabled = True
                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Delete Password List").Enabled = True
                ListAdminActionsComboBox.FindItemByText("Save Password List as Template").Enabled = True
                ListAdminActionsComboBox.FindItemByText("Import Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
                GridActionsComboBox.Enabled = False
                GridActionsComboBox2.Enabled = False
                GridActionsComboBox3.Enabled = False

                AddButton2.Enabled = False
                AddButton2.OnClientClick = Nothing
                AddButton2.CssClass = "stLink_Disabled"
                ListAdminActionsComboBox2.FindItemByValue("RecycleBin").Enabled = True
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Delete Password List").Enabled = True
                ListAdminActionsComboBox2.FindItemByText("Save Password List as Template").Enabled = True
                ListAdminActionsComboBox2.FindItemByText("Import Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").Enabled = False

            End If

            ' Impersonation uses stricter settings than the administration block. It also disables
            ' the recycle bin, delete list, save as template and the reset-options bulk update.
            If Session("ImpersonatingUser") = "True" Then

                AddButton.Enabled = False
                AddButton.OnClientClick = Nothing
                AddButton.CssClass = "stLink_Disabled"
                ListAdminActionsComboBox.FindItemByValue("RecycleBin").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Update Password Reset Options").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Delete Password List").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Save Password List as Template").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Import Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
                GridActionsComboBox.Enabled = False
                GridActionsComboBox2.Enabled = False
                GridActionsComboBox3.Enabled = False

                AddButton2.Enabled = False
                AddButton2.OnClientClick = Nothing
                AddButton2.CssClass = "stLink_Disabled"
                ListAdminActionsComboBox2.FindItemByValue("RecycleBin").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Password Reset Options").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Delete Password List").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Save Password List as Template").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Import Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").Enabled = False

            End If

            ' A value of "" or "1" shows only the first toolbar, and "2" shows only the second.
            ' Any other value, such as "3", shows both, which is why every change above is made on
            ' both sets of controls.
            If Session("ShowActionsToolbar").ToString() = "" Or Session("ShowActionsToolbar").ToString() = "1" Then
                ActionsToolbar.Visible = True
                ActionsToolbar2.Visible = False
            ElseIf Session("ShowActionsToolbar").ToString() = "2" Then
                ActionsToolbar.Visible = False
                ActionsToolbar2.Visible = True
            Else
                ActionsToolbar.Visible = True
                ActionsToolbar2.Visible = True
            End If

            ' This only runs when a sort field is stored. For example, a stored value of "Title"
            ' sorts the grid ascending by Title. The sort is added before the grid binds.
            If Session("SortPasswordListGrids") <> "" Then

                Dim gridSortExpression As New GridSortExpression
                gridSortExpression.FieldName = Session("SortPasswordListGrids")
                gridSortExpression.SortOrder = GridSortOrder.Ascending
                RadGrid1.MasterTableView.SortExpressions.AddSortExpression(gridSortExpression)

            End If

            ' Users without the API Permissions feature cannot toggle Web API IDs. The item stays
            ' in the menu but is disabled and given a tooltip explaining why.
            If FeaturePermission.QueryFeaturesAccess("API Permissions", Session("UserID")) = False Then

                ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Web API IDs").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Web API IDs").ToolTip = "This feature has been disabled for your account by the Passwordstate Security Administrators"

                ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Web API IDs").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Web API IDs").ToolTip = "This feature has been disabled for your account by the Passwordstate Security Administrators"

            End If

            ' The feature check result is kept in session, so it stays available after this
            ' request without being queried again.
            Session("RecordSessions") = FeaturePermission.QueryFeaturesAccess("Record Remote Sessions", Session("UserID"))

            ' When export is not allowed, only Bulk Update Passwords is disabled here, and its
            ' tooltip gives export as the reason.
            If Session("AllowExport") = "False" Then

                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").ToolTip = "Exporting Passwords has been disabled for this Password List"

                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").ToolTip = "Exporting Passwords has been disabled for this Password List"

            End If

            ' When documents are not allowed, both document buttons are disabled with a tooltip.
            ' The "G" permission block below disables them again, but without a tooltip.
            If Session("AllowDocuments") = "False" Then

                DocumentsButton.Enabled = False
                DocumentsButton.OnClientClick = Nothing
                DocumentsButton.CssClass = "stLink_Disabled"
                DocumentsButton.ToolTip = "This feature has been disabled by your Passwordstate Security Administrator(s)"

                DocumentsButton2.Enabled = False
                DocumentsButton2.OnClientClick = Nothing
                DocumentsButton2.CssClass = "stLink_Disabled"
                DocumentsButton2.ToolTip = "This feature has been disabled by your Passwordstate Security Administrator(s)"

            End If

            If Session("PassiveNode") = False Then
                'if Remember My Last List option is enabled, User Objects table is updated with the last Password List used by the User
                If (Session("RememberLastPasswordList") = True) And (Session("ImpersonatingUser") Is Nothing Or Session("ImpersonatingUser") = "") Then

                    If Session("NavigatedFromAdministration") <> "True" Then

                        If Session("PasswordsLoadOnDemand") = "False" Then
                            ' This helper reads the list ID from the session at the time of the
                            ' call, so it saves the list that this page is showing.
                            Passwordstate.User.UpdateHPPasswordListID(Session("PasswordListID"))
                        End If

                    End If

                End If
            End If

            ' Users with "G" permission keep the document buttons visible, but they are disabled
            ' and their client script is removed.
            If Session("PasswordListPermissions") = "G" Then
                DocumentsButton.Enabled = False
                DocumentsButton.OnClientClick = Nothing
                DocumentsButton.CssClass = "stLink_Disabled"

                DocumentsButton2.Enabled = False
                DocumentsButton2.OnClientClick = Nothing
                DocumentsButton2.CssClass = "stLink_Disabled"

            End If

            ' For "G" or "V" permission holders, when admins have enabled ShowAPIToggleAdmins,
            ' this block hides the API panel even if ShowWebAPIIDs was true above. The header and
            ' description are shown instead. Pages opened from administration are left as they
            ' are.
            If Session("ShowAPIToggleAdmins") = True AndAlso (Session("PasswordListPermissions") = "G" Or Session("PasswordListPermissions") = "V") Then

                If Session("NavigatedFromAdministration") <> "True" Then

                    ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Web API IDs").Enabled = False
                    ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Web API IDs").ToolTip = "This feature has been disabled for your account by the Passwordstate Security Administrators"

                    ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Web API IDs").Enabled = False
                    ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Web API IDs").ToolTip = "This feature has been disabled for your account by the Passwordstate Security Administrators"

                    APIInformation.Visible = False
                    GridHeaderInformation.Visible = True
                    DescriptionSpan.Visible = True

                End If

            End If


            ' Exactly one group is disabled. Lists enabled for password resets lose Import and
            ' Bulk Update Passwords. Other lists lose Bulk Update Password Reset Options, which
            ' only applies to reset-enabled lists.
            If Session("PasswordListEnabledForReset") = True Then

                ListAdminActionsComboBox.FindItemByText("Import Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Import Passwords").ToolTip = "You cannot use this feature when the Password List is enabled for Password Resets"

                ListAdminActionsComboBox2.FindItemByText("Import Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Import Passwords").ToolTip = "You cannot use this feature when the Password List is enabled for Password Resets"

                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").ToolTip = "You cannot use this feature when the Password List is enabled for Password Resets"

                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").ToolTip = "You cannot use this feature when the Password List is enabled for Password Resets"

            Else

                ListAdminActionsComboBox.FindItemByText("Bulk Update Password Reset Options").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Update Password Reset Options").ToolTip = "This feature is only used when the Password List is enabled for Password Resets"

                ListAdminActionsComboBox2.FindItemByText("Bulk Update Password Reset Options").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Password Reset Options").ToolTip = "This feature is only used when the Password List is enabled for Password Resets"

            End If


            ' A private list can be converted to shared only by a user who is allowed to create
            ' shared lists. Both conditions compare against the strings "True" and "False".
            If Session("PrivatePasswordList") = "True" AndAlso Session("CreateSharedPasswordLists") = "False" Then

                ListAdminActionsComboBox.FindItemByText("Convert to Shared Password List").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Convert to Shared Password List").ToolTip = "You do not have the correct permissions to create Shared Password Lists"

                ListAdminActionsComboBox2.FindItemByText("Convert to Shared Password List").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Convert to Shared Password List").ToolTip = "You do not have the correct permissions to create Shared Password Lists"

            End If

            ' This block runs after the impersonation block, so for "M" permission holders with
            ' PLModifyDelete it turns Delete Password List back on. Setting the tooltip to ""
            ' removes any tooltip that was set earlier.
            If Session("PLModifyDelete") = "True" And Session("PasswordListPermissions") = "M" Then

                If Session("NavigatedFromAdministration") <> "True" Then

                    ListAdminActionsComboBox.FindItemByText("Delete Password List").Enabled = True
                    ListAdminActionsComboBox.FindItemByText("Delete Password List").ToolTip = ""

                    ListAdminActionsComboBox2.FindItemByText("Delete Password List").Enabled = True
                    ListAdminActionsComboBox2.FindItemByText("Delete Password List").ToolTip = ""

                End If

            End If

            'HA Settings
            If Session("PassiveNode") = True Then
                ' The passive-node block runs after every other block, so the items it disables
                ' stay disabled whatever the blocks above set, including the delete item
                ' re-enabled just before. It also disables the favorite toggle, which the other
                ' blocks do not touch.
                AddButton.Enabled = False
                AddButton.OnClientClick = Nothing
                AddButton.CssClass = "stLink_Disabled"

                AddButton2.Enabled = False
                AddButton2.OnClientClick = Nothing
                AddButton2.CssClass = "stLink_Disabled"

                GridActionsComboBox.Enabled = False
                GridActionsComboBox2.Enabled = False
                GridActionsComboBox3.Enabled = False

                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Delete Password List").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Convert to Shared Password List").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Save Password List as Template").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Import Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Update Password Reset Options").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Permissions for Individual Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False


                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Delete Password List").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Save Password List as Template").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Convert to Shared Password List").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Import Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Update Password Reset Options").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Permissions for Individual Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False

                FavoritePasswordList.Enabled = False
                FavoritePasswordList.ToolTip = "Cannot be used when using the HA Instance of Passwordstate"

            End If

            ' Focus goes to the search box only on the first load, after all setup is done.
            RadComboBox1.Focus()

        Else
            'reset last active session time, so user doesn't get logged out when being busy updating lots of passwords
            Session("LastActiveSessionTime") = DateTime.Now

            ' The session holds one current list ID. A postback whose SortSeed decodes to a
            ' different ID than the session's current list is therefore sent to the multiple-tabs
            ' error page instead of acting on the session's list. An empty or missing SortSeed
            ' skips this check.
            If Not Request.QueryString("SortSeed") = "" Then

                Dim actualPasswordListID = Crypto.XORDecryption("9119", Request.QueryString("SortSeed"))

                If actualPasswordListID <> Session("PasswordListID") Then
                    Response.Redirect("/error/sessionissuemultipletabs.aspx")
                End If

            End If

        End If

    End Sub

End Class
