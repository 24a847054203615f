' Handlers for a password list page that export the list's password history as a
' password-protected zip, stream two permission reports as CSV, keep the grid's column filters and
' search term in the session, and apply screen options sent back over Ajax. The history export
' writes audit records first, then a temporary CSV under the upload folder, zips it into the
' response and deletes it. Filter state moves through the session: SaveGridFilterState stores it,
' LoadGridFilterState or PopulateFilterBoxes puts it back, and PopulateFilterBoxes then clears it.
' Many handlers depend on session values such as PasswordListID, UserID and the screen option keys
' being set beforehand.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Web
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI
Imports System.Text.RegularExpressions
Imports System.Web.UI
Imports System.ComponentModel
Imports Ionic.Zip
Imports System.IO
Imports System.Security.Cryptography
Imports Passwordstate

Partial Class passwords_Shared_viewpasswords
#Region " Export History Button Click "

    ''' <summary>
    ''' Only an "A" permission on the current list leads to an export; any other level skips
    ''' straight to the session cleanup and the end of the response.
    ''' </summary>
    Protected Sub ExportHistoryButton_Click(sender As Object, e As EventArgs) Handles ExportHistoryButton.Click

        ' The level is read before the Try, so a failure here bypasses the Finally block that
        ' removes the zip password.
        Dim permissionLevel As String = Passwordstate.PasswordList.QueryPasswordListPermission(Session("PasswordListID"))

        Try
            If permissionLevel = "A" Then

                ' The flag is set before any work so other code can see a report is running; the
                ' outer Finally always sets it back to False.
                Session("ReportRunning") = True

                Dim dt As DataTable
                Dim x As Integer = 0
                ' Each unchecked box writes a column name at index x and then grows the array by
                ' one, so it always ends with one unfilled slot; with every box checked it holds
                ' just that single empty entry.
                Dim hideColumns(0) As String

                If UserName_Visible.Checked = False Then
                    hideColumns(x) = "UserName"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If Description_Visible.Checked = False Then
                    hideColumns(x) = "Description"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If AccountType_Visible.Checked = False Then
                    hideColumns(x) = "Account Type"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                ' Notes visibility comes from a session value rather than a checkbox, so it
                ' follows the saved screen options and not the form.
                If Session("Notes_Visible").ToString = False Then
                    hideColumns(x) = "Notes"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If URL_Visible.Checked = False Then
                    hideColumns(x) = "URL"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If Password_Visible.Checked = False Then
                    hideColumns(x) = "Password"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If ExpiryDate_Visible.Checked = False Then
                    hideColumns(x) = "Expiry Date"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If GenericField1_Visible.Checked = False Then
                    hideColumns(x) = "GenericField1"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If GenericField2_Visible.Checked = False Then
                    hideColumns(x) = "GenericField2"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If GenericField3_Visible.Checked = False Then
                    hideColumns(x) = "GenericField3"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If GenericField4_Visible.Checked = False Then
                    hideColumns(x) = "GenericField4"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If GenericField5_Visible.Checked = False Then
                    hideColumns(x) = "GenericField5"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If GenericField6_Visible.Checked = False Then
                    hideColumns(x) = "GenericField6"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If GenericField7_Visible.Checked = False Then
                    hideColumns(x) = "GenericField7"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If GenericField8_Visible.Checked = False Then
                    hideColumns(x) = "GenericField8"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If GenericField9_Visible.Checked = False Then
                    hideColumns(x) = "GenericField9"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                If GenericField10_Visible.Checked = False Then
                    hideColumns(x) = "GenericField10"
                    x = x + 1
                    ReDim Preserve hideColumns(x)
                End If

                ' The full password list is read only for auditing; the exported data comes from
                ' the history query further down.
                Dim dtPasswords As DataTable = Password.QueryPasswords(Session("PasswordListID"), "")

                'Write out an auditing record - informing that this Admin exported this records information
                If dtPasswords.Rows.Count = 0 Then

                    'Do Nothing
                Else

                    For Each row As DataRow In dtPasswords.Rows()

                        ' Only passwords flagged AllowExport get a "Password Viewed" record; the
                        ' others are still part of the history export but are not audited one by
                        ' one.
                        If row("AllowExport").ToString = "True" Then

                            ' Write out an auditing record - informing that this Admin exported this records information
                            Dim auditing As String = HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") run the 'All Password History Report', resulting in the viewing of the password for '" & row("Title").ToString & "' (" & Session("PasswordList") & "). "
                            ' Title is always included, while UserName and Description are added
                            ' only when non-empty; for example, a title "Mail" with user "admin"
                            ' gives "(Title = Mail, UserName = admin)".
                            Dim rowDetail As String = "(Title = " & row("Title").ToString

                            If row("UserName").ToString <> "" Then
                                rowDetail += ", UserName = " & row("UserName").ToString
                            End If

                            If row("Description").ToString <> "" Then
                                rowDetail += ", Description = " & row("Description").ToString
                            End If

                            auditing += rowDetail & ")."

                            Audit.AddAuditing("Password Viewed", auditing, Session("PasswordListID"), row("PasswordID"))

                        End If

                    Next row

                End If

                ' Now write out an auditing record, so we know who exported password history records and why 
                Audit.AddAuditing("Password History Exported", HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") exported the Password History for Password List '" & Session("PasswordList") & "' to a csv file.", Session("PasswordListID"), 0)


                ' The export audit record above is written even when this query returns no rows
                ' and nothing is sent.
                dt = PasswordHistory.QueryPasswordHistoryForExport(Session("PasswordListID"))

                If dt.Rows.Count = 0 Then

                    'no records found to display

                Else

                    Dim serverPath As String = Request.PhysicalApplicationPath
                    Dim sCSV As String = Password.CreateCSVStringForExport(dt, GenericField1_Label.Text, GenericField2_Label.Text, GenericField3_Label.Text, GenericField4_Label.Text, GenericField5_Label.Text, GenericField6_Label.Text, GenericField7_Label.Text, GenericField8_Label.Text, GenericField9_Label.Text, GenericField10_Label.Text, True, hideColumns)
                    Dim userName As String = Session("UserID").Replace("\", "-")

                    ' Each user has one fixed temp file name, so an old copy is removed first and
                    ' two exports by the same user at once would use the same file.
                    If File.Exists(serverPath & "upload\results-" & userName & ".csv") Then
                        File.Delete(serverPath & "upload\results-" & userName & ".csv")
                    End If

                    File.WriteAllText(serverPath & "upload\results-" & userName & ".csv", sCSV)

                    Try
                        Response.Clear()
                        ' Output is not buffered, so the zip bytes stream straight to the client
                        ' as zip.Save writes them.
                        Response.BufferOutput = False
                        ' The download name carries the year, short month name, day and time of
                        ' the request, so repeated exports get distinct names.
                        Dim ZipFileToCreate As String = String.Format("results-{0}.zip", DateTime.Now.ToString("yyyy-MMM-dd-HHmmss"))
                        Response.ContentType = "application/zip"
                        Response.AddHeader("content-disposition", "inline; filename=""" & ZipFileToCreate & """")

                        If File.Exists(serverPath & "upload\results-" & userName & ".csv") Then
                            Using zip As ZipFile = New ZipFile
                                ' The zip password is taken from the session here and removed from
                                ' it in the outer Finally, so it applies to this one download
                                ' only.
                                zip.Password = Session("ZipProtection")
                                ' WinZipAes256 in FIPS mode too: the zip library's AES is a FIPS-validated
                                ' one.
                                zip.Encryption = EncryptionAlgorithm.WinZipAes256
                                ' The empty directory argument puts the CSV at the root of the zip
                                ' rather than under its server path.
                                zip.AddFile(serverPath & "upload\results-" & userName & ".csv", "")
                                zip.Save(Response.OutputStream)
                            End Using
                        End If

                    Finally
                        ' The plain CSV is deleted after zipping, even when zipping fails, so only the
                        ' password-protected zip leaves the server.
                        If File.Exists(serverPath & "upload\results-" & userName & ".csv") Then
                            File.Delete(serverPath & "upload\results-" & userName & ".csv")
                        End If
                    End Try

                End If

                ' Only reached on the permitted path; dt is never assigned when the permission
                ' check fails.
                dt.Dispose()

            End If
        Finally
            ' Runs even when the export fails, so the zip password and the report flag don't outlive this request.
            Session.Remove("ZipProtection")

            Session("ReportRunning") = False
        End Try

        ' Ending the response stops the page from rendering its normal HTML after the zip, and
        ' because it sits after the Try it also ends a request that had no permission.
        HttpContext.Current.Response.End()

    End Sub

#End Region

#Region " Export "

    ''' <summary>
    ''' Streams the list's permissions report as CSV straight into the response writer, after
    ''' writing a reporting audit record whose list and password IDs are 0.
    ''' </summary>
    Protected Sub ExportPermissionsButton_Click(sender As Object, e As EventArgs) Handles ExportPermissionsButton.Click

        Session("ReportRunning") = True

        Dim i As Integer = 0
        Dim colsToHide(0) As String
        ' The report always drops the "Expires On Password Change" column; colsToHide is a
        ' one-element array passed to the CSV builder.
        colsToHide(i) = "Expires On Password Change"

        Audit.AddAuditing("Reporting", HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") exported Password List Permissions Report for Password List '" & Session("PasswordList") & "' to a csv file.", 0, 0)

        Common.CreateCSVfile(True, Password.ExportPermissionsReport(Session("PasswordListID"), True), "g", "", "", "", "", "", "", "", "", "", "", Response.Output, True, colsToHide)

    End Sub

    ''' <summary>
    ''' Writes a reporting audit record and hands the whole enumerated report to
    ''' Password.ExportEnumeratedPasswordsPermissionsReport for the current list ID.
    ''' </summary>
    Protected Sub EnumeratedPermissionsButton_Click(sender As Object, e As EventArgs) Handles EnumeratedPermissionsButton.Click

        ' Unlike the history export, neither report handler sets ReportRunning back to False here.
        Session("ReportRunning") = True

        Audit.AddAuditing("Reporting", HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") exported Enumerated Password Permissions Report for Password List '" & Session("PasswordList") & "' to a csv file.", 0, 0)

        Password.ExportEnumeratedPasswordsPermissionsReport(Session("PasswordListID"))

    End Sub

#End Region

#Region " Filtering and Searching "

    ''' <summary>
    ''' After each bind, a saved filter is copied back into the filter text boxes, but only while
    ''' column filters are shown on the grid.
    ''' </summary>
    Protected Sub RadGrid1_DataBound(sender As Object, e As EventArgs) Handles RadGrid1.DataBound

        If Session("GridFilter_Passwords") <> "" And Session("Passwords_ShowFilters") = "True" Then
            PopulateFilterBoxes()
        End If

    End Sub

    ''' <summary>
    ''' The grid filter and the search term are kept in the session so that LoadGridFilterState can put them back later.
    ''' </summary>
    Private Sub SaveGridFilterState()

        ' The expression is the grid's own filter string, which PopulateFilterBoxes later splits
        ' on " AND " and parses.
        Session("GridFilter_Passwords") = RadGrid1.MasterTableView.FilterExpression
        Session("RadFilter_SearchTerm") = RadComboBox1.Text

    End Sub

    Private Sub LoadGridFilterState()

        ' Both the saved filter and the search term are restored only when filters are shown;
        ' otherwise the session values stay untouched.
        If Session("GridFilter_Passwords") <> "" And Session("Passwords_ShowFilters") = "True" Then
            RadGrid1.MasterTableView.FilterExpression = Session("GridFilter_Passwords")
            RadComboBox1.Text = Session("RadFilter_SearchTerm")
        End If

    End Sub

    ''' <summary>
    ''' Refills each template column's filter text box from the saved expression so the user sees
    ''' the values that are filtering the grid.
    ''' </summary>
    Private Sub PopulateFilterBoxes()

        Dim masterTable As GridTableView = RadGrid1.MasterTableView
        ' Takes the first filtering row of the master table; this relies on the grid currently
        ' rendering a filter row.
        Dim filter As GridFilteringItem = TryCast(masterTable.GetItems(GridItemType.FilteringItem)(0), GridFilteringItem)
        Dim gridFilter As String = Session("GridFilter_Passwords")
        ' A two-column filter such as "[Title] LIKE '%web%' AND [UserName] LIKE '%adm%'" becomes
        ' two items, one per column.
        Dim filterCollection As String() = gridFilter.Split(New String() {" AND "}, StringSplitOptions.RemoveEmptyEntries)

        ' Loop through each of the filter items found in the session
        For Each item As String In filterCollection

            ' Group 1 is the text inside the square brackets and group 2 the text between the
            ' percent signs, so "[Title] LIKE '%web%'" gives Title and web; an item that doesn't
            ' match gives two empty strings.
            Dim matcher As Match = Regex.Match(item, "\[(.+)\] .* \'\%(.+)\%'")
            Dim filterColumnName As String = matcher.Groups(1).Value
            Dim filterColumnValue As String = matcher.Groups(2).Value

            Dim column As GridTemplateColumn = Nothing
            ' Only template columns are searched, and they are matched on DataField, so a filter
            ' on any other column type is skipped.
            For Each c As GridColumn In RadGrid1.Columns
                If Not (TypeOf c Is GridTemplateColumn) Then
                    Continue For
                End If

                Dim tc As GridTemplateColumn = CType(c, GridTemplateColumn)
                If filterColumnName.Equals(tc.DataField) Then
                    column = tc
                    Exit For
                End If
            Next

            If column Is Nothing Then
                Continue For
            End If

            ' Populate the TextBox on the filter inside the template column with the value found
            Dim cell As TableCell = filter(column.UniqueName)
            ' The first control in the filter cell is taken to be the text box the template puts
            ' there.
            Dim tb As System.Web.UI.WebControls.TextBox = CType(cell.Controls(0), System.Web.UI.WebControls.TextBox)
            tb.Text = filterColumnValue

        Next

        ' Blank out the session variable
        Session("GridFilter_Passwords") = ""

    End Sub

    ''' <summary>
    ''' Typing in the search box and clicking the search button run the same steps, so both keep the
    ''' search term in the session and rebind.
    ''' </summary>
    Protected Sub RadComboBox1_TextChanged(sender As Object, e As EventArgs) Handles RadComboBox1.TextChanged

        Session("RadFilter_SearchTerm") = RadComboBox1.Text

        EraseButton.Visible = True

        ' Only a non-empty search goes back to the first page; clearing the search keeps the
        ' current page index.
        If RadComboBox1.Text.ToString <> "" Then
            RadGrid1.MasterTableView.CurrentPageIndex = 0
        End If

        RadGrid1.Rebind()

    End Sub

    Protected Sub SearchButton_Click(sender As Object, e As ImageClickEventArgs) Handles SearchButton.Click

        Session("RadFilter_SearchTerm") = RadComboBox1.Text

        EraseButton.Visible = True

        If RadComboBox1.Text.ToString <> "" Then
            RadGrid1.MasterTableView.CurrentPageIndex = 0
        End If

        RadGrid1.Rebind()

    End Sub

#End Region

#Region " Ajax Callout "

    ''' <summary>
    ''' The Ajax argument is either "Screen Options Saved" or a command and value joined by a comma,
    ''' such as "FilterPasswordStrength,3", which calls FilterByPasswordStrength with "3".
    ''' </summary>
    Protected Sub RadAjaxManager1_AjaxRequest(sender As Object, e As AjaxRequestEventArgs) Handles RadAjaxManager1.AjaxRequest

        ' The list of bad passwords is refreshed on every Ajax request unless the strength
        ' indicator setting is "5".
        If Session("BadPasswordStrengthIndicator") <> "5" Then ReturnBadPasswordsArray() ' this call to the function will update the session variable containing a list of bad passwords the current user has access to

        ' save screen options
        If e.Argument.ToString = "Screen Options Saved" Then

            UpdateScreenOptions()

        Else

            Dim arguments As String = e.Argument
            ' A command other than the two below still falls through to the rebinds; a recognised
            ' command must carry a value after the comma.
            Dim splitArguments As String() = arguments.Split(",".ToCharArray())

            If splitArguments(0) = "FilterPasswordStrength" Then

                FilterByPasswordStrength(splitArguments(1))

            End If

            If splitArguments(0) = "FilterUserID" Then

                FilterAuditingByUser(splitArguments(1))

                ' The clear filter button is shown only after a user filter is applied, through a
                ' script that runs on the client.
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "MyJavascript", "$('#ClearFilterButton').show();", True)

            End If

            RadGrid1.Rebind()

            ' The recent activity grid is rebound only when its panel is visible.
            If Session("RecentActivity_Visible") = True Then

                RadGrid2.Rebind()

            End If

        End If

    End Sub

#End Region

#Region " Update Screen Options "

    ''' <summary>
    ''' Applies the screen option values held in the session to both grids and the panels, rebinds,
    ''' and then saves the password grid's settings.
    ''' </summary>
    Sub UpdateScreenOptions()

        graphStyle.Text = Session("PieChartTheme")

        ' A record count of "0" turns paging off instead of setting a page size of zero; any other
        ' value becomes the page size.
        If Session("Passwords_Records") <> "0" Then
            RadGrid1.PageSize = Session("Passwords_Records")
            RadGrid1.AllowPaging = True
        Else
            RadGrid1.AllowPaging = False
        End If

        RadGrid1.ShowHeader = Session("Passwords_ShowHeader")
        RadGrid1.AllowFilteringByColumn = Session("Passwords_ShowFilters")

        If Session("RecentActivity_Records") <> "0" Then
            RadGrid2.PageSize = Session("RecentActivity_Records")
            RadGrid2.AllowPaging = True
        Else
            RadGrid2.AllowPaging = False
        End If

        RadGrid2.ShowHeader = Session("RecentActivity_ShowHeader")

        RecentActivityPanel.Visible = Session("RecentActivity_Visible")
        ChartPanel.Visible = Session("Charts_Visible")

        RadGrid1.Rebind()

        If Session("RecentActivity_Visible") = True Then
            RadGrid2.Rebind()
        End If

        Dim javaScript As String

        ' The charts script is registered only when charts are visible, so hidden charts are never
        ' drawn on the client.
        If Session("Charts_Visible") = True Then

            javaScript = "displayCharts();"

            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "JavaScript", javaScript, True)

        End If

        ' PagerStyle 0, 1 and 2 choose next/previous, slider and numeric pagers for both grids;
        ' any other value leaves the pager mode as it was.
        Select Case Session("PagerStyle")
            Case Is = 0
                RadGrid1.MasterTableView.PagerStyle.Mode = GridPagerMode.NextPrev
                RadGrid2.MasterTableView.PagerStyle.Mode = GridPagerMode.NextPrev
            Case Is = 1
                RadGrid1.MasterTableView.PagerStyle.Mode = GridPagerMode.Slider
                RadGrid2.MasterTableView.PagerStyle.Mode = GridPagerMode.Slider
            Case Is = 2
                RadGrid1.MasterTableView.PagerStyle.Mode = GridPagerMode.NumericPages
                RadGrid2.MasterTableView.PagerStyle.Mode = GridPagerMode.NumericPages
        End Select

        LoadUsersPasswordListColumns()

        ' Settings are saved under a key made from the list ID, so list 12 uses "Passwords_12"
        ' together with the screen resolution and record count from the session.
        GridSetting.SaveGridSettings("Passwords_" & Session("PasswordListID"), Session("ScreenResolution"), RadGrid1, Session("Passwords_Records"))

    End Sub

#End Region

End Class
