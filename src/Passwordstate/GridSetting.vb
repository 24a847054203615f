Imports Telerik.Web.UI

Namespace Passwordstate

    ' Grid layouts, per signed-in user, grid key (e.g. "Passwords_12", "RecentActivity") and screen resolution:
    ' the page size, whether the grid pages, and each column's visibility ("UniqueName=True;UniqueName=False;...").
    Public Class GridSetting

        ' PageSize "0" (or not a number) stores a grid that does not page, keeping its current page size.
        Public Shared Sub SaveGridSettings(ByVal GridName As String, ByVal ScreenResolution As Object, ByVal Grid As RadGrid, ByVal PageSize As Object)
            Dim size = CInt(Val(CStr(PageSize)))
            Dim columns = String.Join(";", Grid.Columns.Select(Function(c) c.UniqueName & "=" & c.Visible.ToString()))
            Database.Scalar("DELETE FROM GridSettings WHERE UserID = @UserID AND GridName = @Grid AND ScreenResolution = @Resolution;" &
                            " INSERT INTO GridSettings (UserID, GridName, ScreenResolution, PageSize, AllowPaging, ColumnSettings) VALUES (@UserID, @Grid, @Resolution, @PageSize, @AllowPaging, @Columns)",
                            "@UserID", Database.UserID(), "@Grid", GridName, "@Resolution", CStr(ScreenResolution), "@PageSize", If(size > 0, size, Grid.PageSize),
                            "@AllowPaging", size > 0 AndAlso Grid.AllowPaging, "@Columns", columns)
        End Sub

        ' Applies a stored layout to the grid; a grid with none stored is left as it is.
        Public Shared Sub LoadGridSettings(ByVal GridName As String, ByVal ScreenResolution As Object, ByVal Grid As RadGrid)
            Dim dt = Database.Table("SELECT PageSize, AllowPaging, ColumnSettings FROM GridSettings WHERE UserID = @UserID AND GridName = @Grid AND ScreenResolution = @Resolution",
                                   "@UserID", Database.UserID(), "@Grid", GridName, "@Resolution", CStr(ScreenResolution))
            If dt.Rows.Count = 0 Then Return
            Grid.PageSize = CInt(dt.Rows(0)("PageSize"))
            Grid.AllowPaging = CBool(dt.Rows(0)("AllowPaging"))
            For Each setting In dt.Rows(0)("ColumnSettings").ToString().Split(";"c)
                Dim pair = setting.Split("="c)
                Dim column = If(pair.Length = 2, Grid.Columns.FindByUniqueName(pair(0)), Nothing)
                If column IsNot Nothing Then column.Visible = CBool(pair(1))
            Next
        End Sub

    End Class

End Namespace
