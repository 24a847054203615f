Imports Telerik.Web.UI

Namespace ASP

    Partial Public Class passwords_shared_viewpasswords_aspx
        ''' <summary>
        ''' Writes the contents of the head script block. It writes literal script text, stored text
        ''' chunks via WriteUTF8ResourceString, and per-request values taken from Session, the query
        ''' string and RadAjaxManager1.ClientID. Each written segment sits between a
        ''' __PageInspector_BeginRenderTracing and an EndRenderTracing call. Inside each If, the
        ''' body ends with a Begin that the next End closes, whichever path runs. That keeps the
        ''' calls paired whether or not a branch is taken.
        ''' </summary>
        Private Sub __RenderRadCodeBlock1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 2630, 63, True})
            ' Opens the script element and starts a JavaScript string literal. The session value
            ' written next becomes the PasswordListID variable.
            __w.Write(vbCrLf & "<script type=""text/javascript"">" & vbCrLf & vbCrLf & "    var PasswordListID = '")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 2693, 31, False})
            ' Session("PasswordListID") is written as is, between the opening quote above and the
            ' text that follows.
            __w.Write(Session("PasswordListID"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 2724, 2093, True})
            ' WriteUTF8ResourceString writes a stored block of script text selected by its numeric
            ' arguments, rather than an inline string.
            Me.WriteUTF8ResourceString(__w, 789, 2094, False)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 4817, 57, False})
            ' Runs only when the RefreshTree query value equals "True". A missing key yields
            ' Nothing, which does not equal "True", so the block is skipped.
            If (Request.QueryString("RefreshTree") = "True") Then
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 4874, 171, True})
                ' Emits a call to RefreshPasswordsTree on the parent window, passing the current
                ' list ID, so the containing frame refreshes its tree.
                __w.Write(vbCrLf & "                //Path is up to /defaultshell.aspx, down to /navshell.aspx, then down to /navigation/passwords.aspx" & vbCrLf & "                window.parent.RefreshPasswordsTree('")
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 5045, 31, False})
                __w.Write(Session("PasswordListID"))
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 5076, 17, True})
                __w.Write("');" & vbCrLf & "            ")
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 5093, 176, False})
            End If
            ' The tour popup script is emitted only when PassiveNode is False, ShowTour is True
            ' and DisableGuidedTour is the string "False". AndAlso skips the right-hand pair when
            ' PassiveNode is not False. Inside the parentheses, And evaluates both session
            ' comparisons.
            If Session("PassiveNode") = False AndAlso (Session("ShowTour") = True And Session("DisableGuidedTour") = "False") Then
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 5269, 145, True})
                __w.Write(vbCrLf & "                //Opening the tour popup window" & vbCrLf & "                top.openMyRadWindow('/help/tips/viewtour.aspx', 615, 390);" & vbCrLf & vbCrLf & "                ")
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 5414, 40, False})
            End If
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 5454, 156, True})
            ' Starts the permalink handling. The ViewPassword query value is placed into a quoted
            ' JavaScript variable.
            __w.Write(vbCrLf & vbCrLf & "            //If the passed URL is for a Password Permalink, we need to open the Edit Popup screen as appropriate." & vbCrLf & "            var viewPasswordLink = '")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 5610, 40, False})
            ' JavaScriptStringEncode escapes quotes and backslashes, so the value stays inside the
            ' '...' literal it is written into.
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request.QueryString("ViewPassword")))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 5650, 88, True})
            ' The edit popup opens only when the encoded value is exactly the lowercase string
            ' true.
            __w.Write("';" & vbCrLf & "            if (viewPasswordLink == 'true') {" & vbCrLf & "                var myQueryString = '")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 5738, 37, False})
            ' The entire request query string is passed along. For example,
            ' ?ViewPassword=true&PasswordID=5 yields the popupURL
            ' /passwords/shared/editpassword.aspx?ViewPassword=true&PasswordID=5, so the edit page
            ' receives every parameter this page got.
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request.QueryString.ToString()))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 5775, 253, True})
            __w.Write("';" & vbCrLf & "                var popupURL = '/passwords/shared/editpassword.aspx?' + myQueryString;" & vbCrLf & "                OpenAddEditPasswordWindow(popupURL, 720, 550);" & vbCrLf & "            }" & vbCrLf & vbCrLf & "           //Display the popup guide if we need to" & vbCrLf & "           var ShowGuide = '")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 6028, 49, False})
            ' Session("ShowGuide") goes through HtmlEncode rather than JavaScriptStringEncode. The
            ' script therefore sees HTML entities for characters such as & and <.
            __w.Write(System.Web.HttpUtility.HtmlEncode(Session("ShowGuide")))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 6077, 6497, True})
            Me.WriteUTF8ResourceString(__w, 2883, 6498, False)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 12574, 43, False})
            ' Writes Session("NavigatedFromAdministration") directly into the surrounding script
            ' text.
            __w.Write(Session("NavigatedFromAdministration"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 12617, 2905, True})
            Me.WriteUTF8ResourceString(__w, 9381, 2905, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 15522, 31, False})
            ' The rendered client ID of RadAjaxManager1 is written into the script here and at
            ' several later points. Renaming or moving that control changes the ID string, and
            ' every use picks up the new value automatically.
            __w.Write(RadAjaxManager1.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 15553, 495, True})
            Me.WriteUTF8ResourceString(__w, 12286, 495, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 16048, 31, False})
            __w.Write(RadAjaxManager1.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 16079, 329, True})
            Me.WriteUTF8ResourceString(__w, 12781, 329, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 16408, 31, False})
            __w.Write(RadAjaxManager1.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 16439, 107, True})
            ' The literal begins with the closing quote and parenthesis after the client ID, then
            ' calls ajaxRequest(arg3). The ID therefore sits inside a quoted lookup whose result
            ' receives the ajax request. The same literal then starts filterUserID.
            __w.Write(""").ajaxRequest(arg3);" & vbCrLf & "    }" & vbCrLf & vbCrLf & "    function filterUserID(UserID) {" & vbCrLf & "        var RecentActivity_Visible = '")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 16546, 39, False})
            ' Session("RecentActivity_Visible") becomes the RecentActivity_Visible string used
            ' inside filterUserID.
            __w.Write(Session("RecentActivity_Visible"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 16585, 287, True})
            Me.WriteUTF8ResourceString(__w, 13110, 287, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 16872, 31, False})
            __w.Write(RadAjaxManager1.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 16903, 880, True})
            Me.WriteUTF8ResourceString(__w, 13397, 881, False)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 17783, 31, False})
            ' The list ID is written into the script again for the stored script chunk that
            ' follows.
            __w.Write(Session("PasswordListID"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 17814, 4620, True})
            Me.WriteUTF8ResourceString(__w, 14278, 4626, False)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 22434, 59, False})
            ' ToString() is called on the session value directly, so the AutoHidePasswords entry
            ' is expected to be present. Only a non-empty value emits the timeout line.
            If Session("AutoHidePasswords").ToString() <> "" Then
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 22493, 42, True})
                ' The session value goes into parseInt and is multiplied by 1000. For example,
                ' "30" gives timeOutValue = 30 * 1000 = 30000.
                __w.Write(vbCrLf & "                timeOutValue = parseInt(")
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 22535, 34, False})
                __w.Write(Session("AutoHidePasswords"))
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 22569, 23, True})
                __w.Write(") * 1000;" & vbCrLf & "            ")
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 22592, 107, False})
            End If
            ' Same precondition and test for AutoHidePasswordsComplexity. When it is non-empty,
            ' its value is placed between two stored script chunks.
            If Session("AutoHidePasswordsComplexity").ToString() <> "" Then
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 22699, 343, True})
                Me.WriteUTF8ResourceString(__w, 18904, 343, True)
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 23042, 43, False})
                __w.Write(Session("AutoHidePasswordsComplexity"))
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 23085, 946, True})
                Me.WriteUTF8ResourceString(__w, 19247, 946, True)
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 24031, 101, False})
            End If
            ' Same pattern for AutoHidePasswordsLength. All three AutoHide checks are independent,
            ' so any combination of the blocks can appear.
            If Session("AutoHidePasswordsLength").ToString() <> "" Then
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 24132, 337, True})
                Me.WriteUTF8ResourceString(__w, 20193, 337, True)
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 24469, 39, False})
                __w.Write(Session("AutoHidePasswordsLength"))
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 24508, 677, True})
                Me.WriteUTF8ResourceString(__w, 20530, 677, True)
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 25185, 12, False})
            End If
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 25197, 3748, True})
            ' Stored script chunk that follows the optional AutoHide blocks and comes before the
            ' last list ID insertion.
            Me.WriteUTF8ResourceString(__w, 21207, 3748, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 28945, 30, False})
            ' Fourth insertion of Session("PasswordListID"), again written as is.
            __w.Write(Session("PasswordListID"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 28975, 1712, True})
            ' Final stored script chunk.
            Me.WriteUTF8ResourceString(__w, 24955, 1712, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        ''' <summary>
        ''' Builds the Head1 HtmlHead element and stores it in its field. Its children are added in
        ''' this order: three link elements, a literal, the title, the litHead Literal, a code
        ''' block, another literal, and RadCodeBlock1 last. The order of AddParsedSubObject calls is
        ''' the order of the markup inside head.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlHead1() As System.Web.UI.HtmlControls.HtmlHead
            Dim headControl As System.Web.UI.HtmlControls.HtmlHead = New System.Web.UI.HtmlControls.HtmlHead("head")
            Me.Head1 = headControl
            headControl.ID = "Head1"
            Dim linkControl3 As System.Web.UI.HtmlControls.HtmlLink = Me.__BuildControl__control3()
            Dim linkControl4, linkControl5 As System.Web.UI.HtmlControls.HtmlLink
            Dim literalControl6 As System.Web.UI.LiteralControl
            Dim titleControl As System.Web.UI.HtmlControls.HtmlTitle
            Dim headLiteral As System.Web.UI.WebControls.Literal
            Dim codeBlockControl8 As RadCodeBlock
            Dim literalControl9 As System.Web.UI.LiteralControl
            Dim radCodeBlock1Control As RadCodeBlock
            ' Children are added through IParserAccessor, the same path the page parser uses, so
            ' HtmlHead receives them as ordinary child controls.
            Dim parser As System.Web.UI.IParserAccessor = CType(headControl, System.Web.UI.IParserAccessor)
            parser.AddParsedSubObject(linkControl3)
            linkControl4 = Me.__BuildControl__control4()
            parser.AddParsedSubObject(linkControl4)
            linkControl5 = Me.__BuildControl__control5()
            parser.AddParsedSubObject(linkControl5)
            literalControl6 = Me.__BuildControl__control6()
            parser.AddParsedSubObject(literalControl6)
            titleControl = Me.__BuildControl__control7()
            parser.AddParsedSubObject(titleControl)
            headLiteral = Me.__BuildControllitHead()
            parser.AddParsedSubObject(headLiteral)
            codeBlockControl8 = Me.__BuildControl__control8()
            parser.AddParsedSubObject(codeBlockControl8)
            literalControl9 = Me.__BuildControl__control9()
            parser.AddParsedSubObject(literalControl9)
            radCodeBlock1Control = Me.__BuildControlRadCodeBlock1()
            ' RadCodeBlock1 is added last, after the title and links.
            parser.AddParsedSubObject(radCodeBlock1Control)
            Me.__PageInspector_SetTraceData(New Object() {headControl, Nothing, 271, 30448, False})
            Return headControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control10() As System.Web.UI.LiteralControl
            ' The body tag is emitted as literal text, so body is not a server control here. Its
            ' id and class can only change by editing this string.
            Dim literalControl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "<body id=""body"" class=""PageBackground"">" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literalControl, Nothing, 30719, 47, True})
            Return literalControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control11() As System.Web.UI.LiteralControl
            ' Whitespace literal inside the body, ahead of the script manager.
            Dim literalControl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("    " & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literalControl, Nothing, 30811, 10, True})
            Return literalControl
        End Function

        ''' <summary>
        ''' Builds the Telerik script manager and stores it in RadScriptManager1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlRadScriptManager1() As RadScriptManager
            Dim scriptManager As RadScriptManager = New RadScriptManager()
            Me.RadScriptManager1 = scriptManager
            scriptManager.ID = "RadScriptManager1"
            ' AsyncPostBackTimeout is in seconds. 3600 lets an asynchronous postback run for up to
            ' an hour before the client reports a timeout.
            scriptManager.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {scriptManager, Nothing, 30821, 119, False})
            Return scriptManager
        End Function

    End Class
End Namespace
