' Sets which add buttons, admin-action combo box items and the permalink button a user can use on
' the password list page, based on a one-letter permission code and several session flags. The
' blocks run top to bottom, and later blocks override earlier ones. For example, code "M" loses
' the Web API ID toggle in the shared G/V/M block and gets it back in the block that follows. Each
' change is applied to both ListAdminActionsComboBox and ListAdminActionsComboBox2, and disabled
' items get an explanatory tooltip. The early Exit Sub near the end can only skip the final
' re-enabling of "Delete Password List".
Imports System.Data.SqlClient
Imports Telerik.Web.UI
Imports System.Web.UI.WebControls

Partial Public Class passwords_Shared_viewpasswords
    ''' <summary>
    ''' Items are found by their display text or value. Every lookup except "View Password Reset
    ''' Dependencies" assumes the item exists, because the result is dereferenced directly.
    ''' </summary>
    Public Sub DisableControls(ByVal Permissions As String)

        ' Codes "A" and "M" may import passwords. Every other code, including "G", "V" and any
        ' unexpected value, goes to the Else branch and has the item disabled with a tooltip.
        If Permissions = "A" Or Permissions = "M" Then

            ' Enabling leaves the item's tooltip as it was; only the Else branch sets one.
            ListAdminActionsComboBox.FindItemByText("Import Passwords").Enabled = True
            ListAdminActionsComboBox2.FindItemByText("Import Passwords").Enabled = True

        Else

            ListAdminActionsComboBox.FindItemByText("Import Passwords").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Import Passwords").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Import Passwords").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Import Passwords").ToolTip = "You do not have the required permissions to access this feature"

        End If

        ' Guest code: the add buttons are disabled only when the session flag compares equal to
        ' False. Otherwise they keep whatever state they already had. The recycle bin and
        ' delete-related items are disabled unconditionally for this code.
        If Permissions = "G" Then

            ' The session value is an Object, so this is a late-bound comparison against the
            ' Boolean False.
            If Session("GuestCanCreatePasswords") = False Then
                AddButton.Enabled = False
                ' Clearing OnClientClick removes the client-side click script, so the disabled
                ' link no longer runs it. The CssClass change gives it the disabled look.
                AddButton.OnClientClick = Nothing
                AddButton.CssClass = "stLink_Disabled"
                AddButton.ToolTip = "You do not have the required permissions to access this feature"

                AddButton2.Enabled = False
                AddButton2.OnClientClick = Nothing
                AddButton2.CssClass = "stLink_Disabled"
                AddButton2.ToolTip = "You do not have the required permissions to access this feature"
            End If

            ' The recycle bin item is located by its value "RecycleBin" rather than its text, so
            ' renaming its display text does not affect this lookup.
            ListAdminActionsComboBox.FindItemByValue("RecycleBin").Enabled = False
            ListAdminActionsComboBox.FindItemByValue("RecycleBin").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByValue("RecycleBin").Enabled = False
            ListAdminActionsComboBox2.FindItemByValue("RecycleBin").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").ToolTip = "You do not have the required permissions to access this feature"

        End If

        ' View code: same effect as the guest block, except the add buttons depend on the
        ' ViewCanCreatePasswords session flag.
        If Permissions = "V" Then

            If Session("ViewCanCreatePasswords") = False Then
                AddButton.Enabled = False
                AddButton.OnClientClick = Nothing
                AddButton.CssClass = "stLink_Disabled"
                AddButton.ToolTip = "You do not have the required permissions to access this feature"

                AddButton2.Enabled = False
                AddButton2.OnClientClick = Nothing
                AddButton2.CssClass = "stLink_Disabled"
                AddButton2.ToolTip = "You do not have the required permissions to access this feature"
            End If

            ListAdminActionsComboBox.FindItemByValue("RecycleBin").Enabled = False
            ListAdminActionsComboBox.FindItemByValue("RecycleBin").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByValue("RecycleBin").Enabled = False
            ListAdminActionsComboBox2.FindItemByValue("RecycleBin").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").ToolTip = "You do not have the required permissions to access this feature"

        End If

        ' Modify code: each fine-grained right comes from a colon-separated session string. Each
        ' right only ever disables items here. Nothing is re-enabled in this block.
        If Permissions = "M" Then

            ' Converting ":" to a Char array gives a single colon separator. The string must have
            ' at least three fields, because indexes 0 and 2 are read below; index 1 is not used
            ' here. For example, "True:True:False" splits into "True", "True" and "False".
            Dim SplitPermissions As String() = Session("ModifyPermissions").Split(CType(":", Char()))

            ' Field 0 controls adding. With "False:True:True" both add buttons are disabled; any
            ' other value, such as "True", leaves them alone.
            If SplitPermissions(0) = "False" Then

                AddButton.Enabled = False
                AddButton.OnClientClick = Nothing
                AddButton.CssClass = "stLink_Disabled"
                AddButton.ToolTip = "You do not have the required permissions to access this feature"

                AddButton2.Enabled = False
                AddButton2.OnClientClick = Nothing
                AddButton2.CssClass = "stLink_Disabled"
                AddButton2.ToolTip = "You do not have the required permissions to access this feature"

            End If

            ' Field 2 controls deletion. With "True:True:False", bulk delete and the
            ' delete-checkbox toggle are disabled on both combos, while the add buttons stay
            ' enabled.
            If SplitPermissions(2) = "False" Then
                ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You do not have the required permissions to access this feature"

                ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Bulk Delete Selected Passwords").ToolTip = "You do not have the required permissions to access this feature"

                ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
                ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Delete Checkboxes").ToolTip = "You do not have the required permissions to access this feature"

                ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Delete Checkboxes").ToolTip = "You do not have the required permissions to access this feature"
            End If

            ' Unlike the permission fields above, this flag is compared to the string "True". When
            ' it matches, the recycle bin item is disabled for "M" users; any other value leaves
            ' it untouched.
            If Session("EmptyRecycleAdmin") = "True" Then
                ListAdminActionsComboBox.FindItemByValue("RecycleBin").Enabled = False
                ListAdminActionsComboBox.FindItemByValue("RecycleBin").ToolTip = "You do not have the required permissions to access this feature"

                ListAdminActionsComboBox2.FindItemByValue("RecycleBin").Enabled = False
                ListAdminActionsComboBox2.FindItemByValue("RecycleBin").ToolTip = "You do not have the required permissions to access this feature"
            End If

        End If

        ' Every non-"A" code recognised here (G, V, M) loses the list-administration items on both
        ' combos. Code "A" skips this block and keeps them. Any other unexpected code also skips
        ' it.
        If Permissions = "G" Or Permissions = "V" Or Permissions = "M" Then

            ' Viewing list permissions is the only item in this block that a session flag can turn
            ' back on. When the flag is not True, the item is disabled with a tooltip.
            If Session("AllowViewPasswordListPermissions") = True Then
                ListAdminActionsComboBox.FindItemByText("View Password List Permissions").Enabled = True

            Else
                ListAdminActionsComboBox.FindItemByText("View Password List Permissions").Enabled = False
                ListAdminActionsComboBox.FindItemByText("View Password List Permissions").ToolTip = "You do not have the required permissions to access this feature"
            End If

            ' The items from here down are disabled unconditionally for G, V and M on the first
            ' combo. The same list is repeated for the second combo further down.
            ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Bulk Update Passwords").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Bulk Update Password Reset Options").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Bulk Update Password Reset Options").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Edit Password List Properties").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Edit Password List Properties").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Save Password List as Template").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Save Password List as Template").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Web API IDs").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Web API IDs").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Delete Password List").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Delete Password List").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Standard Permissions Report").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Standard Permissions Report").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Enumerated Permissions Report").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Enumerated Permissions Report").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("Password Strength Report").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Password Strength Report").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox.FindItemByText("All Passwords Report").Enabled = False
            ListAdminActionsComboBox.FindItemByText("All Passwords Report").ToolTip = "You do not have the required permissions to access this feature"

            ' This item is the only one checked for Nothing before use, so the code still works
            ' when the combo does not contain it.
            If ListAdminActionsComboBox.FindItemByText("View Password Reset Dependencies") IsNot Nothing Then
                ListAdminActionsComboBox.FindItemByText("View Password Reset Dependencies").Enabled = False
                ListAdminActionsComboBox.FindItemByText("View Password Reset Dependencies").ToolTip = "You do not have the required permissions to access this feature"
            End If

            ListAdminActionsComboBox.FindItemByText("All Password History Report").Enabled = False
            ListAdminActionsComboBox.FindItemByText("All Password History Report").ToolTip = "You do not have the required permissions to access this feature"

            ' "Have I Been Pwned Compromises" is disabled on both combos here. It is the only item
            ' handled for the second combo before that combo's own sequence starts.
            ListAdminActionsComboBox.FindItemByText("Have I Been Pwned Compromises").Enabled = False
            ListAdminActionsComboBox.FindItemByText("Have I Been Pwned Compromises").ToolTip = "You do not have the required permissions to access this feature"
            ListAdminActionsComboBox2.FindItemByText("Have I Been Pwned Compromises").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Have I Been Pwned Compromises").ToolTip = "You do not have the required permissions to access this feature"

            ' This is the same session check as for the first combo, applied separately to the
            ' second combo.
            If Session("AllowViewPasswordListPermissions") = True Then
                ListAdminActionsComboBox2.FindItemByText("View Password List Permissions").Enabled = True
            Else
                ListAdminActionsComboBox2.FindItemByText("View Password List Permissions").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("View Password List Permissions").ToolTip = "You do not have the required permissions to access this feature"
            End If

            ' This repeats the first combo's disable list for the second combo, in the same order.
            ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Bulk Update Passwords").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Bulk Update Password Reset Options").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Bulk Update Password Reset Options").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Edit Password List Properties").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Edit Password List Properties").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Save Password List as Template").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Save Password List as Template").ToolTip = "You do not have the required permissions to access this feature"

            ' For "M" it is re-enabled on both combos further down.
            ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Web API IDs").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Web API IDs").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Delete Password List").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Delete Password List").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Standard Permissions Report").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Standard Permissions Report").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Enumerated Permissions Report").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Enumerated Permissions Report").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("Password Strength Report").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Password Strength Report").ToolTip = "You do not have the required permissions to access this feature"

            ListAdminActionsComboBox2.FindItemByText("All Passwords Report").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("All Passwords Report").ToolTip = "You do not have the required permissions to access this feature"

            ' This uses the same Nothing guard as for the first combo, since the item may be
            ' absent from the second combo too.
            If ListAdminActionsComboBox2.FindItemByText("View Password Reset Dependencies") IsNot Nothing Then
                ListAdminActionsComboBox2.FindItemByText("View Password Reset Dependencies").Enabled = False
                ListAdminActionsComboBox2.FindItemByText("View Password Reset Dependencies").ToolTip = "You do not have the required permissions to access this feature"
            End If

            ListAdminActionsComboBox2.FindItemByText("All Password History Report").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("All Password History Report").ToolTip = "You do not have the required permissions to access this feature"

        End If

        ' This must stay after the G/V/M block. Moving it earlier would let that block disable the
        ' Web API ID toggle again for "M" users. Resetting the tooltip to "" removes the message
        ' set earlier.
        If Permissions = "M" Then

            ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Web API IDs").Enabled = True
            ListAdminActionsComboBox.FindItemByText("Toggle Visibility of Web API IDs").ToolTip = ""
            ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Web API IDs").Enabled = True
            ListAdminActionsComboBox2.FindItemByText("Toggle Visibility of Web API IDs").ToolTip = ""

        End If

        ' VB's And evaluates both operands, so QueryFeaturesAccess is called for every permission
        ' code, not only "A". Its result only matters when the code is "A". Other codes already
        ' had "Save Password List as Template" disabled above.
        If Permissions = "A" And Not Passwordstate.FeaturePermission.QueryFeaturesAccess("Password List Templates", Session("UserID")) Then

            ListAdminActionsComboBox.FindItemByText("Save Password List as Template").Enabled = False
            ' This tooltip text differs from the generic permissions message, telling the user the
            ' feature was switched off at the feature level rather than by list permissions.
            ListAdminActionsComboBox.FindItemByText("Save Password List as Template").ToolTip = "This feature has been disabled by the Security Administrators of Passwordstate"

            ListAdminActionsComboBox2.FindItemByText("Save Password List as Template").Enabled = False
            ListAdminActionsComboBox2.FindItemByText("Save Password List as Template").ToolTip = "This feature has been disabled by the Security Administrators of Passwordstate"

        End If

        ' This check applies to every permission code. Any site ID other than the string "0"
        ' disables the permalink button.
        If Session("UserAccountSiteID") <> "0" Then
            ' disable this option on a Remote Site Instance
            PermalinkButton.Enabled = False
            PermalinkButton.OnClientClick = Nothing
            PermalinkButton.CssClass = "stLink_Disabled"
            PermalinkButton.ToolTip = "This feature is not available for Remote Site login accounts."
        End If

        ' This reads the "M" code from the session rather than from the Permissions parameter, so
        ' it can re-enable deletion even if the two differ. Both conditions must be the string
        ' "True" and the string "M".
        If Session("PLModifyDelete") = "True" And Session("PasswordListPermissions") = "M" Then

            ' When the page was reached from administration, the method returns early. "Delete
            ' Password List" then stays in whatever state the earlier blocks left it, which for an
            ' "M" parameter is disabled. Because this is the last block, nothing else is skipped.
            If Session("NavigatedFromAdministration") = "True" Then
                Exit Sub
            End If

            ' This undoes the disable from the G/V/M block on both combos and clears the tooltip
            ' so the earlier permission message does not linger on an enabled item.
            ListAdminActionsComboBox.FindItemByText("Delete Password List").Enabled = True
            ListAdminActionsComboBox.FindItemByText("Delete Password List").ToolTip = ""
            ListAdminActionsComboBox2.FindItemByText("Delete Password List").Enabled = True
            ListAdminActionsComboBox2.FindItemByText("Delete Password List").ToolTip = ""
        End If

    End Sub

End Class
