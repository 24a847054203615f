Imports System.Diagnostics
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions
Imports System.Web

Namespace Passwordstate

    Partial Module Common

        ' Writes dt as CSV (header row when Headers) to Output, leaving out HideColumns; GenericFieldN columns are
        ' headed by the given labels, dates written with DateFormat, every value quoted when QuoteAll. When Output
        ' is the current response's writer, the response becomes a CSV download of only this text and ends here.
        Public Sub CreateCSVfile(QuoteAll As Boolean, dt As DataTable, DateFormat As String, GenericField1 As String, GenericField2 As String, GenericField3 As String, GenericField4 As String, GenericField5 As String, GenericField6 As String, GenericField7 As String, GenericField8 As String, GenericField9 As String, GenericField10 As String, Output As TextWriter, Headers As Boolean, HideColumns As String())
            Dim response = If(HttpContext.Current Is Nothing, Nothing, HttpContext.Current.Response)
            Dim download = response IsNot Nothing AndAlso Output Is response.Output
            If download Then
                response.Clear()
                response.ContentType = "text/csv"
                response.AddHeader("content-disposition", "attachment; filename=""" & If(dt.TableName = "", "report", dt.TableName) & ".csv""")
            End If
            Output.Write(CsvText(dt, {GenericField1, GenericField2, GenericField3, GenericField4, GenericField5, GenericField6, GenericField7, GenericField8, GenericField9, GenericField10}, Headers, HideColumns, DateFormat, QuoteAll))
            If download Then response.End()
        End Sub

        Friend Function CsvText(dt As DataTable, Labels As String(), Headers As Boolean, HideColumns As String(), DateFormat As String, QuoteAll As Boolean) As String
            Dim cols = dt.Columns.Cast(Of DataColumn).Where(Function(c) HideColumns Is Nothing OrElse Not HideColumns.Contains(c.ColumnName, StringComparer.OrdinalIgnoreCase)).ToList()
            Dim field = Function(v As Object) As String
                            Dim s = If(TypeOf v Is DateTime AndAlso DateFormat <> "", CDate(v).ToString(DateFormat), Convert.ToString(v))
                            Return If(QuoteAll OrElse s.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0, """" & s.Replace("""", """""") & """", s)
                        End Function
            Dim header = Function(c As DataColumn) As String
                             Dim m = Regex.Match(c.ColumnName, "^GenericField([1-9]|10)$", RegexOptions.IgnoreCase)
                             Return If(m.Success AndAlso Labels(CInt(m.Groups(1).Value) - 1) <> "", Labels(CInt(m.Groups(1).Value) - 1), c.ColumnName)
                         End Function
            Dim sb As New Text.StringBuilder
            If Headers Then sb.Append(String.Join(",", cols.Select(Function(c) field(header(c)))) & vbCrLf)
            For Each row As DataRow In dt.Rows
                sb.Append(String.Join(",", cols.Select(Function(c) field(row(c)))) & vbCrLf)
            Next
            Return sb.ToString()
        End Function

        ' Runs the script with PowerShell (pwsh, else powershell) and returns what it printed, or the error text.
        Public Function RunPowerShellScript(Script As String) As String
            Dim exe = (From name In {"pwsh", "powershell", "pwsh.exe", "powershell.exe"}
                       From folder In Environment.GetEnvironmentVariable("PATH").Split(Path.PathSeparator)
                       Where File.Exists(Path.Combine(folder, name)) Select Path.Combine(folder, name)).FirstOrDefault()
            If exe Is Nothing Then Return "PowerShell is not installed on this server."
            Dim scriptFile = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".ps1")
            Try
                File.WriteAllText(scriptFile, Script)
                Dim info As New ProcessStartInfo(exe, "-NoProfile -NonInteractive -ExecutionPolicy Bypass -File """ & scriptFile & """") With {
                    .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .CreateNoWindow = True}
                Using p = Process.Start(info)
                    Dim errors = p.StandardError.ReadToEndAsync()
                    Dim output = p.StandardOutput.ReadToEnd().Trim()
                    p.WaitForExit()
                    Return If(output <> "", output, errors.Result.Trim())
                End Using
            Catch ex As Exception
                Return ex.Message
            Finally
                File.Delete(scriptFile)
            End Try
        End Function

        ' For values spliced into PowerShell single-quoted strings.
        Public Function EscapeSingleQuotes(Value As Object) As String
            Return Convert.ToString(Value).Replace("'", "''")
        End Function

        ' A generic field's plain value: fields of type '3' (password, element 7 of its settings) are stored encrypted.
        Public Function ExtractGenericFieldValue(PasswordID As Object, Value As String, FieldName As String, FieldType As String) As String
            Return If(FieldType = "3", Crypto.AES_Decrypt(Value), Value)
        End Function

        ' An ID of Nothing, "" or 0 means none (NULL).
        Friend Function IdOrNull(ID As Object) As Object
            Return If(ID Is Nothing OrElse IsDBNull(ID) OrElse CStr(ID) = "" OrElse CStr(ID) = "0", DBNull.Value, ID)
        End Function

        ' "FirstName Surname (UserID)" of the signed-in user, as the audit texts begin.
        Friend Function SignedInUser() As String
            Dim s = HttpContext.Current.Session
            Return s("FirstName") & " " & s("Surname") & " (" & s("UserID") & ")"
        End Function

    End Module

End Namespace
