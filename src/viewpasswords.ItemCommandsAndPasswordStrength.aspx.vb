Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.UI
Imports Telerik.Web.UI
Imports System.Web.UI.WebControls

Partial Public Class passwords_Shared_viewpasswords
    ''' <summary>
    ''' Dispatches row commands by CommandName. Each branch splits CommandArgument on ChrW(191), the
    ''' inverted question mark, and copies the pieces into session by position, so the order of
    ''' fields packed into the argument must match the indices read here. For example, "17¿4¿Web
    ''' Server¿Infrastructure¿0¿V" gives PasswordID 17, PasswordListID 4 and Permission "V". The
    ''' commands are tested in separate If blocks rather than ElseIf. When a branch redirects,
    ''' Response.Redirect ends the request, so no later block runs.
    ''' </summary>
    Protected Sub RadGrid1_ItemCommand(ByVal source As Object, ByVal e As Telerik.Web.UI.GridCommandEventArgs) Handles RadGrid1.ItemCommand
        If e.CommandName = "Dependencies" Then
            Dim strSplit As String = e.CommandArgument.ToString()
            Dim strSplitArray As String() = strSplit.Split(New Char() {ChrW(191)})
            ' Only element 0 is read here, so this command's argument may carry just the ID.
            Session("PasswordID") = strSplitArray(0)

            ' The session value must be written before this call, because Response.Redirect(url)
            ' stops the request.
            Response.Redirect("viewdependencies.aspx")
        End If

        ' Stores the ID and opens the editor through client script. The grid page stays loaded
        ' instead of being redirected away.
        If e.CommandName = "EditPassword" Then
            Dim strSplit As String = e.CommandArgument.ToString()
            Dim strSplitArray As String() = strSplit.Split(New Char() {ChrW(191)})
            Session("PasswordID") = strSplitArray(0)

            Dim scriptString As String
            Dim SecureURL As String

            SecureURL = "/passwords/shared/editpassword.aspx"
            scriptString = "OpenAddEditPasswordWindow('" + SecureURL + "');"
            ' ScriptManager keeps only the first script registered for a given type and key in one
            ' request. Several branches share the "OpenWindow" key.
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", scriptString, True)
        End If

        ' Needs all six segments (indices 0 to 5); a shorter argument raises
        ' IndexOutOfRangeException. It also overwrites PasswordListID and PasswordList in session,
        ' and other handlers on this page read those values, such as the history export.
        If e.CommandName = "ViewDocuments" Then
            Dim strSplit As String = e.CommandArgument.ToString()
            Dim strSplitArray As String() = strSplit.Split(New Char() {ChrW(191)})
            Session("PasswordID") = strSplitArray(0)
            Session("PasswordListID") = strSplitArray(1)
            Session("Title") = strSplitArray(2)
            Session("PasswordList") = strSplitArray(3)
            Session("LinkID") = strSplitArray(4)
            Session("Permission") = strSplitArray(5)

            Response.Redirect("/passwords/documents/passworddocuments.aspx")
        End If

        ' Reads five segments (0 to 4). Permission is left unchanged in session.
        If e.CommandName = "LinkedPasswords" Then
            Dim strSplit As String = e.CommandArgument.ToString()
            Dim strSplitArray As String() = strSplit.Split(New Char() {ChrW(191)})
            Session("PasswordID") = strSplitArray(0)
            Session("PasswordListID") = strSplitArray(1)
            Session("Title") = strSplitArray(2)
            Session("PasswordList") = strSplitArray(3)
            Session("LinkID") = strSplitArray(4)

            ' The window is opened by a function on the top frame, at 850 by 420.
            Dim scriptString As String = "top.openMyRadWindow('/passwords/shared/viewlinkedpasswords.aspx', 850, 420);"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", scriptString, True)
        End If

        ' Reads four segments (0 to 3) and leaves LinkID and Permission untouched.
        If e.CommandName = "ViewPermissions" Then
            Dim strSplit As String = e.CommandArgument.ToString()
            Dim strSplitArray As String() = strSplit.Split(New Char() {ChrW(191)})
            Session("PasswordID") = strSplitArray(0)
            Session("PasswordListID") = strSplitArray(1)
            Session("Title") = strSplitArray(2)
            Session("PasswordList") = strSplitArray(3)

            Dim scriptString As String = "top.openMyRadWindow('/passwords/shared/viewindividualpermissions.aspx', 850, 420);"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", scriptString, True)
        End If

        ' The filter text must be set before Get_RadGrid2_Data so that the reload uses it. The
        ' rebind then shows the filtered audit rows.
        If e.CommandName = "FilterAuditing" Then
            Dim strSplit As String = e.CommandArgument.ToString()
            Dim strSplitArray As String() = strSplit.Split(New Char() {ChrW(191)})
            PasswordAuditingFilter.Text = strSplitArray(0)
            Get_RadGrid2_Data()
            RadGrid2.Rebind()
        End If

        ' Both data sources are reloaded before either grid rebinds, so the two grids show data
        ' from the same moment.
        If e.CommandName = "RefreshGridsPendingReset" Then
            Get_RadGrid1_Data()
            Get_RadGrid2_Data()
            RadGrid1.Rebind()
            RadGrid2.Rebind()
        End If
    End Sub

    ''' <summary>
    ''' Handles commands from the recent-activity grid. Each branch reads PasswordID and
    ''' PasswordListID from the first two segments and opens a 730 by 590 window. Only the target
    ''' page and its query string differ between branches.
    ''' </summary>
    Protected Sub RadGrid2_ItemCommand(ByVal source As Object, ByVal e As Telerik.Web.UI.GridCommandEventArgs) Handles RadGrid2.ItemCommand
        If e.CommandName = "ViewPasswordFromAuditing" Then
            Dim strSplit As String = e.CommandArgument.ToString()
            Dim strSplitArray As String() = strSplit.Split(New Char() {ChrW(191)})
            Session("PasswordID") = strSplitArray(0)
            Session("PasswordListID") = strSplitArray(1)

            ' The Permission=RecentActivity query value is passed to the edit page, so it is
            ' reached from the activity grid rather than from the password grid.
            Dim scriptString As String = "top.openPasswordWindow('/passwords/shared/editpassword.aspx?Permission=RecentActivity', 730, 590);"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", scriptString, True)
        End If

        If e.CommandName = "ViewHistoryFromAuditing" Then
            Dim strSplit As String = e.CommandArgument.ToString()
            Dim strSplitArray As String() = strSplit.Split(New Char() {ChrW(191)})
            Session("PasswordID") = strSplitArray(0)
            Session("PasswordListID") = strSplitArray(1)

            Dim scriptString As String = "top.openPasswordWindow('/passwords/shared/viewhistory.aspx?NavFrom=PasswordsPage', 730, 590);"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", scriptString, True)
        End If

        If e.CommandName = "ViewFailedResetHistory" Then
            Dim strSplit As String = e.CommandArgument.ToString()
            Dim strSplitArray As String() = strSplit.Split(New Char() {ChrW(191)})
            Session("PasswordID") = strSplitArray(0)
            Session("PasswordListID") = strSplitArray(1)

            Dim scriptString As String = "top.openPasswordWindow('/passwords/shared/viewfailedresethistory.aspx?NavFrom=PasswordsPage', 730, 590);"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", scriptString, True)
        End If
    End Sub

    ''' <summary>
    ''' Reads hiddenPasswordField, which must hold five ¿-separated values in this order: type,
    ''' title, description, password ID, username. For example,
    ''' "GenericField3Password¿Router¿Core¿42¿admin". A value with fewer segments throws inside Dim,
    ''' before the Try, so that error is not logged by the Catch below.
    ''' </summary>
    Protected Sub AddAuditEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strValue As String = hiddenPasswordField.Value
        Dim strSplitArray As String() = strValue.Split(New Char() {ChrW(191)})

        Dim strPasswordType As String = strSplitArray(0)
        Dim strTitle As String = strSplitArray(1)
        Dim strDescription As String = strSplitArray(2)
        Dim strPasswordID As String = strSplitArray(3)
        Dim strUserName As String = strSplitArray(4)

        Dim auditSubject As String = ""
        Dim auditDescription As String = ""
        Dim extraInfo As String = ""
        Dim scriptToExecute As String = ""
        Dim genericField As String = ""

        Try
            ' Eleven types share the password-copy path: "Password" and "GenericField1Password"
            ' through "GenericField10Password". Every other type falls to the Else branch.
            If strPasswordType = "Password" Or strPasswordType = "GenericField1Password" Or strPasswordType = "GenericField2Password" Or strPasswordType = "GenericField3Password" Or strPasswordType = "GenericField4Password" Or strPasswordType = "GenericField5Password" Or strPasswordType = "GenericField6Password" Or strPasswordType = "GenericField7Password" Or strPasswordType = "GenericField8Password" Or strPasswordType = "GenericField9Password" Or strPasswordType = "GenericField10Password" Then
                auditSubject = "Password Copied to Clipboard"

                ' For a generic field, the page label of that field is added in parentheses. If
                ' GenericField3_Label reads "PIN", this gives "(PIN)". For plain "Password" it
                ' stays empty, which leaves two spaces in "copied the password  for".
                Select Case strPasswordType
                    Case "GenericField1Password"
                        genericField = "(" + GenericField1_Label.Text + ")"
                    Case "GenericField2Password"
                        genericField = "(" + GenericField2_Label.Text + ")"
                    Case "GenericField3Password"
                        genericField = "(" + GenericField3_Label.Text + ")"
                    Case "GenericField4Password"
                        genericField = "(" + GenericField4_Label.Text + ")"
                    Case "GenericField5Password"
                        genericField = "(" + GenericField5_Label.Text + ")"
                    Case "GenericField6Password"
                        genericField = "(" + GenericField6_Label.Text + ")"
                    Case "GenericField7Password"
                        genericField = "(" + GenericField7_Label.Text + ")"
                    Case "GenericField8Password"
                        genericField = "(" + GenericField8_Label.Text + ")"
                    Case "GenericField9Password"
                        genericField = "(" + GenericField9_Label.Text + ")"
                    Case "GenericField10Password"
                        genericField = "(" + GenericField10_Label.Text + ")"
                End Select

                auditDescription = HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") copied the password " & genericField & " for '" & strTitle & "' (" & Session("PasswordList") & ") to the clipboard. "

                ' Title is always included; UserName and Description are added only when
                ' non-empty. Title "Router", blank username and description "Core" give "(Title =
                ' Router, Description = Core)."
                extraInfo = "(Title = " + strTitle
                If strUserName <> "" Then extraInfo = extraInfo + ", UserName = " + strUserName
                If strDescription <> "" Then extraInfo = extraInfo + ", Description = " + strDescription
                auditDescription = auditDescription + extraInfo + ")."

                ' Subscriber notification and the one-time access check run only for the main
                ' Password field, not for generic fields.
                If strPasswordType = "Password" Then
                    Passwordstate.Email.NotifySubscribers("Password Copied To Clipboard", Session("PasswordListID"), Session("PasswordList"), strPasswordID, strTitle, "")

                    If HttpContext.Current.Session("PassiveNode") = False Then ' If we are in Active Node mode, check if we have to begin timer for a one-time access password 
                        Dim IsOneTimePassword As Boolean = Passwordstate.Password.CheckIfOneTimeAccess(strPasswordID, strTitle, Session("PasswordListID"), Session("PasswordList")) 'Check if we must start one time access password timer, if it is set
                    End If
                End If

                ' Only the password branch rebinds the main grid; a username copy leaves it as it
                ' is.
                RadGrid1.Rebind()
            Else
                ' Any type not listed above builds a UserName description here. The audit write
                ' below, though, accepts only the exact type "UserName".
                auditSubject = "UserName Copied to Clipboard"
                auditDescription = HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") copied the UserName for '" & strTitle & "' (" & Session("PasswordList") & ") to the clipboard"

                extraInfo = "(Title = " + strTitle
                If strUserName <> "" Then extraInfo = extraInfo + ", UserName = " + strUserName
                If strDescription <> "" Then extraInfo = extraInfo + ", Description = " + strDescription
                auditDescription = auditDescription + extraInfo + ")."
            End If

            ' The same eleven types plus "UserName" are written to the audit; any other value
            ' produces no audit record.
            If strPasswordType = "Password" Or strPasswordType = "GenericField1Password" Or strPasswordType = "GenericField2Password" Or strPasswordType = "GenericField3Password" Or strPasswordType = "GenericField4Password" Or strPasswordType = "GenericField5Password" Or strPasswordType = "GenericField6Password" Or strPasswordType = "GenericField7Password" Or strPasswordType = "GenericField8Password" Or strPasswordType = "GenericField9Password" Or strPasswordType = "GenericField10Password" Or strPasswordType = "UserName" Then
                Passwordstate.Audit.AddAuditing(auditSubject, auditDescription, Session("PasswordListID"), strPasswordID)
            End If

            ' The clipboard-clear script is registered for every type, including types that wrote
            ' no audit.
            scriptToExecute = "top.initiateClipboardClear();"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ClearClipboard", scriptToExecute, True)

            ' Rebind Grid2, incase we just copied something to the clipboard
            If Session("RecentActivity_Visible") = True Then
                ' The activity data is reloaded before the rebind, so the copy just audited
                ' appears. The panel then gets a postback event with the current time as its
                ' argument.
                Get_RadGrid2_Data()
                RadGrid2.Rebind()
                RecentActivityPanel.RaisePostBackEvent(DateTime.Now.ToString())
            End If

        Catch ex As Exception
            ' Errors are logged and not rethrown. The message and stack trace are kept in session
            ' and a debug record is added, so the page continues even if the audit or notification
            ' failed.
            HttpContext.Current.Session("ErrorCode") = ex.Message.ToString
            HttpContext.Current.Session("stacktrace") = ex.StackTrace.ToString
            Passwordstate.Common.AddDebugInfoData("General Error", "Error Code = " + ex.Message.ToString + ", StackTrace = " + ex.StackTrace.ToString, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Records that a masked value was revealed. Subscribers are notified first, then the revealed
    ''' field is found from the ObjectID text and a "Password Viewed" audit is written. Unlike
    ''' AddAuditEvent, the notification is sent for generic fields as well as the main password.
    ''' </summary>
    Protected Sub AddPasswordViewedEvent(strPasswordID As String, strTitle As String, strDescription As String, strUserName As String)
        Dim auditDescription As String = ""
        Dim extraInfo As String = ""
        Dim genericField As String = ""

        Try
            Passwordstate.Email.NotifySubscribers("Password Viewed", Session("PasswordListID"), Session("PasswordList"), strPasswordID, strTitle, "")

            Dim strObjectID As String = Me.ObjectID.Text

            ' Takes the first Case whose Contains test is true. An ObjectID containing
            ' "MaskedGenericField10Button" does not match the GenericField1 case, because
            ' "1Button" is not a substring of "10Button". If nothing matches, genericField stays
            ' empty and the main password is implied.
            Select Case True
                Case strObjectID.Contains("MaskedGenericField1Button")
                    genericField = "(" + GenericField1_Label.Text + ")"
                Case strObjectID.Contains("MaskedGenericField2Button")
                    genericField = "(" + GenericField2_Label.Text + ")"
                Case strObjectID.Contains("MaskedGenericField3Button")
                    genericField = "(" + GenericField3_Label.Text + ")"
                Case strObjectID.Contains("MaskedGenericField4Button")
                    genericField = "(" + GenericField4_Label.Text + ")"
                Case strObjectID.Contains("MaskedGenericField5Button")
                    genericField = "(" + GenericField5_Label.Text + ")"
                Case strObjectID.Contains("MaskedGenericField6Button")
                    genericField = "(" + GenericField6_Label.Text + ")"
                Case strObjectID.Contains("MaskedGenericField7Button")
                    genericField = "(" + GenericField7_Label.Text + ")"
                Case strObjectID.Contains("MaskedGenericField8Button")
                    genericField = "(" + GenericField8_Label.Text + ")"
                Case strObjectID.Contains("MaskedGenericField9Button")
                    genericField = "(" + GenericField9_Label.Text + ")"
                Case strObjectID.Contains("MaskedGenericField10Button")
                    genericField = "(" + GenericField10_Label.Text + ")"
            End Select

            auditDescription = HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") viewed the password " & genericField & " for '" & strTitle & "' (" & Session("PasswordList") & "). "
            ' The same Title, UserName and Description detail format is used as in the clipboard
            ' audits.
            extraInfo = "(Title = " + strTitle
            If strUserName <> "" Then extraInfo = extraInfo + ", UserName = " + strUserName
            If strDescription <> "" Then extraInfo = extraInfo + ", Description = " + strDescription
            auditDescription = auditDescription + extraInfo + ")."

            Passwordstate.Audit.AddAuditing("Password Viewed", auditDescription, Session("PasswordListID"), strPasswordID)

            ' Rebind Grid2, incase we just viewed a password 
            If Session("RecentActivity_Visible") = True Then
                ' The activity data is reloaded before the rebind so the view just audited is
                ' listed.
                Get_RadGrid2_Data()
                RadGrid2.Rebind()
                RecentActivityPanel.RaisePostBackEvent(DateTime.Now.ToString())
            End If
        Catch ex As Exception
            HttpContext.Current.Session("ErrorCode") = ex.Message.ToString
            HttpContext.Current.Session("stacktrace") = ex.StackTrace.ToString
            Passwordstate.Common.AddDebugInfoData("General Error", "Error Code = " + ex.Message.ToString + ", StackTrace = " + ex.StackTrace.ToString, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Only rebinds the password grid, so rows are drawn again from freshly loaded data.
    ''' </summary>
    Protected Sub OneTimeAccessButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OneTimeAccessButton.Click
        Me.RadGrid1.Rebind()
    End Sub

    ''' <summary>
    ''' The string argument is compared numerically with the cases 0 to 4. "3" returns
    ''' "/images/pstrength3_l.png". Any number outside that range returns an empty string.
    ''' </summary>
    Protected Function GetPasswordStrengthImage(ByVal PasswordStrength As String) As String
        Dim strengthStr As String = ""


        Select Case PasswordStrength
            Case 0
                strengthStr = "/images/pstrength0_l.png"
            Case 1
                strengthStr = "/images/pstrength1_l.png"
            Case 2
                strengthStr = "/images/pstrength2_l.png"
            Case 3
                strengthStr = "/images/pstrength3_l.png"
            Case 4
                strengthStr = "/images/pstrength4_l.png"
        End Select

        Return strengthStr
    End Function

    ''' <summary>
    ''' Uses the same 0 to 4 scale as the image function, so the image and the text for a score stay
    ''' paired.
    ''' </summary>
    Protected Function GetPasswordStrengthText(ByVal PasswordStrength As String) As String
        Dim strengthStr As String = ""


        Select Case PasswordStrength
            Case 0
                strengthStr = "Very Poor"
            Case 1
                strengthStr = "Weak"
            Case 2
                strengthStr = "Average"
            Case 3
                strengthStr = "Strong"
            Case 4
                strengthStr = "Excellent"
        End Select

        Return strengthStr
    End Function

    ''' <summary>
    ''' Scores the password against the strength settings in session and maps the score to a label.
    ''' If bad-password checking is enabled and the password is on the bad list, the label is
    ''' replaced by the one indexed by BadPasswordStrengthIndicator, whatever the computed score.
    ''' For example, a score of 4 ("Excellent") with indicator 1 and a listed password returns
    ''' "Weak". An indicator outside 0 to 5 keeps the computed label.
    ''' </summary>
    Protected Function GetPasswordStrengthText2(ByVal strPassword As String) As String
        Dim maxScore As Integer = 0
        Dim strengthStr As String = ""
        Dim badPassword As String = ""

        maxScore = Passwordstate.Password.getPasswordStrength(strPassword, Session("CalculationWeightings"), Session("PreferredPasswordLength"), Session("MinimumLowerCaseCharacters"), Session("MinimumNumericCharacters"), Session("MinimumSymbolCharacters"), Session("MinimumUpperCaseCharacters"), Session("RequiresUpperAndLowerCase"))

        Select Case maxScore
            Case 0
                strengthStr = "Very Poor"
            Case 1
                strengthStr = "Weak"
            Case 2
                strengthStr = "Average"
            Case 3
                strengthStr = "Strong"
            Case 4
                strengthStr = "Excellent"
        End Select

        If Session("BadPasswordStrengthIndicator") <> 5 Then ' If set to 'Ignore Bad Passwords', no point checking
            badPassword = CheckForBadPasswords(strPassword)

            If badPassword <> "" Then
                Select Case Session("BadPasswordStrengthIndicator")
                    Case 0
                        strengthStr = "Very Poor"
                    Case 1
                        strengthStr = "Weak"
                    Case 2
                        strengthStr = "Average"
                    Case 3
                        strengthStr = "Strong"
                    Case 4
                        strengthStr = "Excellent"
                End Select
            End If
        End If

        Return strengthStr
    End Function

    ''' <summary>
    ''' Returns "True" on a match and an empty string otherwise. Both sides are lowercased, so
    ''' matching ignores case. In exact mode the whole password must equal a list entry. In the
    ''' other mode, any entry found inside the password matches: "Summer2024!" becomes
    ''' "summer2024!", which contains "summer". The loop stops at the first hit. An empty
    ''' badPasswordsArray always returns an empty string.
    ''' </summary>
    Protected Function CheckForBadPasswords(strPassword As String) As String
        Dim returnVal As String = ""
        strPassword = LCase(strPassword)

        If Session("UseRegExMatchingBadPasswords") = False Then
            If Not badPasswordsArray.IndexOf(strPassword) = -1 Then returnVal = "True"
        Else
            For Each item As String In badPasswordsArray
                If strPassword.Contains(LCase(item)) Then
                    returnVal = "True"
                    Exit For
                End If
            Next
        End If

        Return returnVal
    End Function

    ''' <summary>
    ''' Appends every BadPassword row, lowercased, to badPasswordsArray, which CheckForBadPasswords
    ''' then reads. The AjaxRequest handler calls it whenever the indicator is not "5". Longest
    ''' entries come first, so the substring loop tries them before shorter ones.
    ''' </summary>
    Sub ReturnBadPasswordsArray()
        ' The Using block disposes the connection even if the query throws, which also closes the
        ' reader.
        Using sqlConnection1 As New SqlConnection(ConfigurationManager.ConnectionStrings("PasswordstateConnectionString").ConnectionString)
            sqlConnection1.Open()

            Dim cmd As SqlCommand
            Dim reader As SqlDataReader
            Dim sqlQuery As String = "SELECT BadPassword FROM [BadPasswords] ORDER BY LEN(BadPassword) DESC"

            cmd = New SqlCommand(sqlQuery, sqlConnection1)
            reader = cmd.ExecuteReader()

            If reader.HasRows Then
                While reader.Read
                    badPasswordsArray.Add(LCase(reader("BadPassword").ToString()))
                End While
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Loads the grid data, then sets the LastUpdated column to show the short date plus the long
    ''' time of the user's culture, or of the session's default culture when none is set. For en-GB
    ''' this gives "{0:dd/MM/yyyy HH:mm:ss}". Passing False to CultureInfo ignores the server's
    ''' regional overrides, so the format comes from the culture defaults.
    ''' </summary>
    Protected Sub RadGrid1_NeedDataSource(ByVal source As Object, ByVal e As Telerik.Web.UI.GridNeedDataSourceEventArgs) Handles RadGrid1.NeedDataSource
        Get_RadGrid1_Data()

        Dim lastUpdatedColumn As GridBoundColumn = CType(RadGrid1.Columns.FindByUniqueName("LastUpdated"), GridBoundColumn)
        If Not Session("UserCultureInfo").ToString() = "" Then
            Dim userCulture As New System.Globalization.CultureInfo(Session("UserCultureInfo").ToString(), False)
            Dim dateAndTimeInfo As System.Globalization.DateTimeFormatInfo = userCulture.DateTimeFormat
            lastUpdatedColumn.DataFormatString = "{0:" + dateAndTimeInfo.ShortDatePattern + " " + dateAndTimeInfo.LongTimePattern + "}"
        Else
            Dim defaultCulture As New System.Globalization.CultureInfo(Session("CultureInfo").ToString(), False)
            Dim dateAndTimeInfo2 As System.Globalization.DateTimeFormatInfo = defaultCulture.DateTimeFormat
            lastUpdatedColumn.DataFormatString = "{0:" + dateAndTimeInfo2.ShortDatePattern + " " + dateAndTimeInfo2.LongTimePattern + "}"
        End If

        ' Registered on every data load, so the client-side loading animation is hidden once the
        ' grid has data.
        Dim hide As String
        hide = "HideLoadingAnimation();"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "myJavaScript", hide, True)
    End Sub

End Class
