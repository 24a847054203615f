' Drives a password list page through its grid pre-render step and its button handlers, using
' values held in Session for state and permissions. RadGrid1_PreRender sets which grid columns
' show and which items in the two admin action combo boxes are enabled. Its permission checks run
' after the bulk delete checkbox toggle, so they can override it. The export handlers write an
' audit entry and then stream a CSV report into the response. GetValueButton_Click looks up one
' masked field for a password, records a view event and starts client script to reveal the value;
' the other handlers save filter state before a redirect or reload and rebind a grid.
Imports System.Web.UI
Imports Telerik.Web.UI
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.ComponentModel
Imports Telerik.Web.UI.GridExcelBuilder
Imports System.Drawing.Imaging
Imports System.Web

Partial Public Class passwords_Shared_viewpasswords
    Protected Sub RadGrid1_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadGrid1.PreRender

        ' Admin browsing and impersonation are flagged with the string "True", and either one
        ' hides all ten generic field password columns.
        If Session("NavigatedFromAdministration") = "True" Or Session("ImpersonatingUser") = "True" Then
            RadGrid1.MasterTableView.GetColumn("GenericField1Password").Visible = False
            RadGrid1.MasterTableView.GetColumn("GenericField2Password").Visible = False
            RadGrid1.MasterTableView.GetColumn("GenericField3Password").Visible = False
            RadGrid1.MasterTableView.GetColumn("GenericField9Password").Visible = False
            RadGrid1.MasterTableView.GetColumn("GenericField4Password").Visible = False
            RadGrid1.MasterTableView.GetColumn("GenericField5Password").Visible = False
            RadGrid1.MasterTableView.GetColumn("GenericField6Password").Visible = False
            RadGrid1.MasterTableView.GetColumn("GenericField8Password").Visible = False
            RadGrid1.MasterTableView.GetColumn("GenericField7Password").Visible = False
            RadGrid1.MasterTableView.GetColumn("GenericField10Password").Visible = False
        End If

        ' AccountType is left aligned when its label is shown and centred when not.
        If Session("ShowAccountTypeLabel") = True Then
            RadGrid1.MasterTableView.GetColumn("AccountType").HeaderStyle.HorizontalAlign = WebControls.HorizontalAlign.Left
            RadGrid1.MasterTableView.GetColumn("AccountType").ItemStyle.HorizontalAlign = WebControls.HorizontalAlign.Left
        Else
            RadGrid1.MasterTableView.GetColumn("AccountType").HeaderStyle.HorizontalAlign = WebControls.HorizontalAlign.Center
            RadGrid1.MasterTableView.GetColumn("AccountType").ItemStyle.HorizontalAlign = WebControls.HorizontalAlign.Center
        End If

        ' The column is only ever hidden here, so when the flag is off it keeps its markup
        ' setting.
        If Session("HideLastUpdatedColumn") = True Then
            RadGrid1.MasterTableView.GetColumn("LastUpdated").Visible = False
        End If

        ' PasswordID is shown when API IDs are enabled but hidden again for G or V users when the
        ' admin toggle is on and the list was not opened from administration. For example,
        ' ShowWebAPIIDs True, ShowAPIToggleAdmins True, permission "V" and
        ' NavigatedFromAdministration "False" hide the column.
        If Session("ShowWebAPIIDs") = True Then
            RadGrid1.MasterTableView.GetColumn("PasswordID").Visible = True

            If Session("ShowAPIToggleAdmins") = True Then
                If Session("PasswordListPermissions") = "G" Or Session("PasswordListPermissions") = "V" Then
                    If Session("NavigatedFromAdministration") <> "True" Then
                        RadGrid1.MasterTableView.GetColumn("PasswordID").Visible = False
                    End If
                End If
            End If
        Else
            RadGrid1.MasterTableView.GetColumn("PasswordID").Visible = False
        End If

        ' Display, unlike Visible, keeps the select column rendered and only hides it on the
        ' client. Both combo boxes get the same state and tooltip so the two copies of the menu
        ' agree.
        If Session("ShowBulkDeleteCheckboxes") = True Then
            RadGrid1.MasterTableView.GetColumn("ClientSelectColumn").Display = True
            ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").Enabled = True
            ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").Enabled = True
            ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").ToolTip = ""
            ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").ToolTip = ""
        Else
            RadGrid1.MasterTableView.GetColumn("ClientSelectColumn").Display = False
            ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You must first use the 'Toggle Visibility of Delete Checkboxes' menu option."
            ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You must first use the 'Toggle Visibility of Delete Checkboxes' menu option."
        End If

        ' These checks come after the checkbox block, so they win. For example, with
        ' ShowBulkDeleteCheckboxes True and permission "G", the bulk delete item is enabled above
        ' and then disabled here with the permissions tooltip.
        Dim Permissions As String = Session("PasswordListPermissions")

        If Permissions = "G" Or Permissions = "V" Then
            ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").ToolTip = "You do not have the required permissions to access this feature"
        End If

        If Permissions = "M" Then
            ' ModifyPermissions is a colon separated string, and at least three segments are
            ' needed for Perms(2) to be read. A segment equal to "False" takes away both the bulk
            ' delete item and the checkbox toggle.
            Dim Perms As String() = Session("ModifyPermissions").Split(New Char() {":"c})
            ' Delete permissions
            If Perms(2) = "False" Then
                ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You do not have the required permissions to access this feature"

                ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You do not have the required permissions to access this feature"

                ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").ToolTip = "You do not have the required permissions to access this feature"

                ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").ToolTip = "You do not have the required permissions to access this feature"
            End If
        End If

    End Sub

    ''' <summary>
    ''' ReportRunning is set before any output is written. The CSV is written straight to
    ''' Response.Output, together with a list of the two ID column names.
    ''' </summary>
    Protected Sub ExportPasswordStrengthButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportPasswordStrengthButton.Click

        Session("ReportRunning") = True

        Passwordstate.Audit.AddAuditing("Reporting", HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") exported Password Strength Report For Password List '" & Session("PasswordList") & "' to a csv file.", 0, 0)

        Passwordstate.Common.CreateCSVfile(True,
                                Passwordstate.Password.PasswordStrengthReport(Session("PasswordListID")), "d", "", "", "", "", "", "", "", "", "", "", Response.Output, True, New String() {"PasswordID", "PasswordListID"})

    End Sub
    ''' <summary>
    ''' Follows the same audit-then-stream flow as the strength export, with False as the first
    ''' argument and an empty column name array.
    ''' </summary>
    Private Sub ExportHaveIBeenPwnedButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportHaveIBeenPwnedButton.Click

        Session("ReportRunning") = True

        Passwordstate.Audit.AddAuditing("Reporting", Session("FirstName") & " " & Session("Surname") & " (" & Session("UserID") & ") run the report 'Have I Been Pwned Compromises' For Password List '" & Session("PasswordList") & " to a csv file.", 0, 0)

        Passwordstate.Common.CreateCSVfile(False,
                                Passwordstate.Password.GetPwnedPasswordStatus(Session("PasswordListID")), "d", "", "", "", "", "", "", "", "", "", "", Response.Output, True, New String() {})

    End Sub

    ''' <summary>
    ''' ShowRecentActivityGridTo holds five colon separated Boolean strings. By position they match
    ''' permissions A, M, V and G and then administrators, and any one match allows the panel. For
    ''' example, "False:True:False:False:False" with permission "M" allows it. Fewer than five
    ''' segments make the indexing throw.
    ''' </summary>
    Public Sub HideRecentActivityGrid()
        Dim showRecentActivity As Boolean = False

        Dim roleFlags As String() = Session("ShowRecentActivityGridTo").Split(New Char() {":"c})

        If CType(roleFlags(0), Boolean) And Session("PasswordListPermissions") = "A" Then
            showRecentActivity = True
        End If
        If CType(roleFlags(1), Boolean) And Session("PasswordListPermissions") = "M" Then
            showRecentActivity = True
        End If
        If CType(roleFlags(2), Boolean) And Session("PasswordListPermissions") = "V" Then
            showRecentActivity = True
        End If
        If CType(roleFlags(3), Boolean) And Session("PasswordListPermissions") = "G" Then
            showRecentActivity = True
        End If
        If CType(roleFlags(4), Boolean) And Session("UserIsAdministrator") = True Then
            showRecentActivity = True
        End If

        If showRecentActivity Then
            ' When the panel is allowed, the user's stored RecentActivity_Visible value decides
            ' the final visibility, because it overwrites the True set just before.
            RecentActivityPanel.Visible = True
            RecentActivityPanel.Visible = Session("RecentActivity_Visible")
        Else
            ' When no role flag matches, the panel stays hidden whatever the stored preference is.
            RecentActivityPanel.Visible = False
        End If

    End Sub

    Protected Sub DocumentsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocumentsButton.Click

        ' Filter state is saved first because Response.Redirect ends the current request.
        SaveGridFilterState()
        Response.Redirect("/passwords/documents/passwordlistdocuments.aspx")

    End Sub

    Protected Sub DocumentsButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DocumentsButton2.Click

        ' Behaves the same as DocumentsButton_Click, for the second copy of the button.
        SaveGridFilterState()
        Response.Redirect("/passwords/documents/passwordlistdocuments.aspx")

    End Sub

    ''' <summary>
    ''' Clears both the visible search text and the session copy of the term before rebinding, and
    ''' hides the erase button until a new search term exists.
    ''' </summary>
    Protected Sub EraseButton_Click(sender As Object, e As ImageClickEventArgs) Handles EraseButton.Click
        RadComboBox1.Text = ""
        Session("RadFilter_SearchTerm") = ""
        EraseButton.Visible = False
        RadGrid1.Rebind()
    End Sub

    Protected Sub ClearFilterButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearFilterButton.Click
        ' The auditing data is reloaded with the filter cleared before RadGrid2 is rebound.
        PasswordAuditingFilter.Text = ""
        Get_RadGrid2_Data()
        RadGrid2.Rebind()
    End Sub

    ''' <summary>
    ''' PasswordID.Text names the password and ObjectID.Text names the masked button that was
    ''' clicked. Both come from controls filled in by the page.
    ''' </summary>
    Protected Sub GetValueButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GetValueButton.Click
        Dim Script As String = ""
        Dim Value As String = ""
        Dim IsOneTimePassword As Boolean = False

        Dim dtPassword As New DataTable

        dtPassword = Passwordstate.Password.QueryPassword(New String() {Session("PasswordListID"), PasswordID.Text})

        ' With no matching row, Value stays empty and IsOneTimePassword stays False, so the script
        ' still runs and reveals nothing.
        If dtPassword.Rows.Count <> 0 Then

            For Each r As DataRow In dtPassword.Rows

                Dim s As String = ObjectID.Text

                ' Select Case True runs the first Case whose Contains test holds. An ObjectID that
                ' matches no case leaves Value empty, but the view event below is still recorded.
                Select Case True
                    Case s.Contains("MaskedPasswordButton")
                        Value = r("Password").ToString
                    Case s.Contains("MaskedGenericField1Button")
                        Value = r("GenericField1").ToString
                    Case s.Contains("MaskedGenericField2Button")
                        Value = r("GenericField2").ToString
                    Case s.Contains("MaskedGenericField3Button")
                        Value = r("GenericField3").ToString
                    Case s.Contains("MaskedGenericField4Button")
                        Value = r("GenericField4").ToString
                    Case s.Contains("MaskedGenericField5Button")
                        Value = r("GenericField5").ToString
                    Case s.Contains("MaskedGenericField6Button")
                        Value = r("GenericField6").ToString
                    Case s.Contains("MaskedGenericField7Button")
                        Value = r("GenericField7").ToString
                    Case s.Contains("MaskedGenericField8Button")
                        Value = r("GenericField8").ToString
                    Case s.Contains("MaskedGenericField9Button")
                        Value = r("GenericField9").ToString
                    Case s.Contains("MaskedGenericField10Button")
                        Value = r("GenericField10").ToString
                End Select

                ' A view event is recorded for each returned row, whichever field was asked for.
                AddPasswordViewedEvent(r.Item("PasswordID").ToString, r.Item("Title").ToString(), r.Item("Description").ToString(), r.Item("UserName").ToString())

                ' With more than one row, only the last row's one-time access result reaches the
                ' script.
                IsOneTimePassword = Passwordstate.Password.CheckIfOneTimeAccess(r.Item("PasswordID").ToString(), r.Item("Title").ToString(), Session("PasswordListID"), Session("PasswordList"))

            Next

        End If

        ' The value is HTML encoded before it is placed in a page control.
        TheValue.Text = HttpUtility.HtmlEncode(Value)
        ' The table is cleared and disposed once the value has been copied out.
        dtPassword.Clear()
        dtPassword.Dispose()
        dtPassword = Nothing

        ' Joining a Boolean to a string gives "True" or "False", so the call becomes, for example,
        ' showHidePassword('False');.
        Script = "showHidePassword('" & IsOneTimePassword & "');"

        ' The FavoritePasswordList handler registers its script under the same "myJavaScript" key.
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "myJavaScript", Script, True)
    End Sub

    Protected Sub ClearFilterButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearFilterButton2.Click
        ' Clearing FilterExpression removes every column filter on the master table before the
        ' rebind.
        RadGrid1.MasterTableView.FilterExpression = String.Empty
        RadGrid1.Rebind()
    End Sub

    Protected Sub FavoritePasswordList_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FavoritePasswordList.CheckedChanged
        ' The favorite status is saved from the checkbox's new state, and then the client function
        ' is called.
        Passwordstate.PasswordList.ToggleFavoriteStatus(Session("PasswordListID"), FavoritePasswordList.Checked)

        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "myJavaScript", "favoritePasswordListClicked();", True)
    End Sub

    Protected Sub RefreshAuditingButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshAuditingButton.Click
        ' The auditing data is fetched again before the rebind so RadGrid2 shows current entries.
        Get_RadGrid2_Data()
        RadGrid2.Rebind()
    End Sub

End Class
