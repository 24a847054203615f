Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
























    ''' <summary>
    ''' Builds hidden server controls for the password list page: checkboxes named after password
    ''' fields and numbered generic fields, and textboxes whose default text is a numbered generic
    ''' field name, with whitespace literals between them. Each control builder follows one order:
    ''' create the control, store it in its page field, apply the page's stylesheet skin, set its
    ''' ID, set Visible to False, set any default text, pass it to __PageInspector_SetTraceData, and
    ''' return it for the caller to add to a parent. Because every control here is hidden, none of
    ''' them renders HTML and the browser never posts values for them; only the whitespace literals
    ''' reach the output.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control699() As Global.System.Web.UI.LiteralControl
        ' A line break and eight spaces of indentation; this and the matching literals below carry
        ' only whitespace and are returned for the caller to place between the hidden controls.
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169413, 10, True})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField2_Visible() As Global.System.Web.UI.WebControls.CheckBox
        ' The checkbox goes into the GenericField2_Visible field first, so the field and the
        ' control later added to the tree are one object and a change through either is the same
        ' change.
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.GenericField2_Visible = __ctrl
        ' ApplyStyleSheetSkin(Me) applies the page's stylesheet theme skin for CheckBox first, so
        ' every explicit assignment after it takes precedence over the skin's values.
        __ctrl.ApplyStyleSheetSkin(Me)
        ' A lookup by the name GenericField2_Visible finds this same control, so the ID and the
        ' field name are kept equal.
        __ctrl.ID = "GenericField2_Visible"
        ' With Visible False the checkbox renders no HTML, so the browser never posts a Checked
        ' value for it; while hidden, its state changes only through server code.
        __ctrl.Visible = False
        ' The checkbox and fixed numbers are handed to the page's trace helper; the returned
        ' control is the same whatever the helper does with them.
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169423, 74, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control700() As Global.System.Web.UI.LiteralControl
        ' Same eight-space whitespace as the other separators; it still renders even though the
        ' controls around it are hidden.
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169497, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Same steps as the GenericField2 builder; only the field, the ID and the numbers passed to
    ''' the trace helper change.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField3_Visible() As Global.System.Web.UI.WebControls.CheckBox
        ' The GenericField3_Visible field receives the control before any property is set on it.
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.GenericField3_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField3_Visible"
        ' Hidden from the start; nothing in this builder sets Checked, so it keeps the CheckBox
        ' default of False until other code sets it.
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169507, 74, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control701() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169581, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField4 checkbox, built by the same create, store, skin, name, hide sequence.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField4_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.GenericField4_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField4_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169591, 74, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control702() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169665, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField5 checkbox; as with the rest, the page field is assigned before the ID, so the
    ''' field is never Nothing once this builder has run.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField5_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.GenericField5_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField5_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169675, 74, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control703() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169749, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField6 checkbox, again hidden and unchecked by default.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField6_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.GenericField6_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField6_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169759, 74, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control704() As Global.System.Web.UI.LiteralControl
        ' One more whitespace separator, identical in content to the others.
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169833, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField7 checkbox with the same hidden, unchecked starting state.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField7_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.GenericField7_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField7_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169843, 74, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control705() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169917, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField8 checkbox; only server code can set its Checked value while it stays hidden.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField8_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.GenericField8_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField8_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 169927, 74, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control706() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170001, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField9 checkbox, one more in the numbered run that ends with GenericField10 below.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField9_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.GenericField9_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField9_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170011, 74, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control707() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170085, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField10 closes the numbered checkbox run; its ID gains a second digit but follows the
    ''' same GenericFieldN_Visible pattern.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField10_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.GenericField10_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField10_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170095, 75, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control708() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170170, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' From here the checkboxes are named after fixed password fields rather than numbered generic
    ''' fields, but they are built exactly the same way and also start hidden and unchecked.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlAccountType_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.AccountType_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "AccountType_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170180, 72, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control709() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170252, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' URL checkbox; only the field, the ID and the trace numbers distinguish this builder from the
    ''' AccountType one above.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlURL_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.URL_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "URL_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170262, 64, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control710() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170326, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Password checkbox; like the others it holds no text, only a hidden Checked flag that starts
    ''' False.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPassword_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.Password_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Password_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170336, 69, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control711() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170405, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' PasswordStrength checkbox, built the same way as the Password one above it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPasswordStrength_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.PasswordStrength_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "PasswordStrength_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170415, 77, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control712() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170492, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' ExpiryDate checkbox, hidden and unchecked until other code changes it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlExpiryDate_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.ExpiryDate_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ExpiryDate_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170502, 71, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control713() As Global.System.Web.UI.LiteralControl
        ' Whitespace only; like every separator here it is built fresh on each call and has no
        ' page field.
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170573, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Notes checkbox, the last checkbox built in this block before the label textboxes start.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNotes_Visible() As Global.System.Web.UI.WebControls.CheckBox
        Dim __ctrl As Global.System.Web.UI.WebControls.CheckBox = New Global.System.Web.UI.WebControls.CheckBox()
        Me.Notes_Visible = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Notes_Visible"
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170583, 66, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control714() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170649, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Textboxes now replace checkboxes: each holds a text value instead of a flag, is hidden in
    ''' the same way and is stored in a matching _Label field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField1_Label() As Global.System.Web.UI.WebControls.TextBox
        ' A TextBox rather than a CheckBox; it is stored in GenericField1_Label before the skin,
        ' ID, visibility and text are applied.
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.GenericField1_Label = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField1_Label"
        ' Hidden, so the textbox renders nothing and the browser cannot send back an edited value;
        ' its Text changes only through server code.
        __ctrl.Visible = False
        ' The default Text is the field's own generic name: reading GenericField1_Label.Text
        ' before anything changes it gives "GenericField1"; being set after ApplyStyleSheetSkin,
        ' it overrides any text a skin might supply.
        __ctrl.Text = "GenericField1"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170659, 104, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control715() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170763, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField2 label, defaulting to "GenericField2".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField2_Label() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.GenericField2_Label = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField2_Label"
        __ctrl.Visible = False
        __ctrl.Text = "GenericField2"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170773, 104, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control716() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170877, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField3 label; label N defaults to the text "GenericFieldN", so this one starts as
    ''' "GenericField3".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField3_Label() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.GenericField3_Label = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField3_Label"
        __ctrl.Visible = False
        __ctrl.Text = "GenericField3"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170887, 104, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control717() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 170991, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField4 label, hidden with default text "GenericField4".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField4_Label() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.GenericField4_Label = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField4_Label"
        __ctrl.Visible = False
        __ctrl.Text = "GenericField4"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171001, 104, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control718() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171105, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField5 label, following the same default-text rule.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField5_Label() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.GenericField5_Label = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField5_Label"
        __ctrl.Visible = False
        __ctrl.Text = "GenericField5"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171115, 104, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control719() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171219, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField6 label; its Text starts as "GenericField6" until other code assigns a different
    ''' name.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField6_Label() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.GenericField6_Label = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField6_Label"
        __ctrl.Visible = False
        __ctrl.Text = "GenericField6"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171229, 104, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control720() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171333, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField7 label, same construction as the ones above.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField7_Label() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.GenericField7_Label = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField7_Label"
        __ctrl.Visible = False
        __ctrl.Text = "GenericField7"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171343, 104, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control721() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171447, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField8 label, default text "GenericField8".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField8_Label() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.GenericField8_Label = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField8_Label"
        __ctrl.Visible = False
        __ctrl.Text = "GenericField8"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171457, 104, False})
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control722() As Global.System.Web.UI.LiteralControl
        ' Another line break and eight spaces, identical to the other separators.
        Dim __ctrl As Global.System.Web.UI.LiteralControl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171561, 10, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' GenericField9 label, the last control built in this block; its hidden Text starts as
    ''' "GenericField9".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGenericField9_Label() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox = New Global.System.Web.UI.WebControls.TextBox()
        Me.GenericField9_Label = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GenericField9_Label"
        __ctrl.Visible = False
        __ctrl.Text = "GenericField9"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 171571, 104, False})
        Return __ctrl
    End Function
End Class
End Namespace
