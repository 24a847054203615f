' Loads and formats the data for the password list page's two Telerik grids and handles its two
' list action menus. Get_RadGrid1_Data fills RadGrid1 with the current list's password rows,
' filtered by RadComboBox1's text. Get_RadGrid2_Data and FilterAuditingByUser fill the recent
' activity audit grid, and all three apply culture-based date formats. Both action combo boxes run
' the same Select Case: they save grid filter state and redirect, toggle a session flag and
' rebind, or move selected records to the recycle bin and refresh its count through
' QueryDeletedPasswordsCount. Session values are the shared state: the list ID, culture names and
' display toggles.
Imports System.Data.OleDb
Imports System.Web.UI
Imports Telerik.Web.UI

Partial Public Class passwords_Shared_viewpasswords
    ''' <summary>
    ''' Sets RadGrid1's data source to the password rows of the list in Session("PasswordListID"),
    ''' then sets date column formats and the erase button's visibility.
    ''' </summary>
    Protected Sub Get_RadGrid1_Data()
        Dim dt As DataTable
        dt = New DataTable

        ' The Delete action below sets this session value to False before redirecting, so the
        ' non-admin query is used afterwards unless it is set again.
        If Session("NavigatedFromAdministration") = "True" Then
            dt = Passwordstate.Password.QueryPasswords_Admin(Session("PasswordListID"), RadComboBox1.Text.ToString)
        Else
            dt = Passwordstate.Password.QueryPasswords(Session("PasswordListID"), RadComboBox1.Text.ToString)
        End If

        RadGrid1.DataSource = dt

        Dim ExpiryDateColumn As GridBoundColumn
        ' All eleven date columns must exist in the grid under these unique names, because each
        ' result is used below without a null check.
        ExpiryDateColumn = RadGrid1.Columns.FindByUniqueName("ExpiryDate")

        Dim GenericField1Date As GridBoundColumn = RadGrid1.Columns.FindByUniqueName("GenericField1Date")
        Dim GenericField2Date As GridBoundColumn = RadGrid1.Columns.FindByUniqueName("GenericField2Date")
        Dim GenericField3Date As GridBoundColumn = RadGrid1.Columns.FindByUniqueName("GenericField3Date")
        Dim GenericField4Date As GridBoundColumn = RadGrid1.Columns.FindByUniqueName("GenericField4Date")
        Dim GenericField5Date As GridBoundColumn = RadGrid1.Columns.FindByUniqueName("GenericField5Date")
        Dim GenericField6Date As GridBoundColumn = RadGrid1.Columns.FindByUniqueName("GenericField6Date")
        Dim GenericField7Date As GridBoundColumn = RadGrid1.Columns.FindByUniqueName("GenericField7Date")
        Dim GenericField8Date As GridBoundColumn = RadGrid1.Columns.FindByUniqueName("GenericField8Date")
        Dim GenericField9Date As GridBoundColumn = RadGrid1.Columns.FindByUniqueName("GenericField9Date")
        Dim GenericField10Date As GridBoundColumn = RadGrid1.Columns.FindByUniqueName("GenericField10Date")

        ' The site culture in Session("CultureInfo") is the default, and a non-empty
        ' Session("UserCultureInfo") replaces it. The False argument ignores the machine's
        ' regional overrides. For example, "en-US" gives ShortDatePattern "M/d/yyyy" and "en-GB"
        ' gives "dd/MM/yyyy".
        Dim ci As Globalization.CultureInfo = New System.Globalization.CultureInfo(Session("CultureInfo").ToString, False)
        Dim dateTimeFormatInfo As Globalization.DateTimeFormatInfo = ci.DateTimeFormat
        If Session("UserCultureInfo").ToString <> "" Then
            ci = New System.Globalization.CultureInfo(Session("UserCultureInfo").ToString, False)
            dateTimeFormatInfo = ci.DateTimeFormat
        End If

        ' Wrapping the pattern as "{0:...}" makes a composite format string that shows only the
        ' date part. With "en-US" it becomes "{0:M/d/yyyy}", so a value of 5 March 2024 14:30
        ' shows as "3/5/2024".
        ExpiryDateColumn.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"
        GenericField1Date.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"
        GenericField2Date.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"
        GenericField3Date.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"
        GenericField4Date.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"
        GenericField5Date.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"
        GenericField6Date.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"
        GenericField7Date.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"
        GenericField8Date.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"
        GenericField9Date.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"
        GenericField10Date.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & "}"

        ' The erase button appears only while the combo box holds text, that is, while a filter
        ' term is in use.
        If RadComboBox1.Text.ToString <> "" Then
            EraseButton.Visible = True
        Else
            EraseButton.Visible = False
        End If

        dt.Dispose()
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Counts the recycle bin rows for the current list and shows the count on the "RecycleBin"
    ''' item of both action menus. The query array holds the list ID at index 0 and an empty string
    ''' at index 1.
    ''' </summary>
    Protected Sub QueryDeletedPasswordsCount()
        Dim dtRecycleBin As DataTable
        dtRecycleBin = New DataTable
        Dim RecycleBinCount As Integer
        Dim strArray(1) As String

        strArray(0) = Session("PasswordListID")
        strArray(1) = ""
        dtRecycleBin = Passwordstate.Password.QueryPasswordsInRecycleBin(strArray)
        RecycleBinCount = dtRecycleBin.Rows.Count

        ' When the count is zero, the item text is not changed.
        If RecycleBinCount <> 0 Then
            ' With three deleted records, both menus read "View Recycle Bin (3)". Both are updated
            ' so they keep showing the same text.
            ListAdminActionsComboBox.FindItemByValue("RecycleBin").Text = "View Recycle Bin (" & RecycleBinCount & ")"
            ListAdminActionsComboBox2.FindItemByValue("RecycleBin").Text = "View Recycle Bin (" & RecycleBinCount & ")"
        End If

        dtRecycleBin.Clear()
        dtRecycleBin.Dispose()
        dtRecycleBin = Nothing
    End Sub

    ''' <summary>
    ''' Builds a run of asterisks that starts with one and adds length minus one more. With
    ''' Session("PasswordMaskingLength") at 0 the run matches the password's length; otherwise it
    ''' has the fixed masking length, whatever the password. For "abc" with masking 0 the loop adds
    ''' two and returns "***". With masking 8 it adds seven and returns eight stars. An empty
    ''' password with masking 0 runs no loop and still returns "*".
    ''' </summary>
    Protected Function MaskPassword(ByVal strPassword As String) As String
        Dim LengthOfPassword As Integer = strPassword.Length()
        Dim counter As Integer = 0
        Dim strMaskPassword As String = "*"
        If Session("PasswordMaskingLength") = 0 Then
            For counter = 0 To LengthOfPassword - 2
                strMaskPassword += "*"
            Next
        Else
            For counter = 0 To Session("PasswordMaskingLength") - 2
                strMaskPassword += "*"
            Next
        End If

        Return strMaskPassword
    End Function

    ''' <summary>
    ''' Trims RadGrid1's filter menu down to the eleven operators named below, so the grid offers
    ''' only those choices.
    ''' </summary>
    Private Sub RadGrid1_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadGrid1.Init
        Dim Menu As GridFilterMenu = RadGrid1.FilterMenu
        Dim i As Integer = 0

        ' The index advances only when an item is kept. RemoveAt shifts the next item into slot i,
        ' so a For loop over fixed indexes would skip items after each removal.
        While i < Menu.Items.Count
            If Menu.Items(i).Text = "NoFilter" Or Menu.Items(i).Text = "Contains" Or Menu.Items(i).Text = "DoesNotContain" _
            Or Menu.Items(i).Text = "StartsWith" Or Menu.Items(i).Text = "EndsWith" Or Menu.Items(i).Text = "EqualTo" _
            Or Menu.Items(i).Text = "NotEqualTo" Or Menu.Items(i).Text = "GreaterThan" Or Menu.Items(i).Text = "LessThan" _
            Or Menu.Items(i).Text = "GreaterThanOrEqualTo" Or Menu.Items(i).Text = "LessThanOrEqualTo" Then

                i += 1
            Else
                Menu.Items.RemoveAt(i)
            End If
        End While
    End Sub

    ''' <summary>
    ''' Telerik raises NeedDataSource whenever RadGrid2 needs data, and loading is handed to
    ''' Get_RadGrid2_Data.
    ''' </summary>
    Protected Sub RadGrid2_NeedDataSource(ByVal source As Object, ByVal e As Telerik.Web.UI.GridNeedDataSourceEventArgs) Handles RadGrid2.NeedDataSource
        Get_RadGrid2_Data()
    End Sub

    ''' <summary>
    ''' Sets RadGrid2's source to recent audit activity for the current list, filtered by the text
    ''' in PasswordAuditingFilter. The audit date format is set even when no source is assigned.
    ''' </summary>
    Protected Sub Get_RadGrid2_Data()
        Dim AuditText As String = ""

        If PasswordAuditingFilter.Text <> "" Then
            AuditText = PasswordAuditingFilter.Text
        End If

        ' Audit data is queried only while Session("RecentActivity_Visible") is True. Otherwise
        ' the grid receives no new source.
        If Session("RecentActivity_Visible") = True Then
            Dim dt As DataTable
            dt = New DataTable

            ' The arguments are the list ID, the filter text, the value 500 and an empty user ID.
            ' FilterAuditingByUser passes the same 500 but an empty text and a real user ID.
            dt = Passwordstate.Audit.QueryAuditingForRecentActivity(Session("PasswordListID"), AuditText, 500, "")
            RadGrid2.DataSource = dt

            dt.Dispose()
            dt = Nothing
        End If

        Dim AuditDateColumn As GridBoundColumn
        AuditDateColumn = RadGrid2.Columns.FindByUniqueName("AuditDate")
        ' Audit dates show the short date plus the long time, using the user culture when set and
        ' the site culture otherwise. "en-US" gives "{0:M/d/yyyy h:mm:ss tt}".
        If Session("UserCultureInfo").ToString <> "" Then
            Dim ci As Globalization.CultureInfo = New System.Globalization.CultureInfo(Session("UserCultureInfo").ToString, False)
            Dim dateTimeFormatInfo As Globalization.DateTimeFormatInfo = ci.DateTimeFormat
            AuditDateColumn.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & " " & dateTimeFormatInfo.LongTimePattern & "}"
        Else
            Dim ci As Globalization.CultureInfo = New System.Globalization.CultureInfo(Session("CultureInfo").ToString, False)
            Dim dateTimeFormatInfo As Globalization.DateTimeFormatInfo = ci.DateTimeFormat
            AuditDateColumn.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & " " & dateTimeFormatInfo.LongTimePattern & "}"
        End If

    End Sub

    ''' <summary>
    ''' Works like Get_RadGrid2_Data, but it limits the audit rows to one user ID and ignores
    ''' PasswordAuditingFilter's text.
    ''' </summary>
    Protected Sub FilterAuditingByUser(ByVal UserID As String)
        If Session("RecentActivity_Visible") = True Then
            RadGrid2.DataSource = Passwordstate.Audit.QueryAuditingForRecentActivity(Session("PasswordListID"), "", 500, UserID)
        End If

        Dim AuditDateColumn As GridBoundColumn
        AuditDateColumn = RadGrid2.Columns.FindByUniqueName("AuditDate")
        ' This date format block repeats the one in Get_RadGrid2_Data. Change both together so the
        ' audit column looks the same whichever method loaded it.
        If Session("UserCultureInfo").ToString <> "" Then
            Dim ci As Globalization.CultureInfo = New System.Globalization.CultureInfo(Session("UserCultureInfo").ToString, False)
            Dim dateTimeFormatInfo As Globalization.DateTimeFormatInfo = ci.DateTimeFormat
            AuditDateColumn.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & " " & dateTimeFormatInfo.LongTimePattern & "}"
        Else
            Dim ci As Globalization.CultureInfo = New System.Globalization.CultureInfo(Session("CultureInfo").ToString, False)
            Dim dateTimeFormatInfo As Globalization.DateTimeFormatInfo = ci.DateTimeFormat
            AuditDateColumn.DataFormatString = "{0:" & dateTimeFormatInfo.ShortDatePattern & " " & dateTimeFormatInfo.LongTimePattern & "}"
        End If
    End Sub

    ''' <summary>
    ''' Both action menus offer the same values and must be kept in step.
    ''' </summary>
    Protected Sub ListAdminActionsComboBox_SelectedIndexChanged(ByVal o As Object, ByVal e As RadComboBoxSelectedIndexChangedEventArgs) Handles ListAdminActionsComboBox.SelectedIndexChanged
        ' The selected item's Value picks the action. Each case that redirects calls
        ' SaveGridFilterState first, except Delete.
        Dim ProcessAction As String = ListAdminActionsComboBox.SelectedItem.Value

        Select Case ProcessAction
            Case "ConvertShared"
                ' This case has no redirect, so the page stays and the combo reset at the end of
                ' the handler runs.
                Passwordstate.PasswordList.ProcessChangingPasswordListToShared(Session("PasswordListID"))
            Case "Edit"
                SaveGridFilterState()
                ' Response.Redirect with only a URL ends the current response. The combo reset at
                ' the end of this handler is therefore reached only by the cases that do not
                ' redirect.
                Response.Redirect("editpasswordlist.aspx")
            Case "RecycleBin"
                SaveGridFilterState()
                Response.Redirect("recyclebin.aspx")
            Case "Permissions"
                SaveGridFilterState()
                Response.Redirect("viewpasswordlistpermissions.aspx")
            Case "BulkPermissions"
                SaveGridFilterState()
                Response.Redirect("bulkpermissionspasswords.aspx")
            Case "Import"
                SaveGridFilterState()
                Response.Redirect("importcsv.aspx")
            Case "DeleteCheckboxes"
                ' Flips Session("ShowBulkDeleteCheckboxes"). Rebind is called in both branches so
                ' the grid is redrawn with the new value.
                If Session("ShowBulkDeleteCheckboxes") = True Then
                    Session("ShowBulkDeleteCheckboxes") = False
                    RadGrid1.Rebind()
                Else
                    Session("ShowBulkDeleteCheckboxes") = True
                    RadGrid1.Rebind()
                End If
            Case "BulkDelete"
                ' With no rows selected, the user gets an alert and nothing is moved.
                If RadGrid1.SelectedItems.Count = 0 Then
                    RadAjaxManager1.Alert("You have not selected any Password records to process.")
                Else
                    For Each item As GridDataItem In RadGrid1.SelectedItems

                        ' When linked delete sync is on and the row has a LinkID, every password
                        ' sharing that LinkID is moved, whichever list it is in. Otherwise only
                        ' the selected record is moved, under the current list from Session.
                        ' Because And evaluates both sides, LinkID is read from every row, so
                        ' LinkID must be among the grid's data keys along with PasswordID, Title,
                        ' UserName and Description.
                        If Session("SyncLinkedPasswordDeleteStatus") = True And Not item.GetDataKeyValue("LinkID").ToString = "" Then
                            Dim sqlSelect As String = ""

                            ' The configured connection string gets the SQLNCLI11 provider prefix
                            ' that OleDb needs. OleDb binds "?" placeholders by position, so the
                            ' parameter name "LinkID" does not match them by name.
                            Dim myConnection As OleDbConnection = New OleDbConnection("Provider=SQLNCLI11;" & System.Configuration.ConfigurationManager.ConnectionStrings("PasswordstateConnectionString").ConnectionString)
                            Dim myCommand As OleDbCommand = New OleDbCommand(sqlSelect, myConnection)
                            myConnection.Open()

                            sqlSelect = "SELECT Passwords.PasswordID, Passwords.Title, PasswordLists.PasswordList, Passwords.PasswordListID, Passwords.UserName, Passwords.Description " & _
                                            "FROM [Passwords] " & _
                                            "INNER JOIN [PasswordLists] ON PasswordLists.PasswordListID = Passwords.PasswordListID " & _
                                            "WHERE (Passwords.LinkID = ?)"

                            myCommand = New OleDbCommand(sqlSelect, myConnection)
                            myCommand.Parameters.AddWithValue("LinkID", item.GetDataKeyValue("LinkID"))

                            ' If a LinkID is shared by records in three lists, the reader returns
                            ' three rows, the selected record included. Each is moved using its
                            ' own list name and ID from the join, not the session values.
                            Dim linkedReader As OleDbDataReader = myCommand.ExecuteReader
                            If linkedReader.HasRows() Then
                                Do While linkedReader.Read()
                                    Passwordstate.Password.MovePasswordRecycleBin(linkedReader("PasswordID"), linkedReader("Title").ToString, linkedReader("PasswordList").ToString, linkedReader("PasswordListID").ToString, linkedReader("UserName").ToString, linkedReader("Description").ToString)
                                Loop
                            End If

                            ' The reader is disposed before its command and connection, the
                            ' reverse of creation order.
                            linkedReader.Dispose()
                            myCommand.Dispose()
                            myConnection.Dispose()
                        Else
                            ' This path takes the list name and ID from Session, because the
                            ' selected row belongs to the list on display.
                            Passwordstate.Password.MovePasswordRecycleBin(item.GetDataKeyValue("PasswordID"), item.GetDataKeyValue("Title").ToString, Session("PasswordList"), Session("PasswordListID"), item.GetDataKeyValue("UserName").ToString, item.GetDataKeyValue("Description").ToString)
                        End If
                    Next

                    ' After all moves, the menu counts are refreshed and the grid is rebound so
                    ' deleted rows disappear. The startup script then calls displayPopupMessage,
                    ' which must exist on the page.
                    QueryDeletedPasswordsCount()
                    RadGrid1.Rebind()

                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "javascriptFunction", "displayPopupMessage(""Password Records Successfully Deleted."");", True)
                End If
            ' Toggles Web API mode. It shows APIInformation and hides the normal header and
            ' description, or the reverse, then rebinds so the grid matches
            ' Session("ShowWebAPIIDs").
            Case "WebAPI"
                If Session("ShowWebAPIIDs") = True Then
                    Session("ShowWebAPIIDs") = False
                    APIInformation.Visible = False
                    GridHeaderInformation.Visible = True
                    DescriptionSpan.Visible = True
                    RadGrid1.Rebind()
                Else
                    Session("ShowWebAPIIDs") = True
                    ' With list 42 the label reads "(PasswordListID = 42)".
                    PasswordListIDLabel.Text = "(PasswordListID = " & Session("PasswordListID") & ")"
                    APIInformation.Visible = True
                    GridHeaderInformation.Visible = False
                    DescriptionSpan.Visible = False
                    RadGrid1.Rebind()
                End If
            ' These values do nothing on the server here. Exit Select still falls through to the
            ' combo reset.
            Case "ExportPermissions", "EnumeratedPermissions", "ExportPasswordStrength", "Export", "ExportHistory"
                Exit Select
            Case "BulkUpdate"
                SaveGridFilterState()
                Response.Redirect("bulkupdate.aspx")
            Case "Delete"
                ' Stores the current list ID under DeletePL_PasswordListID for the confirmation
                ' page and clears the administration flag, which switches Get_RadGrid1_Data back
                ' to the non-admin query.
                Session("NavigatedFromAdministration") = False
                Session("DeletePL_PasswordListID") = Session("PasswordListID")
                Response.Redirect("confirmdeletepasswordlist.aspx")
        End Select

        ' Resetting to the first item means choosing the same action again still counts as a
        ' change and raises SelectedIndexChanged.
        ListAdminActionsComboBox.SelectedIndex = 0
    End Sub

    Protected Sub ListAdminActionsComboBox2_SelectedIndexChanged(ByVal o As Object, ByVal e As RadComboBoxSelectedIndexChangedEventArgs) Handles ListAdminActionsComboBox2.SelectedIndexChanged
        ' Reads ListAdminActionsComboBox2 and runs the same branches as the first menu's handler.
        ' Only the combo that is read and reset differs.
        Dim ProcessAction As String = ListAdminActionsComboBox2.SelectedItem.Value

        Select Case ProcessAction
            Case "ConvertShared"
                Passwordstate.PasswordList.ProcessChangingPasswordListToShared(Session("PasswordListID"))
            Case "Edit"
                SaveGridFilterState()
                Response.Redirect("editpasswordlist.aspx")
            Case "RecycleBin"
                SaveGridFilterState()
                Response.Redirect("recyclebin.aspx")
            Case "Permissions"
                SaveGridFilterState()
                Response.Redirect("viewpasswordlistpermissions.aspx")
            Case "BulkPermissions"
                SaveGridFilterState()
                Response.Redirect("bulkpermissionspasswords.aspx")
            Case "Import"
                SaveGridFilterState()
                Response.Redirect("importcsv.aspx")
            Case "DeleteCheckboxes"
                If Session("ShowBulkDeleteCheckboxes") = True Then
                    Session("ShowBulkDeleteCheckboxes") = False
                    RadGrid1.Rebind()
                Else
                    Session("ShowBulkDeleteCheckboxes") = True
                    RadGrid1.Rebind()
                End If
            Case "BulkDelete"
                If RadGrid1.SelectedItems.Count = 0 Then
                    RadAjaxManager1.Alert("You have not selected any Password records to process.")
                Else
                    For Each item As GridDataItem In RadGrid1.SelectedItems

                        ' Same linked-record rule as the first handler: the LinkID is read for
                        ' every selected row, and all passwords sharing it are moved when sync is
                        ' on.
                        If Session("SyncLinkedPasswordDeleteStatus") = True And Not item.GetDataKeyValue("LinkID").ToString = "" Then
                            Dim sqlSelect As String = ""

                            Dim myConnection As OleDbConnection = New OleDbConnection("Provider=SQLNCLI11;" & System.Configuration.ConfigurationManager.ConnectionStrings("PasswordstateConnectionString").ConnectionString)
                            Dim myCommand As OleDbCommand = New OleDbCommand(sqlSelect, myConnection)
                            myConnection.Open()

                            sqlSelect = "SELECT Passwords.PasswordID, Passwords.Title, PasswordLists.PasswordList, Passwords.PasswordListID, Passwords.UserName, Passwords.Description " & _
                                            "FROM [Passwords] " & _
                                            "INNER JOIN [PasswordLists] ON PasswordLists.PasswordListID = Passwords.PasswordListID " & _
                                            "WHERE (Passwords.LinkID = ?)"

                            myCommand = New OleDbCommand(sqlSelect, myConnection)
                            myCommand.Parameters.AddWithValue("LinkID", item.GetDataKeyValue("LinkID"))

                            ' Each joined row is moved with its own list name and ID, so linked
                            ' copies in other lists go to the recycle bin too.
                            Dim linkedReader As OleDbDataReader = myCommand.ExecuteReader
                            If linkedReader.HasRows() Then
                                Do While linkedReader.Read()
                                    Passwordstate.Password.MovePasswordRecycleBin(linkedReader("PasswordID"), linkedReader("Title").ToString, linkedReader("PasswordList").ToString, linkedReader("PasswordListID").ToString, linkedReader("UserName").ToString, linkedReader("Description").ToString)
                                Loop
                            End If

                            linkedReader.Dispose()
                            myCommand.Dispose()
                            myConnection.Dispose()
                        Else
                            Passwordstate.Password.MovePasswordRecycleBin(item.GetDataKeyValue("PasswordID"), item.GetDataKeyValue("Title").ToString, Session("PasswordList"), Session("PasswordListID"), item.GetDataKeyValue("UserName").ToString, item.GetDataKeyValue("Description").ToString)
                        End If
                    Next

                    ' As in the first handler, both menu counts are refreshed, the grid is rebound
                    ' and a success popup is queued for the browser.
                    QueryDeletedPasswordsCount()
                    RadGrid1.Rebind()

                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "javascriptFunction", "displayPopupMessage(""Password Records Successfully Deleted."");", True)
                End If
            Case "WebAPI"
                If Session("ShowWebAPIIDs") = True Then
                    Session("ShowWebAPIIDs") = False
                    APIInformation.Visible = False
                    GridHeaderInformation.Visible = True
                    DescriptionSpan.Visible = True
                    RadGrid1.Rebind()
                Else
                    Session("ShowWebAPIIDs") = True
                    ' Shows the current list ID next to the API information, for example
                    ' "(PasswordListID = 42)".
                    PasswordListIDLabel.Text = "(PasswordListID = " & Session("PasswordListID") & ")"
                    APIInformation.Visible = True
                    GridHeaderInformation.Visible = False
                    DescriptionSpan.Visible = False
                    RadGrid1.Rebind()
                End If
            Case "ExportPermissions", "EnumeratedPermissions", "ExportPasswordStrength", "Export", "ExportHistory"
                Exit Select
            Case "BulkUpdate"
                SaveGridFilterState()
                Response.Redirect("bulkupdate.aspx")
            Case "Delete"
                Session("NavigatedFromAdministration") = False
                ' The confirmation page gets the list ID through
                ' Session("DeletePL_PasswordListID"). No filter state is saved before this
                ' redirect.
                Session("DeletePL_PasswordListID") = Session("PasswordListID")
                Response.Redirect("confirmdeletepasswordlist.aspx")

        End Select

        ' Resets the second menu to its first item. Redirecting cases never reach this line.
        ListAdminActionsComboBox2.SelectedIndex = 0

    End Sub

End Class
