' Applies the user's screen options, held in session, to the passwords grid (RadGrid1) and the
' recent activity grid (RadGrid2). It also filters the passwords grid by strength, copies a
' strength policy into session, and handles the add-password buttons and the grid layout combo
' boxes. The layout handlers change paging, save grid settings and rebind. When a page size is
' picked rather than "Save", they write it to session and persist every screen option through
' UpdateScreenOptions, which ApplyScreenOptions later reads back. The add buttons save filter
' state before a startup script opens the add window.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI
Imports System.Data.SqlClient
Imports System.Web
Imports Passwordstate

Partial Class passwords_Shared_viewpasswords
    Public Sub ApplyScreenOptions()
        ' A session value of "0" turns paging off; any other value becomes the page size, so "25"
        ' gives 25 rows per page.
        If Session("Passwords_Records") <> "0" Then
            RadGrid1.PageSize = Session("Passwords_Records")
            RadGrid1.AllowPaging = True
        Else

            RadGrid1.AllowPaging = False
        End If
        ' These session values are implicitly converted to Boolean when assigned.
        RadGrid1.ShowHeader = Session("Passwords_ShowHeader")
        RadGrid1.AllowFilteringByColumn = Session("Passwords_ShowFilters")

        If Session("RecentActivity_Visible") = True Then ' to ensure user has permission to see grid before making database call to load it
            GridSetting.LoadGridSettings("RecentActivity", Session("ScreenResolution"), RadGrid2)
        End If
        ' Paging for the recent activity grid is set whether or not its settings were loaded
        ' above.
        If Session("RecentActivity_Records") <> "0" Then
            RadGrid2.PageSize = Session("RecentActivity_Records")
            RadGrid2.AllowPaging = True
        Else
            RadGrid2.AllowPaging = False
        End If
        RadGrid2.ShowHeader = Session("RecentActivity_ShowHeader")

        ChartPanel.Visible = Session("Charts_Visible")
        ' An empty theme falls back to "blueopal" and is written back to session, so later reads
        ' and UpdateScreenOptions calls see the default.
        If Session("PieChartTheme") = "" Then
            Session("PieChartTheme") = "blueopal"
        End If
        graphStyle.Text = Session("PieChartTheme")

        If Session("Charts_Visible") = True Then ' to ensure we only call this JavaScript method if charts are visible                    
            Dim an_Script As String = "displayCharts();"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "JavaScript", an_Script, True)
        End If
    End Sub

    ''' <summary>
    ''' Maps a strength label to its stored number, for example "Strong" to "3". It builds a single
    ''' equality expression, turns it into a filter string with RadFilterSqlQueryProvider and sets
    ''' that as the grid's filter. A label outside the five cases leaves the compared value as "".
    ''' </summary>
    Public Sub FilterByPasswordStrength(ByVal PasswordStrength As String)

        Dim ExpressionItem As RadFilterEqualToFilterExpression(Of String)

        Dim strength As String = ""

        RadFilter1.RootGroup.GroupOperation = RadFilterGroupOperation.Or
        ExpressionItem = New RadFilterEqualToFilterExpression(Of String)("PasswordStrength")
        RadFilter1.RootGroup.AddExpression(ExpressionItem) ' This is a silly method on RadFilter object, as you set a default value, then override it with a new value (in this case ""), so we have to clear the value that was added, unfortunately

        Dim queryProvider As RadFilterSqlQueryProvider
        Select Case PasswordStrength
            Case "Very Poor"
                strength = "0"
            Case "Weak"
                strength = "1"
            Case "Average"
                strength = "2"
            Case "Strong"
                strength = "3"
            Case "Excellent"
                strength = "4"
        End Select
        ExpressionItem.Value = strength
        queryProvider = New RadFilterSqlQueryProvider()
        ' ProcessGroup walks the root group and leaves the generated filter text in Result.
        queryProvider.ProcessGroup(RadFilter1.RootGroup)
        RadGrid1.MasterTableView.FilterExpression = queryProvider.Result

        ' Only the grid keeps the filter, so the root group is emptied and the next call starts
        ' with one expression again.
        RadFilter1.RootGroup.Expressions.Clear()

    End Sub

    ''' <summary>
    ''' Stores Password Strength Policy values into Session variables
    ''' </summary>
    ''' <param name="PasswordStrengthPolicyID">ID of the Password Strength Policy</param>
    ''' <remarks></remarks>
    Sub QueryPasswordStrengthPolicy(ByVal PasswordStrengthPolicyID As Integer)

        Dim dt_PasswordStrengthPolicies As New DataTable
        dt_PasswordStrengthPolicies = PasswordStrengthPolicy.QueryPasswordStrengthPolicy(PasswordStrengthPolicyID)

        Dim row As DataRow
        ' With no matching policy, the calling page and method are recorded in session before
        ' redirecting to the not-found page.
        If dt_PasswordStrengthPolicies.Rows.Count = 0 Then
            HttpContext.Current.Session("FunctionCall") = "Page = " & Me.Page.Request.Url.AbsolutePath & ", Method = " & System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Passing False does not end the response here, so the method goes on to the table
            ' cleanup below.
            Response.Redirect("/error/recordnotfound.aspx", False)

        Else

            ' Each row overwrites the same session keys, so if several rows come back the last
            ' one's values remain.
            For Each row In dt_PasswordStrengthPolicies.Rows

                Session("MinimumLowerCaseCharacters") = row("MinimumLowerCaseCharacters")
                Session("MinimumUpperCaseCharacters") = row("MinimumUpperCaseCharacters")
                Session("MinimumNumericCharacters") = row("MinimumNumericCharacters")
                Session("MinimumSymbolCharacters") = row("MinimumSymbolCharacters")
                Session("PreferredPasswordLength") = row("PreferredPasswordLength")
                Session("RequiresUpperAndLowerCase") = row("RequiresUpperAndLowerCase")
                Session("CalculationWeightings") = row("CalculationWeightings")
                Session("PasswordStrengthCompliance") = row("PasswordStrengthCompliance")
                Session("ComplianceMandatory") = row("ComplianceMandatory")

            Next

        End If

        dt_PasswordStrengthPolicies.Clear()
        dt_PasswordStrengthPolicies.Dispose()
        dt_PasswordStrengthPolicies = Nothing

    End Sub

