' Declares the partial page class's server control fields, a per-instance list and an empty
' constructor; the class marks itself as needing session state through IRequiresSessionState. Each
' control field is declared WithEvents, so handlers in the partial class can attach to its events
' with Handles clauses.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI
Imports System.Data.SqlClient
Imports Telerik.Web.UI.Filtering

Partial Class passwords_Shared_viewpasswords
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' ASP.NET assigns these Protected fields at runtime to the markup controls whose IDs match the
    ''' field names.
    ''' </summary>
    Protected WithEvents litHead As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents RadCodeBlock1 As Global.Telerik.Web.UI.RadCodeBlock
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
    Protected WithEvents RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager
    Protected WithEvents RadFilter1 As Global.Telerik.Web.UI.RadFilter
    Protected WithEvents RadAjaxManager1 As Global.Telerik.Web.UI.RadAjaxManager
    ''' <summary>
    ''' This field is typed as RadTextBox, so only RadTextBox members are reachable through it.
    ''' </summary>
    Protected WithEvents RadComboBox1 As Global.Telerik.Web.UI.RadTextBox
    Protected WithEvents LoadingAnimation As Global.System.Web.UI.WebControls.Image
    Protected WithEvents SearchButton As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents EraseButton As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents Img1 As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents ScreenOptionsIcon As Global.System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents LinkButton2 As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents PasswordListImage As Global.System.Web.UI.WebControls.Image
    Protected WithEvents DescriptionLabel As Global.System.Web.UI.WebControls.Label
    Protected WithEvents MoreDescriptionImage As Global.System.Web.UI.WebControls.Image
    Protected WithEvents DescriptionSpan As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents PasswordListTitle As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents ClearFilterButton2 As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents PasswordListIDLabel As Global.System.Web.UI.WebControls.Label
    Protected WithEvents APIKey As Global.System.Web.UI.WebControls.Label
    Protected WithEvents APIInformation As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents FavoritePasswordList As Global.System.Web.UI.WebControls.CheckBox
    Protected WithEvents SiteLocationImage As Global.System.Web.UI.WebControls.Image

    ''' <summary>
    ''' ASP.NET creates a new page object for each request, so this untyped list starts empty on
    ''' every request, including postbacks.
    ''' </summary>
    Dim badPasswordsArray As New ArrayList

    ''' <summary>
    ''' Takes no arguments and does nothing, the same as the default constructor.
    ''' </summary>
    Public Sub New()
    End Sub
End Class
