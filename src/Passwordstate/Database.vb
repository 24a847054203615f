Imports System.Configuration
Imports System.Data.SqlClient

Namespace Passwordstate

    ' Runs parameterized SQL on the database named by the connection string "PasswordstateConnectionString".
    ' args are name/value pairs: Database.Table("SELECT ... WHERE PasswordID = @ID", "@ID", id). Nothing is sent as NULL.
    Friend NotInheritable Class Database

        Private Shared Function Command(sql As String, cn As SqlConnection, args() As Object) As SqlCommand
            Dim cmd As New SqlCommand(sql, cn)
            For i As Integer = 0 To args.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(args(i)), If(args(i + 1), DBNull.Value))
            Next
            Return cmd
        End Function

        Private Shared Function Connection() As SqlConnection
            Return New SqlConnection(ConfigurationManager.ConnectionStrings("PasswordstateConnectionString").ConnectionString)
        End Function

        ' The rows of a query.
        Public Shared Function Table(sql As String, ParamArray args() As Object) As DataTable
            Dim dt As New DataTable
            Using cn = Connection(), da As New SqlDataAdapter(Command(sql, cn, args))
                da.Fill(dt)
            End Using
            Return dt
        End Function

        ' Runs a statement; returns the first value of its first row (Nothing when it has none).
        Public Shared Function Scalar(sql As String, ParamArray args() As Object) As Object
            Using cn = Connection()
                cn.Open()
                Return Command(sql, cn, args).ExecuteScalar()
            End Using
        End Function

        ' The signed-in user's ID.
        Public Shared Function UserID() As String
            Return CStr(System.Web.HttpContext.Current.Session("UserID"))
        End Function

    End Class

End Namespace
