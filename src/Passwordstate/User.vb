Namespace Passwordstate

    ''' <summary>
    ''' Each method here writes one row of UserAccounts. The update is limited by WHERE UserID =
    ''' Database.UserID(), and the parameters go to Database.Scalar as alternating name and value
    ''' pairs.
    ''' </summary>
    Public Class User

        ' Remembers the list the signed-in user opened last.
        Public Shared Sub UpdateHPPasswordListID(ByVal PasswordListID As Object)
            ' The list ID is passed as the Object it came in as. The screen options in
            ' UpdateScreenOptions are converted first.
            Database.Scalar("UPDATE UserAccounts SET HPPasswordListID = @ID WHERE UserID = @UserID", "@ID", PasswordListID, "@UserID", Database.UserID())
        End Sub

        ' Stores the signed-in user's screen options (the session keys of the same names, loaded again at the next sign-in).
        Public Shared Sub UpdateScreenOptions(ByVal Passwords_Records As Object, ByVal Passwords_ShowHeader As Object, ByVal Passwords_ShowFilters As Object,
                                              ByVal RecentActivity_Records As Object, ByVal RecentActivity_ShowHeader As Object, ByVal RecentActivity_Visible As Object,
                                              ByVal Charts_Visible As Object, ByVal PagerStyle As Object, ByVal PieChartTheme As Object)
            ' Each option goes through CStr before it is bound, so every column receives text. For
            ' example, a Boolean True for Charts_Visible is stored as "True".
            Database.Scalar("UPDATE UserAccounts SET Passwords_Records = @a, Passwords_ShowHeader = @b, Passwords_ShowFilters = @c, RecentActivity_Records = @d," &
                            " RecentActivity_ShowHeader = @e, RecentActivity_Visible = @f, Charts_Visible = @g, PagerStyle = @h, PieChartTheme = @i WHERE UserID = @UserID",
                            "@a", CStr(Passwords_Records), "@b", CStr(Passwords_ShowHeader), "@c", CStr(Passwords_ShowFilters), "@d", CStr(RecentActivity_Records),
                            "@e", CStr(RecentActivity_ShowHeader), "@f", CStr(RecentActivity_Visible), "@g", CStr(Charts_Visible), "@h", CStr(PagerStyle),
                            "@i", CStr(PieChartTheme), "@UserID", Database.UserID())
        End Sub

    End Class

End Namespace
