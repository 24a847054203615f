' Configures each data row of a Telerik RadGrid of password records as it binds, shaping the row's
' context menu and its status indicators. The handler reads the record's fields from the grid's
' data keys and joins sixteen of them into one delimited string, which it stores as the Value of
' each action menu item. It then runs a long series of checks that enable, disable, hide or
' retitle menu items and swap row icons. These checks use the record's permission code, its own
' flags and many Session settings. They run in a fixed order and later ones overwrite earlier
' ones, so moving a block changes which enabled state or tooltip wins.
Imports Telerik.Web.UI
Imports System.IO
Imports System.Data.SqlClient
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web
Imports System.Web.UI.HtmlControls
Imports Passwordstate
Imports System.Drawing
Imports System.Security.Cryptography.X509Certificates

Partial Class passwords_Shared_viewpasswords
  ''' <summary>
  ''' The grid calls this once for each item it binds, including header, footer and pager items.
  ''' Only GridDataItem rows are handled, and every other item passes through untouched.
  ''' </summary>
  Protected Sub RadGrid1_ItemDataBound(sender As Object, e As GridItemEventArgs) Handles RadGrid1.ItemDataBound
    Try
      If TypeOf e.Item Is GridDataItem Then

        ' Each row has its own RadMenu instance, so every change below affects only this row's
        ' menu. Items are found by their exact display text. If an item's text changes,
        ' FindItemByText yields Nothing and the next property set throws into the Catch.
        Dim rowMenu As RadMenu = e.Item.FindControl("RadMenu1")
        ' Kept as the text "True" or "False" because it is joined straight into the menu payload
        ' below.
        Dim AllowEditPassword As String = "False"
        Dim AccountType As String
        Dim CheckInAt As String
        Dim ChangeOnCheckin As String
        Dim CheckOutUserID As String
        Dim CheckOutUserName As String
        Dim Description As String

        Dim DocumentID As String
        Dim FavoritePasswordID As String
        Dim HostID As String
        Dim LinkID As String
        Dim Permissions As String
        Dim PasswordACLID As String
        Dim PasswordID As String
        Dim TreePath As String

        Dim PasswordListID As String
        Dim PasswordList As String

        Dim UserName As String
        Dim Title As String
        Dim hash As Hashtable
        Dim MenuOptions As String
        Dim PasswordResetEnabled As String
        Dim RequiresCheckOut As String

        Dim PropagatePermissions As String
        Dim QueuedAt As String
        Dim Unmanaged As String
        Dim HeartbeatEnabled As String
        Dim Notes As String
        ' Filled only for the "M" permission code, where a Session setting is split into
        ' colon-separated flags.
        Dim UnpackedPermissions() As String
        Dim SiteID As String
        Dim ProvideAccessReason As String
        Dim SessionRecording As String
        Dim ValidationScriptID As String

        ' The data keys for this row's index hold every field read below. A key the grid does not
        ' carry makes hash(...) return Nothing, and its ToString throws, which abandons the rest
        ' of this row. Later tests treat an empty string as "no value": no link, no queue time,
        ' not checked out.
        hash = CType(e.Item, GridDataItem).OwnerTableView.DataKeyValues(e.Item.ItemIndex)
        PasswordID = hash("PasswordID").ToString()
        ' The list ID and name come from Session rather than the row, so every row on the page
        ' carries the list currently held in Session.
        PasswordListID = Session("PasswordListID")
        PasswordList = Session("PasswordList")
        Title = hash("Title").ToString()
        Permissions = hash("Permissions").ToString()
        PasswordACLID = hash("PasswordACLID").ToString()
        DocumentID = hash("DocumentID").ToString()
        FavoritePasswordID = hash("FavoritePasswordID").ToString()
        LinkID = hash("LinkID").ToString()
        UserName = hash("UserName").ToString()
        Description = hash("Description").ToString()
        PasswordResetEnabled = hash("PasswordResetEnabled").ToString()
        TreePath = hash("TreePath").ToString()
        ValidationScriptID = hash("ValidationScriptID").ToString()
        AccountType = hash("AccountType").ToString()
        CheckInAt = hash("CheckInAt").ToString()
        RequiresCheckOut = hash("RequiresCheckOut").ToString()
        CheckOutUserID = hash("CheckOutUserID").ToString()
        CheckOutUserName = hash("CheckOutUserName").ToString()
        ChangeOnCheckin = hash("ChangeOnCheckin").ToString()
        PropagatePermissions = hash("PropagatePermissions").ToString()
        HostID = hash("HostID").ToString()
        QueuedAt = hash("QueuedAt").ToString()
        Unmanaged = hash("Unmanaged").ToString()
        HeartbeatEnabled = hash("HeartbeatEnabled").ToString()
        Notes = hash("Notes").ToString()
        SiteID = hash("SiteID").ToString()
        ProvideAccessReason = hash("ProvideAccessReason").ToString()
        SessionRecording = hash("SessionRecording").ToString()


        ' The comparison ignores case, so "Active Directory" also sets the flag. Every other
        ' account type leaves it "False".
        If AccountType.ToLower() = "active directory" Then
          AllowEditPassword = "True"
        End If

        ' Joins sixteen fields with the "¿" character in a fixed order. After splitting, index 0
        ' is PasswordID, 6 is Permissions, 11 is AllowEditPassword and 15 is RequiresCheckOut.
        ' Inserting a field in the middle renumbers every later position. A Title or Description
        ' that itself contains "¿" splits into extra pieces and shifts each later index by one.
        MenuOptions = PasswordID & "¿" & Title & "¿" & PasswordList & "¿" & PasswordListID & "¿" & FavoritePasswordID & "¿" & LinkID & "¿" & Permissions & "¿" & UserName & "¿" & Description & "¿" & TreePath & "¿" & ValidationScriptID & "¿" & AllowEditPassword & "¿" & ChangeOnCheckin & "¿" & HostID & "¿" & AccountType & "¿" & RequiresCheckOut

        ' The list-level reset flag is tested here and twice more further down, where it hides the
        ' heartbeat and remote-session items. The Value below is still assigned even while this
        ' item is disabled.
        If Session("PasswordListEnabledForReset") = False Then
          rowMenu.FindItemByText("View Password Reset Dependencies").Enabled = False
          CType(rowMenu.FindItemByText("View Password Reset Dependencies"), WebControl).ToolTip = "This records' Password List has not been configured to allow Password Resets."
        End If

        ' Every action item carries the same payload, so whichever one is clicked receives the
        ' full record context.
        rowMenu.FindItemByText("View Individual Password Permissions").Value = MenuOptions
        rowMenu.FindItemByText("View & Compare History of Changes").Value = MenuOptions
        rowMenu.FindItemByText("View Documents").Value = MenuOptions
        rowMenu.FindItemByText("Toggle Favorite Status").Value = MenuOptions
        rowMenu.FindItemByText("View Password Reset Dependencies").Value = MenuOptions
        rowMenu.FindItemByText("Copy or Move to Different Password List").Value = MenuOptions
        rowMenu.FindItemByText("Copy or Email Password Permalink").Value = MenuOptions
        rowMenu.FindItemByText("View Linked Passwords").Value = MenuOptions
        rowMenu.FindItemByText("Filter Recent Activity on this Record").Value = MenuOptions
        rowMenu.FindItemByText("Expire Password Now").Value = MenuOptions
        rowMenu.FindItemByText("Unlink Password").Value = MenuOptions
        rowMenu.FindItemByText("Unlink & Delete Password").Value = MenuOptions
        rowMenu.FindItemByText("Delete").Value = MenuOptions
        rowMenu.FindItemByText("Send Self Destruct Message").Value = MenuOptions
        rowMenu.FindItemByText("Send Account Heartbeat Request").Value = MenuOptions
        rowMenu.FindItemByText("Check-In Password").Value = MenuOptions
        rowMenu.FindItemByText("Remote Session Launcher with these Credentials").Value = MenuOptions

        ' Only "V", "M" and "A" have a branch, and any other code leaves these items as they were
        ' before the handler ran. Items enabled here can still be disabled by later blocks, such
        ' as the Administration, remote-site or passive-node checks.
        Select Case Permissions
          Case "V"
            rowMenu.FindItemByText("View Individual Password Permissions").Enabled = False
            CType(rowMenu.FindItemByText("View Individual Password Permissions"), WebControl).ToolTip = "You do not have the required permissions to access this feature"
            rowMenu.FindItemByText("Copy or Move to Different Password List").Enabled = False
            CType(rowMenu.FindItemByText("Copy or Move to Different Password List"), WebControl).ToolTip = "You do not have the required permissions to access this feature"
            rowMenu.FindItemByText("Unlink Password").Enabled = False
            CType(rowMenu.FindItemByText("Unlink Password"), WebControl).ToolTip = "You do not have the required permissions to access this feature"
            rowMenu.FindItemByText("Unlink & Delete Password").Enabled = False
            CType(rowMenu.FindItemByText("Unlink & Delete Password"), WebControl).ToolTip = "You do not have the required permissions to access this feature"
            rowMenu.FindItemByText("Delete").Enabled = False
            CType(rowMenu.FindItemByText("Delete"), WebControl).ToolTip = "You do not have the required permissions to access this feature"

            ' Compared with the text "False", so any other stored value leaves Expire Password Now
            ' enabled at this point. The PasswordResetEnabled check further down can still disable
            ' it.
            If Session("ExpireNowViewAccess") = "False" Then
              rowMenu.FindItemByText("Expire Password Now").Enabled = False
              CType(rowMenu.FindItemByText("Expire Password Now"), WebControl).ToolTip = "You do not have the required permissions to access this feature"
            End If

          Case "M"
            rowMenu.FindItemByText("View Individual Password Permissions").Enabled = False
            CType(rowMenu.FindItemByText("View Individual Password Permissions"), WebControl).ToolTip = "You do not have the required permissions to access this feature"
            rowMenu.FindItemByText("Copy or Move to Different Password List").Enabled = True
            rowMenu.FindItemByText("Delete").Enabled = True

            ' ModifyPermissions must hold at least three colon-separated parts. Index 1 governs
            ' the two unlink items and index 2 governs Delete, while index 0 is not read here. For
            ' example, "x:False:True" disables both unlink items but leaves Delete enabled. With
            ' fewer than three parts, an IndexOutOfRangeException sends this row to the Catch.
            UnpackedPermissions = Session("ModifyPermissions").Split(New Char() {":"c})

            If UnpackedPermissions(1) = "False" Then
              rowMenu.FindItemByText("Unlink Password").Enabled = False
              CType(rowMenu.FindItemByText("Unlink Password"), WebControl).ToolTip = "You do not have the required permissions to access this feature. The System Setting for Modify rights does not allow editing of records."
              rowMenu.FindItemByText("Unlink & Delete Password").Enabled = False
              CType(rowMenu.FindItemByText("Unlink & Delete Password"), WebControl).ToolTip = "You do not have the required permissions to access this feature. The System Setting for Modify rights does not allow editing of records."
            End If

            If UnpackedPermissions(2) = "False" Then
              rowMenu.FindItemByText("Delete").Enabled = False
              CType(rowMenu.FindItemByText("Delete"), WebControl).ToolTip = "You do not have the required permissions to access this feature. The System Setting for Modify rights does not allow deleting of records."
            End If

          Case "A"
            rowMenu.FindItemByText("View Individual Password Permissions").Enabled = True
            rowMenu.FindItemByText("Copy or Move to Different Password List").Enabled = True
            rowMenu.FindItemByText("Delete").Enabled = True
        End Select

        ' Each permission code keeps History of Changes only for its own set of
        ' EnableCompareScreen values: "V" accepts 1, 6, 11 and 16; "M" accepts 5, 6, 15 and 16;
        ' "A" accepts 10, 11, 15 and 16. With 6, for example, "V" and "M" rows keep the item while
        ' "A" rows lose it. With 16, all three keep it.
        If Permissions = "V" Then
          ' The empty Then branch means "leave enabled"; only the Else branch changes anything.
          If Session("EnableCompareScreen").ToString() = "1" Or Session("EnableCompareScreen").ToString() = "6" Or Session("EnableCompareScreen").ToString() = "11" Or Session("EnableCompareScreen").ToString() = "16" Then
          Else
            rowMenu.FindItemByText("View & Compare History of Changes").Enabled = False
            CType(rowMenu.FindItemByText("View & Compare History of Changes"), WebControl).ToolTip = "A System Setting, in conjuction with your permissions, has disabled this menu item for your account."
          End If
        End If

        If Permissions = "M" Then
          If Session("EnableCompareScreen").ToString() = "5" Or Session("EnableCompareScreen").ToString() = "6" Or Session("EnableCompareScreen").ToString() = "15" Or Session("EnableCompareScreen").ToString() = "16" Then
          Else
            rowMenu.FindItemByText("View & Compare History of Changes").Enabled = False
            CType(rowMenu.FindItemByText("View & Compare History of Changes"), WebControl).ToolTip = "A System Setting, in conjuction with your permissions, has disabled this menu item for your account."
          End If
        End If

        If Permissions = "A" Then
          If Session("EnableCompareScreen").ToString() = "10" Or Session("EnableCompareScreen").ToString() = "11" Or Session("EnableCompareScreen").ToString() = "15" Or Session("EnableCompareScreen").ToString() = "16" Then
          Else
            rowMenu.FindItemByText("View & Compare History of Changes").Enabled = False
            CType(rowMenu.FindItemByText("View & Compare History of Changes"), WebControl).ToolTip = "A System Setting, in conjuction with your permissions, has disabled this menu item for your account."
          End If
        End If

        ' Applies to every row whatever its permission code, including codes the three blocks
        ' above do not test.
        If Session("EnableCompareScreen").ToString() = "0" Then
          rowMenu.FindItemByText("View & Compare History of Changes").Enabled = False
          CType(rowMenu.FindItemByText("View & Compare History of Changes"), WebControl).ToolTip = "A System Setting, in conjuction with your permissions, has disabled this menu item for your account."
        End If

        ' These items are only ever made visible here, so rows without a link keep their previous
        ' visibility.
        If LinkID <> "" Then
          rowMenu.FindItemByText("View Linked Passwords").Visible = True
          rowMenu.FindItemByText("Unlink Password").Visible = True
          rowMenu.FindItemByText("Unlink & Delete Password").Visible = True
        End If

        ' Session values are compared as text here, so the permalink item is disabled only when
        ' Session holds exactly "True".
        If Session("PrivatePasswordList") = "True" Then
          rowMenu.FindItemByText("Copy or Email Password Permalink").Enabled = False
          CType(rowMenu.FindItemByText("Copy or Email Password Permalink"), WebControl).ToolTip = "You do not have the required permissions to access this feature"
        End If

        ' Check-In menu item will be hidden by default, and only shown if the user has permissions to check a password in/out
        rowMenu.FindItemByText("Check-In Password").Visible = False


        ' This test always passes because the outer test already did. It scopes rowItem, which
        ' gives access to cells by column unique name.
        If TypeOf e.Item Is GridDataItem Then
          Dim rowItem As GridDataItem = CType(e.Item, GridDataItem)

          ' A blank grid cell renders its Text as "&nbsp;", so this skips rows with no expiry
          ' date. Entries already expired, or due within one month of now, turn red. For example,
          ' an entry due in 20 days is red and one due in 40 days is not.
          If rowItem("ExpiryDate").Text <> "&nbsp;" Then
            ' The cell text is converted using the user's culture name from Session. If that
            ' conversion throws an exception whose message contains "'Date' is not valid", the
            ' Catch redirects to the date error page instead of logging.
            If DateTime.Compare(ConvertDate(rowItem("ExpiryDate").Text, Session("UserCultureInfo").ToString()), DateAdd("m", 1, GetCurrentDateTime())) <= 0 Then
              rowItem("ExpiryDate").ForeColor = Drawing.Color.Red
            End If
          End If

          ' The notes come from the record and are cleaned with HtmlSanitizer before becoming
          ' tooltip text, because RadToolTip renders its Text as HTML. Empty notes leave the
          ' tooltip as it was.
          If Notes <> "" Then
            Dim RadToolTip1 As RadToolTip = e.Item.FindControl("RadToolTip1")

            Dim sanitizer As New Ganss.XSS.HtmlSanitizer()
            RadToolTip1.Text = sanitizer.Sanitize(Notes)
          End If


          ' These are two alternative icons in the ResetStatus column, and the branch below makes
          ' exactly one of them visible.
          Dim NoPendingReset As Control = e.Item.FindControl("NoPendingReset")
          Dim PendingReset As Control = e.Item.FindControl("PendingReset")

          ' A non-empty QueuedAt marks a reset waiting in the queue. The cell gets the same
          ' highlight colours used for checked-out passwords and unmanaged hosts.
          If QueuedAt <> "" Then
            NoPendingReset.Visible = False
            PendingReset.Visible = True

            rowItem("ResetStatus").BackColor = ColorTranslator.FromHtml("#737171")
            rowItem("ResetStatus").ForeColor = Drawing.Color.White

            ' Update a Tooltip to contain the Queued Date/Time
            Dim tTip As Telerik.Web.UI.RadToolTip = CType(rowItem.FindControl("PendingResetToolTip"), Telerik.Web.UI.RadToolTip)

            Dim Tooltip As String = ""
            Tooltip &= "<strong>Password Reset Pending</strong><br>"

            Dim QueuedAtDateTime As String = ""
            If Session("UserCultureInfo").ToString() <> "" Then
              ' Builds a custom format from the culture's short date and long time patterns; for
              ' "en-US" the format becomes "{0:M/d/yyyy h:mm:ss tt}". The False argument ignores
              ' machine-level overrides of the culture. CDate parses QueuedAt with the thread's
              ' current culture, not the chosen one. When UserCultureInfo is empty, the
              ' CultureInfo session value is used instead.
              QueuedAtDateTime = String.Format("{0:" & New System.Globalization.CultureInfo(Session("UserCultureInfo").ToString(), False).DateTimeFormat.ShortDatePattern & " " & New System.Globalization.CultureInfo(Session("UserCultureInfo").ToString(), False).DateTimeFormat.LongTimePattern & "}", CDate(QueuedAt))
            Else
              QueuedAtDateTime = String.Format("{0:" & New System.Globalization.CultureInfo(Session("CultureInfo").ToString(), False).DateTimeFormat.ShortDatePattern & " " & New System.Globalization.CultureInfo(Session("CultureInfo").ToString(), False).DateTimeFormat.LongTimePattern & "}", CDate(QueuedAt))
            End If
            Tooltip = Tooltip & "Queued At: " & QueuedAtDateTime & "<br><br>"

            Tooltip = Tooltip & "Click to refresh Grid(s), or view pending resets<br> on the screen Tools -> Password Resets in Progress."

            tTip.Text = Tooltip
          Else
            NoPendingReset.Visible = True
            PendingReset.Visible = False
          End If


          ' Enable Checked Out Credentials and show tooltip of Checked Out Details
          If RequiresCheckOut = "False" And CheckInAt = "" Then

            ' This branch covers records that neither require check-out nor have an auto check-in
            ' time, so every check-out indicator is hidden. Each FindControl result is tested for
            ' Nothing, so a row without that control is skipped rather than throwing.
            Dim PasswordCheckedOut As Control = e.Item.FindControl("PasswordCheckedOut")
            If (PasswordCheckedOut Is Nothing) = False Then
              PasswordCheckedOut.Visible = False
            End If

            Dim PasswordRequiresCheckOut As Control = e.Item.FindControl("PasswordRequiresCheckOut")
            If (PasswordRequiresCheckOut Is Nothing) = False Then
              PasswordRequiresCheckOut.Visible = False
            End If

            ' For someone arriving from the Administration area or impersonating a user, the
            ' reason prompts and the hidden-password control give way to a masked password
            ' display.
            If (Session("NavigatedFromAdministration") = "True" Or Session("ImpersonatingUser") = "True") Then

              Dim ProvideAccessReasonFalseDiv As Control = e.Item.FindControl("ProvideAccessReasonFalseDiv")
              If (ProvideAccessReasonFalseDiv Is Nothing) = False Then
                ProvideAccessReasonFalseDiv.Visible = False
              End If

              Dim ProvideAccessReasonTrueDiv As Control = e.Item.FindControl("ProvideAccessReasonTrueDiv")
              If (ProvideAccessReasonTrueDiv Is Nothing) = False Then
                ProvideAccessReasonTrueDiv.Visible = False
              End If

              Dim PasswordHidden As Control = e.Item.FindControl("PasswordHidden")
              If (PasswordHidden Is Nothing) = False Then
                PasswordHidden.Visible = False
              End If

              Dim MaskedPasswordAdminAreaDiv As Control = e.Item.FindControl("MaskedPasswordAdminAreaDiv")
              If (MaskedPasswordAdminAreaDiv Is Nothing) = False Then
                MaskedPasswordAdminAreaDiv.Visible = True
              End If

            End If

          Else
            ' Reached when the record requires check-out or has an auto check-in time. The reason
            ' prompts and the hidden-password control are always hidden here, and what replaces
            ' them depends on whether anyone holds the check-out.
            Dim ProvideAccessReasonFalseDiv As Control = e.Item.FindControl("ProvideAccessReasonFalseDiv")
            If (ProvideAccessReasonFalseDiv Is Nothing) = False Then
              ProvideAccessReasonFalseDiv.Visible = False
            End If

            Dim ProvideAccessReasonTrueDiv As Control = e.Item.FindControl("ProvideAccessReasonTrueDiv")
            If (ProvideAccessReasonTrueDiv Is Nothing) = False Then
              ProvideAccessReasonTrueDiv.Visible = False
            End If

            Dim PasswordHidden As Control = e.Item.FindControl("PasswordHidden")
            If (PasswordHidden Is Nothing) = False Then
              PasswordHidden.Visible = False
            End If

            ' A non-empty CheckOutUserID means the credential is currently checked out.
            If CheckOutUserID <> "" Then

              ' Check if this Credential is checked out to them
              If CheckOutUserID = Session("UserID") Then
                ' Reveals the Check-In item hidden above, but only for the holder or for someone
                ' arriving from the Administration area. Everyone else still sees the checked-out
                ' highlight and tooltip without the item.
                rowMenu.FindItemByText("Check-In Password").Visible = True
              ElseIf Session("NavigatedFromAdministration") = "True" Then
                rowMenu.FindItemByText("Check-In Password").Visible = True
              End If


              ' Highlight the Password field to show the credential is checked out
              rowItem("Password").BackColor = ColorTranslator.FromHtml("#737171")
              rowItem("Password").ForeColor = Drawing.Color.White

              ' Update a Tooltip to show who the credential is checkout out to
              Dim tTip As Telerik.Web.UI.RadToolTip = CType(rowItem.FindControl("CheckedOutToolTip"), Telerik.Web.UI.RadToolTip)

              Dim Tooltip As String = ""
              Tooltip &= "<strong>Checked Out To</strong><br>"
              ' The user ID and name are HTML-encoded because the tooltip renders HTML. The labels
              ' and line breaks are fixed markup.
              Tooltip = Tooltip & "UserID: " & System.Web.HttpUtility.HtmlEncode(CheckOutUserID) & "<br>"
              Tooltip = Tooltip & "User Name: " & System.Web.HttpUtility.HtmlEncode(CheckOutUserName) & "<br>"

              ' An empty CheckInAt means the record has no automatic check-in time. For example,
              ' RequiresCheckOut "True" with CheckInAt "" reaches this branch and reports auto
              ' check-in as disabled.
              If CheckInAt <> "" Then
                Dim AutoCheckIn As String = ""
                If Session("UserCultureInfo").ToString() <> "" Then
                  ' Uses the same culture-based formatting and the same fallback to the
                  ' CultureInfo session value as the queued-reset tooltip.
                  AutoCheckIn = String.Format("{0:" & New System.Globalization.CultureInfo(Session("UserCultureInfo").ToString(), False).DateTimeFormat.ShortDatePattern & " " & New System.Globalization.CultureInfo(Session("UserCultureInfo").ToString(), False).DateTimeFormat.LongTimePattern & "}", CDate(CheckInAt))
                Else
                  AutoCheckIn = String.Format("{0:" & New System.Globalization.CultureInfo(Session("CultureInfo").ToString(), False).DateTimeFormat.ShortDatePattern & " " & New System.Globalization.CultureInfo(Session("CultureInfo").ToString(), False).DateTimeFormat.LongTimePattern & "}", CDate(CheckInAt))
                End If

                Tooltip = Tooltip & "Auto Check-In Time: " & AutoCheckIn & "<br>"
              Else
                Tooltip = Tooltip & "Auto Check-In is disabled for this account.<br>"
              End If

              tTip.Text = Tooltip

              ' Hides the other two password states, so only the checked-out indicator remains in
              ' the cell.
              Dim CheckedOutPasswordHidden As Control = e.Item.FindControl("PasswordHidden")
              If (CheckedOutPasswordHidden Is Nothing) = False Then
                CheckedOutPasswordHidden.Visible = False
              End If

              Dim PasswordRequiresCheckOut As Control = e.Item.FindControl("PasswordRequiresCheckOut")
              If (PasswordRequiresCheckOut Is Nothing) = False Then
                PasswordRequiresCheckOut.Visible = False
              End If
            Else
              ' Nobody holds the credential, so the checked-out indicator is hidden and the
              ' requires-check-out indicator stays as it was.
              Dim PasswordCheckedOut As Control = e.Item.FindControl("PasswordCheckedOut")
              If (PasswordCheckedOut Is Nothing) = False Then
                PasswordCheckedOut.Visible = False
              End If
            End If
          End If

          ' A credential checked out to someone else cannot be used to launch a session. The
          ' holder keeps the launcher enabled.
          If RequiresCheckOut = "True" And CheckOutUserID <> "" Then
            If CheckOutUserID <> Session("UserID") Then
              rowMenu.FindItemByText("Remote Session Launcher with these Credentials").Enabled = False
              CType(rowMenu.FindItemByText("Remote Session Launcher with these Credentials"), WebControl).ToolTip = "The selected Credential is checked out to another user, and you cannot authenticate with it until it's checked back in."
            End If
          End If

          ' When both launch settings are on, DefaultRSL decides. Otherwise the flag simply
          ' mirrors BrowserRSL. For example, BrowserRSL True with ClientRSL False gives True, and
          ' both False gives False.
          Dim BrowserOrClientToLaunch As Boolean = False
          If Session("BrowserRSL") = True And Session("ClientRSL") = True Then
            ' In this scenario, we check what the default RSL value is first
            BrowserOrClientToLaunch = Session("DefaultRSL")
          Else
            If Session("BrowserRSL") = True Then
              BrowserOrClientToLaunch = True
            Else
              BrowserOrClientToLaunch = False
            End If
          End If

          ' If it's not a local site, then we are using a remote launcher
          If Session("SiteID") <> "0" Then
            ' Any non-zero session SiteID forces True whatever the two launch settings say. This
            ' is the session value, not the record's SiteID tested further down.
            BrowserOrClientToLaunch = True
          End If


          ' These database account types never show the launcher, whatever the launch mode.
          If AccountType = "MariaDB" Or AccountType = "MySQL Server" Or AccountType = "Oracle DB Server" Or AccountType = "PostgreSQL" Then
            rowMenu.FindItemByText("Remote Session Launcher with these Credentials").Visible = False
          End If

          If BrowserOrClientToLaunch Then
            ' Only when the flag is True, TeamViewer, MS SQL Server and records with an empty
            ' account type lose the launcher item.
            If AccountType = "Teamviewer" Or AccountType = "MS SQL Server" Or AccountType = "" Or AccountType = "" Or AccountType = "" Then
              rowMenu.FindItemByText("Remote Session Launcher with these Credentials").Visible = False
            End If
          End If


          Dim UnmanagedHostDiv As Control
          Dim PasswordResetEnabledDiv As Control

          ' The two markers share the PasswordResetEnabled column. For unmanaged hosts, the
          ' unmanaged marker replaces the reset-enabled marker and the cell is highlighted.
          UnmanagedHostDiv = e.Item.FindControl("UnmanagedHostDiv")
          PasswordResetEnabledDiv = e.Item.FindControl("PasswordResetEnabledDiv")

          If Unmanaged = "True" Then
            PasswordResetEnabledDiv.Visible = False
            UnmanagedHostDiv.Visible = True

            rowItem("PasswordResetEnabled").BackColor = ColorTranslator.FromHtml("#737171")
            rowItem("PasswordResetEnabled").ForeColor = Drawing.Color.White

          Else
            UnmanagedHostDiv.Visible = False
            PasswordResetEnabledDiv.Visible = True
          End If
        End If

        ' Applies to every row that requires check-out, whether or not it is currently checked
        ' out.
        If RequiresCheckOut = "True" Then
          rowMenu.FindItemByText("Send Self Destruct Message").Enabled = False
          CType(rowMenu.FindItemByText("Send Self Destruct Message"), WebControl).ToolTip = "You cannot send Self Destruct Messages for passwords which have the Check Out option enabled."
        End If


        ' When the list is not enabled for resets, the heartbeat tooltip and menu item are hidden
        ' rather than disabled. The launcher is hidden further down for the same reason.
        If Session("PasswordListEnabledForReset") = False Then

          If TypeOf e.Item Is GridDataItem Then
            Dim dataItem As GridDataItem = CType(e.Item, GridDataItem)

            Dim HeartbeatRadToolTip As RadToolTip = CType(dataItem.FindControl("HeartbeatRadToolTip"), RadToolTip)
            HeartbeatRadToolTip.Visible = False
          End If

          rowMenu.FindItemByText("Send Account Heartbeat Request").Visible = False
        End If

        ' The row's permissions item follows the list-level actions combo box: if that box's
        ' permissions item is disabled, so is this one.
        If ListAdminActionsComboBox.FindItemByText("View Password List Permissions").Enabled = False Then
          rowMenu.FindItemByText("View Individual Password Permissions").Enabled = False
          CType(rowMenu.FindItemByText("View Individual Password Permissions"), WebControl).ToolTip = "You do not have the required permissions to access this feature"
        End If

        ' Runs after both the permission-code switch and the combo-box check, so it can re-enable
        ' the item even on a "V" row, and it clears the tooltip they set. For example, a "V" row
        ' with AllowViewPasswordListPermissions True and list permissions "M" ends up enabled.
        If Session("AllowViewPasswordListPermissions") = True And Session("PasswordListPermissions") <> "A" Then
          rowMenu.FindItemByText("View Individual Password Permissions").Enabled = True
          CType(rowMenu.FindItemByText("View Individual Password Permissions"), WebControl).ToolTip = ""
        End If

        ' The filter depends on the page's Recent Activity panel: with no visible panel, the
        ' filter is disabled without a tooltip.
        If RecentActivityPanel.Visible = False Then
          rowMenu.FindItemByText("Filter Recent Activity on this Record").Enabled = False
        End If

        If Session("ShowSelfDestructPassword") = "False" Then
          rowMenu.FindItemByText("Send Self Destruct Message").Visible = False
        End If

        ' Several later checks also disable the heartbeat item, and each overwrites the tooltip,
        ' so the last matching reason is shown. For example, ValidationScriptID "0" and
        ' HeartbeatEnabled "False" with both site IDs "0" leaves the Heartbeat Option message.
        If ValidationScriptID = "0" Then
          rowMenu.FindItemByText("Send Account Heartbeat Request").Enabled = False
          CType(rowMenu.FindItemByText("Send Account Heartbeat Request"), WebControl).ToolTip = "You have not associated a Password Validation Script with this record"
        End If

        If HeartbeatEnabled = "False" Then
          rowMenu.FindItemByText("Send Account Heartbeat Request").Enabled = False
          CType(rowMenu.FindItemByText("Send Account Heartbeat Request"), WebControl).ToolTip = "This account does not have the Heartbeat Option enabled."
        End If

        ' Together with the checks before and after it, the launcher stays visible only when four
        ' things hold: the list allows resets, the record has a HostID, RSLMatchingPasswords is
        ' not "False", and the two launch settings are not both "False". Its account type must
        ' also not have been excluded above.
        If Session("PasswordListEnabledForReset") = False Then
          rowMenu.FindItemByText("Remote Session Launcher with these Credentials").Visible = False
        Else
          If HostID = "" Then
            rowMenu.FindItemByText("Remote Session Launcher with these Credentials").Visible = False
          End If
        End If

        If Session("RSLMatchingPasswords") = "False" Or (Session("BrowserRSL") = "False" And Session("ClientRSL") = "False") Then
          rowMenu.FindItemByText("Remote Session Launcher with these Credentials").Visible = False
        End If


        ' Placed after the permission and setting checks, so these disables win over any earlier
        ' enable. The shared tooltip replaces any earlier one on each item.
        If Session("NavigatedFromAdministration") = "True" Or Session("ImpersonatingUser") = "True" Then
          rowMenu.FindItemByText("View & Compare History of Changes").Enabled = False
          CType(rowMenu.FindItemByText("View & Compare History of Changes"), WebControl).ToolTip = "You cannot use this feature when navigation from the Administration area, or when impersonating a user."

          rowMenu.FindItemByText("Toggle Favorite Status").Enabled = False
          CType(rowMenu.FindItemByText("Toggle Favorite Status"), WebControl).ToolTip = "You cannot use this feature when navigation from the Administration area, or when impersonating a user."

          rowMenu.FindItemByText("Copy or Move to Different Password List").Enabled = False
          CType(rowMenu.FindItemByText("Copy or Move to Different Password List"), WebControl).ToolTip = "You cannot use this feature when navigation from the Administration area, or when impersonating a user."

          rowMenu.FindItemByText("Delete").Enabled = False
          CType(rowMenu.FindItemByText("Delete"), WebControl).ToolTip = "You cannot use this feature when navigation from the Administration area, or when impersonating a user."

          rowMenu.FindItemByText("Expire Password Now").Enabled = False
          CType(rowMenu.FindItemByText("Expire Password Now"), WebControl).ToolTip = "You cannot use this feature when navigation from the Administration area, or when impersonating a user."

          rowMenu.FindItemByText("Unlink Password").Enabled = False
          CType(rowMenu.FindItemByText("Unlink Password"), WebControl).ToolTip = "You cannot use this feature when navigation from the Administration area, or when impersonating a user."

          rowMenu.FindItemByText("Unlink & Delete Password").Enabled = False
          CType(rowMenu.FindItemByText("Unlink & Delete Password"), WebControl).ToolTip = "You cannot use this feature when navigation from the Administration area, or when impersonating a user."

          rowMenu.FindItemByText("Send Self Destruct Message").Enabled = False
          CType(rowMenu.FindItemByText("Send Self Destruct Message"), WebControl).ToolTip = "You cannot use this feature when navigation from the Administration area, or when impersonating a user."

          rowMenu.FindItemByText("Remote Session Launcher with these Credentials").Enabled = False
          CType(rowMenu.FindItemByText("Remote Session Launcher with these Credentials"), WebControl).ToolTip = "You cannot use this feature when navigation from the Administration area, or when impersonating a user."
        End If

        ' A single session flag switches Documents off for every row of the grid.
        If Session("AllowDocuments") = False Then
          rowMenu.FindItemByText("View Documents").Enabled = False
          CType(rowMenu.FindItemByText("View Documents"), WebControl).ToolTip = "This feature has been disabled by your Passwordstate Security Administrator(s)"
        End If

        ' Only records enabled for resets can be expired now. This tooltip overrides one set
        ' earlier on the same item.
        If PasswordResetEnabled = "False" Then
          rowMenu.FindItemByText("Expire Password Now").Enabled = False
          CType(rowMenu.FindItemByText("Expire Password Now"), WebControl).ToolTip = "This feature is only used for records which are enabled for Password Resets."
        End If

        ' Uses the record's own SiteID, unlike the session SiteID that forced the launch mode
        ' above.
        If SiteID <> "0" Then
          rowMenu.FindItemByText("Send Account Heartbeat Request").Enabled = False
          CType(rowMenu.FindItemByText("Send Account Heartbeat Request"), WebControl).ToolTip = "You cannot do live Account Heartbeats for Remote Site Locations - these can only be scheduled."
        End If

        ' These disables set no tooltip, so each item keeps whatever tooltip an earlier check gave
        ' it, or none.
        If Session("PassiveNode") = True Then
          rowMenu.FindItemByText("Send Self Destruct Message").Enabled = False
          rowMenu.FindItemByText("Check-In Password").Enabled = False
          rowMenu.FindItemByText("Toggle Favorite Status").Enabled = False
          rowMenu.FindItemByText("Copy or Move to Different Password List").Enabled = False
          rowMenu.FindItemByText("Delete").Enabled = False
          rowMenu.FindItemByText("Expire Password Now").Enabled = False
          rowMenu.FindItemByText("Unlink Password").Enabled = False
          rowMenu.FindItemByText("Unlink & Delete Password").Enabled = False
          rowMenu.FindItemByText("Send Account Heartbeat Request").Enabled = False
        End If

        ' Read through HttpContext.Current, which during a page request is the same Session as the
        ' page's own property. A non-zero value affects four items on every row.
        If System.Web.HttpContext.Current.Session("UserAccountSiteID") <> "0" Then
          rowMenu.FindItemByText("Send Account Heartbeat Request").Enabled = False
          CType(rowMenu.FindItemByText("Send Account Heartbeat Request"), WebControl).ToolTip = "This feature is not available for Remote Site login accounts."

          rowMenu.FindItemByText("Copy or Move to Different Password List").Enabled = False
          CType(rowMenu.FindItemByText("Copy or Move to Different Password List"), WebControl).ToolTip = "This feature is not available for Remote Site login accounts."

          rowMenu.FindItemByText("Send Self Destruct Message").Enabled = False
          CType(rowMenu.FindItemByText("Send Self Destruct Message"), WebControl).ToolTip = "This feature is not available for Remote Site login accounts."

          rowMenu.FindItemByText("Copy or Email Password Permalink").Enabled = False
          CType(rowMenu.FindItemByText("Copy or Email Password Permalink"), WebControl).ToolTip = "This feature is not available for Remote Site login accounts."
        End If


        ' Only the self-destruct item depends on this setting, and its tooltip replaces any
        ' earlier one.
        If Session("HidePasswords") = "True" Then
          rowMenu.FindItemByText("Send Self Destruct Message").Enabled = False
          CType(rowMenu.FindItemByText("Send Self Destruct Message"), WebControl).ToolTip = "This feature is not available as your Administrator has hidden the value of Passwords from you."
        End If


        ' Hides rather than disables, so it takes effect even if an earlier check already disabled
        ' the item.
        If Session("ShowEmailPermalinks") = "False" Then
          rowMenu.FindItemByText("Copy or Email Password Permalink").Visible = False
        End If

        ' Check the "Provide Access Reason" setting
        If ProvideAccessReason = "True" Then
          ' A required reason leaves the launcher visible but unusable. Otherwise the recording
          ' warning applies only if the launcher is still visible after every earlier check, which
          ' is why this block comes last.
          rowMenu.FindItemByText("Remote Session Launcher with these Credentials").Enabled = False
          CType(rowMenu.FindItemByText("Remote Session Launcher with these Credentials"), WebControl).ToolTip = "As this Password List has the option 'Provide a Reason selected, you must open the password record and launch the session from there."
        ElseIf rowMenu.FindItemByText("Remote Session Launcher with these Credentials").Visible Then
          ' All four conditions must hold: the record or the session is set to record, browser
          ' launching is on, DefaultRSL is "True", and the warning setting is "True". The item
          ' then turns red and shows a red icon and a warning tooltip.
          If (SessionRecording = "True" Or Session("RecordSessions") = "True") And Session("BrowserRSL") = True And Session("DefaultRSL") = "True" And Session("SessionRecordingWarning") = "True" Then
            CType(rowMenu.FindItemByText("Remote Session Launcher with these Credentials"), WebControl).ToolTip = "This Remote Session will be recorded."
            rowMenu.FindItemByText("Remote Session Launcher with these Credentials").ForeColor = Color.Red
            rowMenu.FindItemByText("Remote Session Launcher with these Credentials").ImageUrl = "/images/red-launcher-16.png"
          End If
        End If

      End If

    Catch ex As Exception
      ' Response.Redirect with one argument ends the current response, so a date conversion
      ' failure stops rendering of the whole grid, not just this row.
      If ex.Message.Contains("'Date' is not valid") Then
        Response.Redirect("/error/dateerror.aspx")
      Else
        ' Any other exception is stored in Session and written to the debug log, then swallowed.
        ' Binding continues with the next row while this row keeps whatever was set before the
        ' failure.
        HttpContext.Current.Session("ErrorCode") = ex.Message.ToString()
        HttpContext.Current.Session("stacktrace") = ex.StackTrace.ToString()
        AddDebugInfoData("General Error", "Error Code = " & ex.Message.ToString() & ", StackTrace = " & ex.StackTrace.ToString(), "Error")
      End If
    End Try
  End Sub

End Class