#Region "AddButton"

    ''' <summary>
    ''' Opens the add-password window, telling it whether the Export action is currently enabled in
    ''' the admin actions list.
    ''' </summary>
    Protected Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddButton.Click

        ' Whether the Export item is enabled is passed on to the add page as "True" or "False" in
        ' the query string.
        Dim ButtonState As Boolean = ListAdminActionsComboBox.FindItemByValue("Export").Enabled

        SaveGridFilterState() ' Must call this method here, so that items are added and save to the database table
        Dim an_Script As String
        Dim QueryString As String = "/passwords/shared/addpassword.aspx?AllowExport=" & ButtonState
        ' The URL is embedded in single quotes as the argument of a client-side function run when
        ' the page loads.
        an_Script = "OpenAddEditPasswordWindow('" & QueryString & "');"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", an_Script, True)

    End Sub

#End Region

#Region "AddButton2"

    ''' <summary>
    ''' Same steps as AddButton_Click, but the Export state comes from the second admin actions
    ''' list.
    ''' </summary>
    Protected Sub AddButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddButton2.Click

        Dim ButtonState As Boolean = ListAdminActionsComboBox2.FindItemByValue("Export").Enabled

        SaveGridFilterState() ' Must call this method here, so that items are added and save to the database table
        Dim an_Script As String
        Dim QueryString As String = "/passwords/shared/addpassword.aspx?AllowExport=" & ButtonState
        an_Script = "OpenAddEditPasswordWindow('" & QueryString & "');"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "OpenWindow", an_Script, True)

    End Sub

#End Region

#Region "GridActionsComboBox"

    ''' <summary>
    ''' The selected value is "0" (no paging), "Save" (keep the current size and save the layout) or
    ''' a page size. For "50", PageSize becomes 50, settings are saved with "50", and "50" is stored
    ''' in session and in the user's screen options. For "Save", the current PageSize is saved with
    ''' the layout, but the session value and the screen options stay unchanged.
    ''' </summary>
    Protected Sub GridActionsComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.Web.UI.RadComboBoxSelectedIndexChangedEventArgs) Handles GridActionsComboBox.SelectedIndexChanged

        Dim strNewPageSizeValue As String = GridActionsComboBox.SelectedValue
        Dim selectedAction As String = strNewPageSizeValue

        Select Case strNewPageSizeValue
            Case "0"
                RadGrid1.AllowPaging = False
            Case "Save"
                strNewPageSizeValue = RadGrid1.PageSize
            Case Else
                RadGrid1.AllowPaging = True
                ' Any value other than "0" or "Save" must convert to an integer page size.
                RadGrid1.PageSize = strNewPageSizeValue
        End Select

        ' Layout settings are stored per password list and per screen resolution.
        GridSetting.SaveGridSettings("Passwords_" & Session("PasswordListID"), Session("ScreenResolution"), RadGrid1, strNewPageSizeValue)
        ' The grid returns to the first page so it does not land past the last page after the size
        ' changes.
        RadGrid1.CurrentPageIndex = 0
        RadGrid1.Rebind()
        ' The combo goes back to its prompt value so the same action can be chosen again on a
        ' later postback.
        GridActionsComboBox.SelectedValue = "Grid Layout Actions..."

        If selectedAction <> "Save" Then
            Session("Passwords_Records") = strNewPageSizeValue
            ' All nine screen option values are passed from session, so only the one just changed
            ' differs from what was stored before.
            Passwordstate.User.UpdateScreenOptions(Session("Passwords_Records"), Session("Passwords_ShowHeader"), Session("Passwords_ShowFilters"), Session("RecentActivity_Records"), Session("RecentActivity_ShowHeader"), Session("RecentActivity_Visible"), Session("Charts_Visible"), Session("PagerStyle"), Session("PieChartTheme"))
        End If

        Dim an_Script As String = "displayPopupMessage('Grid Settings Successfully Saved.');"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "runJavaScript", an_Script, True)

    End Sub

