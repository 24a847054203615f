Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Web.UI.WebControls
Imports System.Web.UI
Imports System.Web
Imports System.Security.Cryptography
Imports Telerik.Web.UI
Imports Telerik.Web.UI.GridExcelBuilder
Imports System.Web.Security.AntiXss


Partial Class passwords_Shared_viewpasswords

#Region "Protected Variables"

#End Region

#Region "Methods"

    'we need another function becuase it is used in more than one spot, and specially where we also load the definitions for an editing Usercontrol
    Sub LoadUsersPasswordListColumns()

        ' This sets each column's visibility through two gates. A page checkbox must be checked
        ' before a column is touched at all, and then the list's own flag in the row decides. With
        ' the checkbox unchecked, the column keeps whatever visibility it already had, from the
        ' grid markup or an earlier call, even when the list flag is True. For example, with
        ' UserName_Visible checked and UserName_Visible False in the row, UserName is hidden. With
        ' UserName_Visible unchecked, it stays as it was.
        Dim DR As DataRow
        ' DR is shared by the loop below. dt holds the only reference to the queried table and is
        ' released at the end of the method, whichever branch runs.
        Dim dt As New DataTable

        ' The query is keyed on Session("PasswordListID"), so that value must hold the current
        ' list before this runs. The returned table must carry every _Visible column read below.
        dt = Passwordstate.PasswordList.QueryPasswordListColumns(Session("PasswordListID"))

        ' With no rows, no column is changed, not even Title, and the grid keeps the visibility it
        ' already had.
        If dt.Rows.Count = 0 Then
            'Do nothing for the moment ............
        Else

            ' Each row sets the same columns again, so when more than one row comes back, the
            ' values of the last row are the ones that stand.
            For Each DR In dt.Rows

                ' *************************
                ' Non-Grid View Page Fields
                ' *************************
                RadGrid1.MasterTableView.GetColumn("Title").Visible = True

                ' *********************
                ' Common Display Fields
                ' *********************

                ' ********************
                ' UserName and Description Field
                ' ********************
                If UserName_Visible.Checked = True Then
                    ' The row value is converted implicitly to Boolean, so each _Visible column
                    ' read in this method must hold a non-null true or false value. A DBNull
                    ' cannot be converted this way and raises an error.
                    RadGrid1.MasterTableView.GetColumn("UserName").Visible = DR("UserName_Visible")
                End If

                ' Description has its own checkbox and row flag, even though it shares a banner
                ' with UserName, so each can be shown or hidden on its own. For example,
                ' Description_Visible checked with a False flag hides Description, while UserName
                ' follows its own pair.
                If Description_Visible.Checked = True Then
                    RadGrid1.MasterTableView.GetColumn("Description").Visible = DR("Description_Visible")
                End If

                ' ********************
                ' Account Type Field
                ' ********************
                If AccountType_Visible.Checked = True Then
                    ' ApplyPasswordListColumnSettings checks AccountType_Visible and the other
                    ' common checkboxes for every row it reads. Once it has run, this gate is open
                    ' and the list flag alone decides.
                    RadGrid1.MasterTableView.GetColumn("AccountType").Visible = DR("AccountType_Visible")
                End If

                ' **************
                ' URL Field
                ' **************
                If URL_Visible.Checked = True Then
                    ' Only one of the two URL columns can carry the list flag: URLColumn when
                    ' ShowIconForURLFields is True, URLColumn2 otherwise. The other is forced
                    ' hidden so the URL never appears twice. With the row flag False, both end up
                    ' hidden.
                    If Session("ShowIconForURLFields") = True Then
                        ' Example: with ShowIconForURLFields True and URL_Visible True in the row,
                        ' URLColumn shows and URLColumn2 is hidden.
                        RadGrid1.MasterTableView.GetColumn("URLColumn").Visible = DR("URL_Visible")
                        RadGrid1.MasterTableView.GetColumn("URLColumn2").Visible = False
                    Else
                        ' Both branches set both columns, so a change of ShowIconForURLFields
                        ' between calls moves the URL to the other column instead of leaving both
                        ' shown.
                        RadGrid1.MasterTableView.GetColumn("URLColumn").Visible = False
                        RadGrid1.MasterTableView.GetColumn("URLColumn2").Visible = DR("URL_Visible")
                    End If
                End If

                ' ******************
                ' Standard Password and Password Strength Fields
                ' ******************
                If Password_Visible.Checked = True Then
                    ' Example: with Password_Visible checked and a True flag, the Password column
                    ' shows whatever PasswordStrength's own pair says.
                    RadGrid1.MasterTableView.GetColumn("Password").Visible = DR("Password_Visible")
                End If
                ' PasswordStrength has its own gate and flag, separate from Password, so either
                ' column can show without the other.
                If PasswordStrength_Visible.Checked = True Then
                    RadGrid1.MasterTableView.GetColumn("PasswordStrength").Visible = DR("PasswordStrength_Visible")
                End If

                ' ******************
                ' Expiry Date Field
                ' ******************
                If ExpiryDate_Visible.Checked = True Then
                    ' ExpiryDate follows the same two gates. With the row flag False it is hidden,
                    ' even though ApplyPasswordListColumnSettings always checks its box.
                    RadGrid1.MasterTableView.GetColumn("ExpiryDate").Visible = DR("ExpiryDate_Visible")
                End If

                ' ****************************
                ' Generic Fields
                ' ****************************
                If GenericField1_Visible.Checked = True Then
                    ' The field type is compared as text, so only the exact strings "3", "6" and
                    ' "7" pick a special column. Anything else, including an empty box or padded
                    ' text, falls through to the plain GenericField1 column. The chosen column
                    ' takes the list flag and its siblings are forced hidden, so at most one of
                    ' them shows per field.
                    If GenericField1FieldType.Text = "3" Then
                        ' Example: with GenericField1FieldType "3" and GenericField1_Visible True,
                        ' only GenericField1Password shows of the three columns set here, and
                        ' GenericField1 and GenericField1Date are hidden.
                        RadGrid1.MasterTableView.GetColumn("GenericField1").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField1Password").Visible = DR("GenericField1_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField1Date").Visible = False
                    ElseIf GenericField1FieldType.Text = "6" Then
                        ' Type "6" hands the flag to the Date column. With a True flag,
                        ' GenericField1Date shows and the plain and Password columns are hidden.
                        RadGrid1.MasterTableView.GetColumn("GenericField1").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField1Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField1Date").Visible = DR("GenericField1_Visible")
                    ElseIf GenericField1FieldType.Text = "7" Then
                        ' For type "7" the plain, Password and Date columns are all hidden, and
                        ' the value shows through one of the two URL columns. The choice follows
                        ' the same ShowIconForURLFields setting as the main URL field. Example:
                        ' with the setting False and the row flag True, only GenericField1URL2
                        ' shows.
                        RadGrid1.MasterTableView.GetColumn("GenericField1").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField1Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField1Date").Visible = False
                        ' As in the main URL block, the URL column that is not chosen is forced
                        ' hidden in both branches. Switching ShowIconForURLFields between calls
                        ' moves the value rather than doubling it.
                        If Session("ShowIconForURLFields") = True Then
                            RadGrid1.MasterTableView.GetColumn("GenericField1URL1").Visible = DR("GenericField1_Visible")
                            RadGrid1.MasterTableView.GetColumn("GenericField1URL2").Visible = False
                        Else
                            RadGrid1.MasterTableView.GetColumn("GenericField1URL1").Visible = False
                            RadGrid1.MasterTableView.GetColumn("GenericField1URL2").Visible = DR("GenericField1_Visible")
                        End If
                    Else
                        ' Outside type "7", the GenericField1URL1 and GenericField1URL2 columns
                        ' are not set here and keep their previous visibility.
                        RadGrid1.MasterTableView.GetColumn("GenericField1").Visible = DR("GenericField1_Visible")
                        ' The type box is filled from element 7 of GenericField1_Settings by
                        ' ApplyPasswordListColumnSettings. Settings of just "Server Role" give an
                        ' element 7 of "", so this branch runs and the plain column takes the
                        ' flag.
                        RadGrid1.MasterTableView.GetColumn("GenericField1Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField1Date").Visible = False
                    End If
                End If
                ' Fields 2 to 10 repeat the field 1 rules, each with its own checkbox, type box
                ' and row flag. A change to the rules has to be made in all ten blocks, and each
                ' block must name only its own columns.
                If GenericField2_Visible.Checked = True Then
                    ' This choice is reached only when GenericField2_Visible is checked, and
                    ' ApplyPasswordListColumnSettings sets that box from the row's
                    ' GenericField2_Visible flag. For a list that does not use field 2, all five
                    ' GenericField2 columns stay hidden as that method left them.
                    If GenericField2FieldType.Text = "3" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField2").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField2Password").Visible = DR("GenericField2_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField2Date").Visible = False
                    ElseIf GenericField2FieldType.Text = "6" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField2").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField2Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField2Date").Visible = DR("GenericField2_Visible")
                    ElseIf GenericField2FieldType.Text = "7" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField2").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField2Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField2Date").Visible = False
                        ' Example for field 2 type "7": with ShowIconForURLFields True and a True
                        ' flag, GenericField2URL1 shows. GenericField2URL2 and the plain, Password
                        ' and Date columns are hidden.
                        If Session("ShowIconForURLFields") = True Then
                            RadGrid1.MasterTableView.GetColumn("GenericField2URL1").Visible = DR("GenericField2_Visible")
                            RadGrid1.MasterTableView.GetColumn("GenericField2URL2").Visible = False
                        Else
                            RadGrid1.MasterTableView.GetColumn("GenericField2URL1").Visible = False
                            RadGrid1.MasterTableView.GetColumn("GenericField2URL2").Visible = DR("GenericField2_Visible")
                        End If
                    Else
                        ' Here the URL1 and URL2 columns are left alone. After
                        ' ApplyPasswordListColumnSettings has run they are already hidden, so only
                        ' the plain column can show.
                        RadGrid1.MasterTableView.GetColumn("GenericField2").Visible = DR("GenericField2_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField2Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField2Date").Visible = False
                    End If
                End If
                If GenericField3_Visible.Checked = True Then
                    ' Field 3 example: type "6" with the row flag False hides GenericField3,
                    ' GenericField3Password and GenericField3Date. The Date column takes the False
                    ' flag and the other two are forced hidden.
                    If GenericField3FieldType.Text = "3" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField3").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField3Password").Visible = DR("GenericField3_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField3Date").Visible = False
                    ElseIf GenericField3FieldType.Text = "6" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField3").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField3Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField3Date").Visible = DR("GenericField3_Visible")
                    ElseIf GenericField3FieldType.Text = "7" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField3").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField3Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField3Date").Visible = False
                        If Session("ShowIconForURLFields") = True Then
                            RadGrid1.MasterTableView.GetColumn("GenericField3URL1").Visible = DR("GenericField3_Visible")
                            RadGrid1.MasterTableView.GetColumn("GenericField3URL2").Visible = False
                        Else
                            RadGrid1.MasterTableView.GetColumn("GenericField3URL1").Visible = False
                            RadGrid1.MasterTableView.GetColumn("GenericField3URL2").Visible = DR("GenericField3_Visible")
                        End If
                    Else
                        RadGrid1.MasterTableView.GetColumn("GenericField3").Visible = DR("GenericField3_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField3Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField3Date").Visible = False
                    End If
                End If
                If GenericField4_Visible.Checked = True Then
                    ' ApplyPasswordListColumnSettings may run just before on a single-row table
                    ' for the same list. Then the checkbox equals the row flag, so inside this
                    ' block the flag read for field 4 is True and the chosen column shows.
                    If GenericField4FieldType.Text = "3" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField4").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField4Password").Visible = DR("GenericField4_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField4Date").Visible = False
                    ElseIf GenericField4FieldType.Text = "6" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField4").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField4Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField4Date").Visible = DR("GenericField4_Visible")
                    ElseIf GenericField4FieldType.Text = "7" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField4").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField4Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField4Date").Visible = False
                        If Session("ShowIconForURLFields") = True Then
                            RadGrid1.MasterTableView.GetColumn("GenericField4URL1").Visible = DR("GenericField4_Visible")
                            RadGrid1.MasterTableView.GetColumn("GenericField4URL2").Visible = False
                        Else
                            RadGrid1.MasterTableView.GetColumn("GenericField4URL1").Visible = False
                            RadGrid1.MasterTableView.GetColumn("GenericField4URL2").Visible = DR("GenericField4_Visible")
                        End If
                    Else
                        RadGrid1.MasterTableView.GetColumn("GenericField4").Visible = DR("GenericField4_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField4Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField4Date").Visible = False
                    End If
                End If
                If GenericField5_Visible.Checked = True Then
                    ' Only the exact text "3" matches. A type box holding " 3" or "3 " for field 5
                    ' goes to the plain GenericField5 column, and the Password column stays
                    ' hidden.
                    If GenericField5FieldType.Text = "3" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField5").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField5Password").Visible = DR("GenericField5_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField5Date").Visible = False
                    ElseIf GenericField5FieldType.Text = "6" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField5").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField5Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField5Date").Visible = DR("GenericField5_Visible")
                    ElseIf GenericField5FieldType.Text = "7" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField5").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField5Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField5Date").Visible = False
                        If Session("ShowIconForURLFields") = True Then
                            RadGrid1.MasterTableView.GetColumn("GenericField5URL1").Visible = DR("GenericField5_Visible")
                            RadGrid1.MasterTableView.GetColumn("GenericField5URL2").Visible = False
                        Else
                            RadGrid1.MasterTableView.GetColumn("GenericField5URL1").Visible = False
                            RadGrid1.MasterTableView.GetColumn("GenericField5URL2").Visible = DR("GenericField5_Visible")
                        End If
                    Else
                        RadGrid1.MasterTableView.GetColumn("GenericField5").Visible = DR("GenericField5_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField5Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField5Date").Visible = False
                    End If
                End If
                If GenericField6_Visible.Checked = True Then
                    ' Field 6 with type "6" and a True flag shows GenericField6Date only.
                    ' GenericField6URL1 and GenericField6URL2 are not set in this branch.
                    If GenericField6FieldType.Text = "3" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField6").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField6Password").Visible = DR("GenericField6_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField6Date").Visible = False
                    ElseIf GenericField6FieldType.Text = "6" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField6").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField6Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField6Date").Visible = DR("GenericField6_Visible")
                    ElseIf GenericField6FieldType.Text = "7" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField6").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField6Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField6Date").Visible = False
                        If Session("ShowIconForURLFields") = True Then
                            RadGrid1.MasterTableView.GetColumn("GenericField6URL1").Visible = DR("GenericField6_Visible")
                            RadGrid1.MasterTableView.GetColumn("GenericField6URL2").Visible = False
                        Else
                            RadGrid1.MasterTableView.GetColumn("GenericField6URL1").Visible = False
                            RadGrid1.MasterTableView.GetColumn("GenericField6URL2").Visible = DR("GenericField6_Visible")
                        End If
                    Else
                        RadGrid1.MasterTableView.GetColumn("GenericField6").Visible = DR("GenericField6_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField6Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField6Date").Visible = False
                    End If
                End If
                If GenericField7_Visible.Checked = True Then
                    ' Field 7 example: with type "7", ShowIconForURLFields False and a True flag,
                    ' GenericField7URL2 shows. GenericField7URL1 is forced hidden alongside the
                    ' plain, Password and Date columns.
                    If GenericField7FieldType.Text = "3" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField7").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField7Password").Visible = DR("GenericField7_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField7Date").Visible = False
                    ElseIf GenericField7FieldType.Text = "6" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField7").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField7Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField7Date").Visible = DR("GenericField7_Visible")
                    ElseIf GenericField7FieldType.Text = "7" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField7").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField7Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField7Date").Visible = False
                        If Session("ShowIconForURLFields") = True Then
                            RadGrid1.MasterTableView.GetColumn("GenericField7URL1").Visible = DR("GenericField7_Visible")
                            RadGrid1.MasterTableView.GetColumn("GenericField7URL2").Visible = False
                        Else
                            RadGrid1.MasterTableView.GetColumn("GenericField7URL1").Visible = False
                            RadGrid1.MasterTableView.GetColumn("GenericField7URL2").Visible = DR("GenericField7_Visible")
                        End If
                    Else
                        RadGrid1.MasterTableView.GetColumn("GenericField7").Visible = DR("GenericField7_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField7Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField7Date").Visible = False
                    End If
                End If
                If GenericField8_Visible.Checked = True Then
                    ' For field 8 with type "3" and a False flag, all three columns set here end
                    ' up hidden: the Password column takes the False flag and the other two are
                    ' forced hidden.
                    If GenericField8FieldType.Text = "3" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField8").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField8Password").Visible = DR("GenericField8_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField8Date").Visible = False
                    ElseIf GenericField8FieldType.Text = "6" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField8").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField8Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField8Date").Visible = DR("GenericField8_Visible")
                    ElseIf GenericField8FieldType.Text = "7" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField8").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField8Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField8Date").Visible = False
                        If Session("ShowIconForURLFields") = True Then
                            RadGrid1.MasterTableView.GetColumn("GenericField8URL1").Visible = DR("GenericField8_Visible")
                            RadGrid1.MasterTableView.GetColumn("GenericField8URL2").Visible = False
                        Else
                            RadGrid1.MasterTableView.GetColumn("GenericField8URL1").Visible = False
                            RadGrid1.MasterTableView.GetColumn("GenericField8URL2").Visible = DR("GenericField8_Visible")
                        End If
                    Else
                        RadGrid1.MasterTableView.GetColumn("GenericField8").Visible = DR("GenericField8_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField8Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField8Date").Visible = False
                    End If
                End If
                If GenericField9_Visible.Checked = True Then
                    ' Field 9's plain branch is also taken for a type box left empty because its
                    ' settings held fewer than eight elements.
                    If GenericField9FieldType.Text = "3" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField9").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField9Password").Visible = DR("GenericField9_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField9Date").Visible = False
                    ElseIf GenericField9FieldType.Text = "6" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField9").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField9Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField9Date").Visible = DR("GenericField9_Visible")
                    ElseIf GenericField9FieldType.Text = "7" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField9").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField9Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField9Date").Visible = False
                        If Session("ShowIconForURLFields") = True Then
                            RadGrid1.MasterTableView.GetColumn("GenericField9URL1").Visible = DR("GenericField9_Visible")
                            RadGrid1.MasterTableView.GetColumn("GenericField9URL2").Visible = False
                        Else
                            RadGrid1.MasterTableView.GetColumn("GenericField9URL1").Visible = False
                            RadGrid1.MasterTableView.GetColumn("GenericField9URL2").Visible = DR("GenericField9_Visible")
                        End If
                    Else
                        RadGrid1.MasterTableView.GetColumn("GenericField9").Visible = DR("GenericField9_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField9Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField9Date").Visible = False
                    End If
                End If
                If GenericField10_Visible.Checked = True Then
                    ' These hard-coded names must match the ones ApplyPasswordListColumnSettings
                    ' builds as "GenericField" & 10 & suffix, such as "GenericField10URL2", so
                    ' both methods work on the same columns.
                    If GenericField10FieldType.Text = "3" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField10").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField10Password").Visible = DR("GenericField10_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField10Date").Visible = False
                    ElseIf GenericField10FieldType.Text = "6" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField10").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField10Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField10Date").Visible = DR("GenericField10_Visible")
                    ElseIf GenericField10FieldType.Text = "7" Then
                        RadGrid1.MasterTableView.GetColumn("GenericField10").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField10Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField10Date").Visible = False
                        If Session("ShowIconForURLFields") = True Then
                            RadGrid1.MasterTableView.GetColumn("GenericField10URL1").Visible = DR("GenericField10_Visible")
                            RadGrid1.MasterTableView.GetColumn("GenericField10URL2").Visible = False
                        Else
                            RadGrid1.MasterTableView.GetColumn("GenericField10URL1").Visible = False
                            RadGrid1.MasterTableView.GetColumn("GenericField10URL2").Visible = DR("GenericField10_Visible")
                        End If
                    Else
                        RadGrid1.MasterTableView.GetColumn("GenericField10").Visible = DR("GenericField10_Visible")
                        RadGrid1.MasterTableView.GetColumn("GenericField10Password").Visible = False
                        RadGrid1.MasterTableView.GetColumn("GenericField10Date").Visible = False
                    End If
                End If

            Next

        End If

        ' This runs whether or not rows were found, and the table is not used again after it.
        dt.Clear()
        dt.Dispose()
        dt = Nothing

    End Sub

    ' Sets, from the list's column settings, the column checkboxes that LoadUsersPasswordListColumns and the
    ' exports read, and each generic field's label, grid headers and field type. Each GenericFieldN_Settings
    ' value is a ';'-separated list of 8 elements: element 0 is the field's label and element 7 its field type;
    ' the list uses a field when its GenericFieldN_Visible flag is set. Every generic field's columns start hidden:
    ' LoadUsersPasswordListColumns then shows the one column that fits each field the list uses.
    Sub ApplyPasswordListColumnSettings()

        ' This is the same query on the same Session("PasswordListID") key as
        ' LoadUsersPasswordListColumns. When the table is empty, no checkbox, label, type box or
        ' column is changed here.
        Dim dt As DataTable = Passwordstate.PasswordList.QueryPasswordListColumns(Session("PasswordListID"))
        ' The three arrays are indexed 0 to 9 for fields 1 to 10. Index i reads and writes field
        ' i+1 in each array, so their order must stay matched.
        Dim labels As TextBox() = {GenericField1_Label, GenericField2_Label, GenericField3_Label, GenericField4_Label, GenericField5_Label, GenericField6_Label, GenericField7_Label, GenericField8_Label, GenericField9_Label, GenericField10_Label}
        Dim fieldTypes As TextBox() = {GenericField1FieldType, GenericField2FieldType, GenericField3FieldType, GenericField4FieldType, GenericField5FieldType, GenericField6FieldType, GenericField7FieldType, GenericField8FieldType, GenericField9FieldType, GenericField10FieldType}
        Dim inUse As CheckBox() = {GenericField1_Visible, GenericField2_Visible, GenericField3_Visible, GenericField4_Visible, GenericField5_Visible, GenericField6_Visible, GenericField7_Visible, GenericField8_Visible, GenericField9_Visible, GenericField10_Visible}

        ' Each row overwrites the same controls, so with several rows the last one decides, as in
        ' the loop of LoadUsersPasswordListColumns.
        For Each DR As DataRow In dt.Rows
            ' These eight checkboxes are checked for every row without reading any flag. After
            ' this, the first gate in LoadUsersPasswordListColumns is open for each common field,
            ' and the row's own _Visible value alone decides.
            For Each box As CheckBox In New CheckBox() {UserName_Visible, Description_Visible, AccountType_Visible, URL_Visible, Password_Visible, PasswordStrength_Visible, ExpiryDate_Visible, Notes_Visible}
                box.Checked = True
            Next
            ' Adding 1 to i gives the field number used in setting and column names. For example,
            ' i = 4 reads GenericField5_Settings and GenericField5_Visible.
            For i As Integer = 0 To 9
                Dim value As String = DR("GenericField" & (i + 1) & "_Settings").ToString()
                ' Seven ';' are appended so at least eight elements exist and settings(7) is
                ' always in range. For example, "Server Role;;;;;;;3" gives element 0 "Server
                ' Role" and element 7 "3". "Notes" alone gives element 7 "". A NULL column reads
                ' as "" and gives eight empty elements.
                Dim settings As String() = (value & ";;;;;;;").Split(";"c)
                ' The flag is converted implicitly to Boolean, so the column must hold a non-null
                ' bit. The checkbox then becomes the per-field gate read by
                ' LoadUsersPasswordListColumns.
                inUse(i).Checked = DR("GenericField" & (i + 1) & "_Visible")
                ' An empty element 0 leaves the label's current text in place rather than blanking
                ' it.
                If settings(0) <> "" Then labels(i).Text = settings(0)
                ' The type box is always overwritten. A missing element 7 sets it to "", and
                ' LoadUsersPasswordListColumns then uses the plain column for that field.
                fieldTypes(i).Text = settings(7)
                ' The five suffixes cover each column a generic field can show through: plain,
                ' Password for type "3", Date for type "6", and the two URL columns for type "7".
                ' Each built name, such as "GenericField3URL2", must be a column in the grid.
                For Each suffix As String In New String() {"", "Password", "Date", "URL1", "URL2"}
                    Dim column = RadGrid1.MasterTableView.GetColumn("GenericField" & (i + 1) & suffix)
                    ' Hiding all five first means no column keeps visibility from an earlier
                    ' list's field type. LoadUsersPasswordListColumns then shows at most one of
                    ' them.
                    column.Visible = False
                    ' As with the label, a header is replaced only when element 0 is not empty, so
                    ' all five columns of a field share the same header text.
                    If settings(0) <> "" Then column.HeaderText = settings(0)
                Next
            Next
        Next

    End Sub

#End Region

End Class
