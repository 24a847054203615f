Partial Public Class passwords_Shared_viewpasswords
    '''<summary>
    '''SiteLocationLabel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SiteLocationLabel As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''SharedPrivateImage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SharedPrivateImage As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''SharedPrivateLabel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SharedPrivateLabel As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''PermissionsLabel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PermissionsLabel As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''ViewGuideImage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ViewGuideImage As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''ViewGuideButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ViewGuideButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''PasswordStrengthImage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PasswordStrengthImage As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''PasswordStrengthButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PasswordStrengthButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''GridHeaderInformation control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridHeaderInformation As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''RadCodeBlock2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RadCodeBlock2 As Global.Telerik.Web.UI.RadCodeBlock

    '''<summary>
    '''AddButton2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AddButton2 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''ModifyActions2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ModifyActions2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''DocumentsButton2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DocumentsButton2 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''PermalinkButton2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PermalinkButton2 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''GridActionsComboBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridActionsComboBox2 As Global.Telerik.Web.UI.RadComboBox

    '''<summary>
    '''GridActions2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridActions2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''ListAdminActionsComboBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ListAdminActionsComboBox2 As Global.Telerik.Web.UI.RadComboBox

    '''<summary>
    '''ListAdminActions2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ListAdminActions2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''ActionsToolbar2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ActionsToolbar2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''ActionsToolbarPanel2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ActionsToolbarPanel2 As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''RadGrid1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RadGrid1 As Global.Telerik.Web.UI.RadGrid

    '''<summary>
    '''PasswordsPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PasswordsPanel As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''AddButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AddButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''ModifyActions control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ModifyActions As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''DocumentsButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DocumentsButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''PermalinkButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PermalinkButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''GridActionsComboBox control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridActionsComboBox As Global.Telerik.Web.UI.RadComboBox

    '''<summary>
    '''GridActions control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridActions As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''ListAdminActionsComboBox control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ListAdminActionsComboBox As Global.Telerik.Web.UI.RadComboBox

    '''<summary>
    '''ListAdminActions control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ListAdminActions As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''ActionsToolbar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ActionsToolbar As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''ActionsToolbarPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ActionsToolbarPanel As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''RecentyActivityImage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RecentyActivityImage As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''ImageButton1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ImageButton1 As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''ClearFilterButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ClearFilterButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''RadGrid2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RadGrid2 As Global.Telerik.Web.UI.RadGrid

    '''<summary>
    '''RefreshAuditingButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RefreshAuditingButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''GridActionsComboBox3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridActionsComboBox3 As Global.Telerik.Web.UI.RadComboBox

    '''<summary>
    '''GridActions3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GridActions3 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''RecentActivityPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RecentActivityPanel As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''ChartPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChartPanel As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''MainPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MainPanel As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''RadCodeBlock4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RadCodeBlock4 As Global.Telerik.Web.UI.RadCodeBlock

    '''<summary>
    '''UserName_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UserName_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''Description_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Description_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField1_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField1_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField2_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField2_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField3_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField3_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField4_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField4_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField5_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField5_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField6_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField6_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField7_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField7_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField8_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField8_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField9_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField9_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField10_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField10_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''AccountType_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AccountType_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''URL_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents URL_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''Password_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Password_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''PasswordStrength_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PasswordStrength_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''ExpiryDate_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ExpiryDate_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''Notes_Visible control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Notes_Visible As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''GenericField1_Label control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField1_Label As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField2_Label control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField2_Label As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField3_Label control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField3_Label As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField4_Label control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField4_Label As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField5_Label control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField5_Label As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField6_Label control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField6_Label As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField7_Label control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField7_Label As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField8_Label control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField8_Label As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField9_Label control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField9_Label As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField10_Label control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField10_Label As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField1FieldType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField1FieldType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField2FieldType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField2FieldType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField3FieldType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField3FieldType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField4FieldType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField4FieldType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField5FieldType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField5FieldType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField6FieldType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField6FieldType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField7FieldType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField7FieldType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField8FieldType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField8FieldType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField9FieldType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField9FieldType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''GenericField10FieldType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenericField10FieldType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''PasswordAuditingFilter control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PasswordAuditingFilter As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TheValue control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheValue As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''ObjectID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ObjectID As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''ObjectValue control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ObjectValue As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''PasswordID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PasswordID As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''graphStyle control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents graphStyle As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''ExportButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ExportButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''ExportPasswordStrengthButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ExportPasswordStrengthButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''ExportHistoryButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ExportHistoryButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''ExportPermissionsButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ExportPermissionsButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''EnumeratedPermissionsButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EnumeratedPermissionsButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''ExportHaveIBeenPwnedButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ExportHaveIBeenPwnedButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''OneTimeAccessButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents OneTimeAccessButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''GetValueButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GetValueButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''hiddenPasswordField control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hiddenPasswordField As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''AddAuditLink control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AddAuditLink As Global.System.Web.UI.HtmlControls.HtmlAnchor

    '''<summary>
    '''outerPageContainer control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents outerPageContainer As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''form1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Profile property.
    '''</summary>
    '''<remarks>
    '''Auto-generated property.
    '''</remarks>
    Protected ReadOnly Shadows Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    '''<summary>
    '''ApplicationInstance property.
    '''</summary>
    '''<remarks>
    '''Auto-generated property.
    '''</remarks>
    Protected ReadOnly Shadows Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property
End Class