#End Region

#Region "GridActionsComboBox2"

    ''' <summary>
    ''' Duplicates GridActionsComboBox_SelectedIndexChanged for a second combo box that also drives
    ''' RadGrid1.
    ''' </summary>
    Protected Sub GridActionsComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.Web.UI.RadComboBoxSelectedIndexChangedEventArgs) Handles GridActionsComboBox2.SelectedIndexChanged

        Dim strNewPageSizeValue As String = GridActionsComboBox2.SelectedValue
        Dim selectedAction As String = strNewPageSizeValue

        Select Case strNewPageSizeValue
            Case "0"
                RadGrid1.AllowPaging = False
            Case "Save"
                strNewPageSizeValue = RadGrid1.PageSize
            Case Else
                RadGrid1.AllowPaging = True
                RadGrid1.PageSize = strNewPageSizeValue
        End Select

        GridSetting.SaveGridSettings("Passwords_" & Session("PasswordListID"), Session("ScreenResolution"), RadGrid1, strNewPageSizeValue)
        RadGrid1.CurrentPageIndex = 0
        RadGrid1.Rebind()
        GridActionsComboBox2.SelectedValue = "Grid Layout Actions..."

        If selectedAction <> "Save" Then
            Session("Passwords_Records") = strNewPageSizeValue
            Passwordstate.User.UpdateScreenOptions(Session("Passwords_Records"), Session("Passwords_ShowHeader"), Session("Passwords_ShowFilters"), Session("RecentActivity_Records"), Session("RecentActivity_ShowHeader"), Session("RecentActivity_Visible"), Session("Charts_Visible"), Session("PagerStyle"), Session("PieChartTheme"))
        End If

        Dim an_Script As String = "displayPopupMessage('Grid Settings Successfully Saved.');"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "runJavaScript", an_Script, True)

    End Sub

#End Region

#Region "GridActionsComboBox3"

    ''' <summary>
    ''' Handles layout actions for the recent activity grid, whose settings are saved under one
    ''' fixed key rather than per password list.
    ''' </summary>
    Protected Sub GridActionsComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.Web.UI.RadComboBoxSelectedIndexChangedEventArgs) Handles GridActionsComboBox3.SelectedIndexChanged

        Dim strNewPageSizeValue As String = GridActionsComboBox3.SelectedValue
        Dim selectedAction As String = strNewPageSizeValue

        Select Case strNewPageSizeValue
            Case "0"
                RadGrid2.AllowPaging = False
            Case "Save"
                strNewPageSizeValue = RadGrid2.PageSize
            Case Else
                RadGrid2.AllowPaging = True
                RadGrid2.PageSize = strNewPageSizeValue
        End Select

        ' The grid's PageSize is passed here rather than the selected value, so choosing "0" saves
        ' the previous size while session below receives "0".
        GridSetting.SaveGridSettings("RecentActivity", Session("ScreenResolution"), RadGrid2, RadGrid2.PageSize)
        RadGrid2.CurrentPageIndex = 0
        RadGrid2.Rebind()
        GridActionsComboBox3.SelectedValue = "Grid Layout Actions..."

        If selectedAction <> "Save" Then
            ' This stores "0" or the chosen size, which ApplyScreenOptions reads for RadGrid2 on
            ' later loads.
            Session("RecentActivity_Records") = strNewPageSizeValue
            Passwordstate.User.UpdateScreenOptions(Session("Passwords_Records"), Session("Passwords_ShowHeader"), Session("Passwords_ShowFilters"), Session("RecentActivity_Records"), Session("RecentActivity_ShowHeader"), Session("RecentActivity_Visible"), Session("Charts_Visible"), Session("PagerStyle"), Session("PieChartTheme"))
        End If

        Dim an_Script As String = "displayPopupMessage('Grid Settings Successfully Saved.');"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "runJavaScript", an_Script, True)

    End Sub

#End Region

End Class
