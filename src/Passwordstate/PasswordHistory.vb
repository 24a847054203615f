Namespace Passwordstate

    Public Class PasswordHistory

        ' Every earlier version of the list's records, decrypted, headed as the history export shows them.
        Public Shared Function QueryPasswordHistoryForExport(PasswordListID As Object) As DataTable
            ' Within each title, the newest change comes first. The generic fields keep their
            ' GenericFieldN names, while the other columns get display headings.
            Dim dt = Database.Table("SELECT h.Title, h.UserName, h.Description, t.AccountType AS [Account Type], h.Notes, h.URL, h.Password, h.ExpiryDate AS [Expiry Date], " &
                "h.GenericField1, h.GenericField2, h.GenericField3, h.GenericField4, h.GenericField5, h.GenericField6, h.GenericField7, h.GenericField8, h.GenericField9, h.GenericField10, " &
                "h.ChangedBy AS [Changed By], h.DateChanged AS [Date Changed] FROM PasswordHistory h LEFT JOIN AccountTypes t ON t.AccountTypeID = h.AccountTypeID " &
                "WHERE h.PasswordListID = @PasswordListID ORDER BY h.Title, h.DateChanged DESC", "@PasswordListID", PasswordListID)
            ' The list ID goes with the table to DecryptSecrets before the rows are returned.
            Password.DecryptSecrets(dt, PasswordListID)
            Return dt
        End Function

    End Class

End Namespace
