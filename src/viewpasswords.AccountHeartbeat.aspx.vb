' Runs an on-demand heartbeat check for one stored account: it fills a decrypted validation script
' with the account's details, runs it as PowerShell and records the outcome.
' ProcessAccountHeartbeat loads the password record in one query, together with its list, account
' type, script, domain and privileged account. It then branches: Active Directory accounts are
' tested against their domain, and any other type is tested once per matching managed host found
' by a second query. Each result string goes to Password.UpdateHeartbeatStatusForAccount. Timeouts
' and a driver folder come from the session, so the method must run inside a web request, and
' errors are written to the session and debug log rather than thrown.
Imports System.Configuration
Imports System.Data.OleDb
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Passwordstate

Partial Class passwords_Shared_viewpasswords
    ''' <summary>
    ''' Shared and returns nothing, so callers learn the result only through the stored heartbeat
    ''' status or, on error, the ErrorCode and stacktrace session entries. PasswordID selects the
    ''' record. HostID matters only on the non-Active Directory path, where it limits the host query
    ''' to that one host.
    ''' </summary>
    Public Shared Sub ProcessAccountHeartbeat(PasswordID As String, HostID As String)

        Dim sSQL As String = ""
        Dim HeartbeatReturnMessage As String = ""
        Dim Script As String = ""
        Dim TreePath As String
        Dim PrivilegedAccountUserName As String
        Dim PrivilegedAccountPassword As String
        Dim KeyType As String
        Dim PassPhrase As String
        Dim PrivateKey As String
        Dim DateTimeOffset As DateTime = Common.GetCurrentDateTime()
        ' This is read before the Try block, so a call with no current HTTP context fails here and
        ' is not caught by the handler below. The path ends in "bin" with no trailing separator,
        ' and it replaces the bin folder token in each script.
        Dim BinFolderPath As String = HttpContext.Current.Request.PhysicalApplicationPath & "bin"

        Try
            ' The SQL Native Client provider prefix is prepended to the configured connection
            ' string, and the Using block closes this connection even when an exception jumps to
            ' the Catch.
            Using conn As New OleDbConnection("Provider=SQLNCLI11;" & ConfigurationManager.ConnectionStrings("PasswordstateConnectionString").ConnectionString)
                conn.Open()

                ' One row carries everything the later substitutions need. The INNER JOINs on
                ' ValidationScripts and PasswordLists mean a password with no validation script or
                ' no list returns no rows, and then nothing is checked. The LEFT joins let domain
                ' and privileged account columns come back as nulls.
                sSQL = "SELECT DISTINCT Passwords.*, PasswordListColumnSettings.*, AccountTypes.AccountType, PasswordLists.PasswordList, PasswordLists.TreePath, ValidationScripts.ScriptName, ValidationScripts.Script, ADDomains.ADDomainNetBIOS, ADDomains.FQDN, "
                sSQL = sSQL & "PrivilegedAccounts.UserName As PrivilegedAccountUserName, PrivilegedAccounts.Password AS PrivilegedAccountPassword, PrivilegedAccounts.KeyType, PrivilegedAccounts.PassPhrase, PrivilegedAccounts.PrivateKey "
                sSQL = sSQL & "FROM [Passwords] "
                sSQL = sSQL & "FULL OUTER JOIN [AccountTypes] ON AccountTypes.AccountTypeID = Passwords.AccountTypeID "
                sSQL = sSQL & "INNER JOIN [ValidationScripts] ON ValidationScripts.ScriptID = Passwords.ValidationScriptID "
                sSQL = sSQL & "INNER JOIN [PasswordLists] ON PasswordLists.PasswordListID = Passwords.PasswordListID "
                sSQL = sSQL & "FULL OUTER JOIN [PasswordListColumnSettings] ON Passwords.PasswordListID = PasswordListColumnSettings.PasswordListID "
                sSQL = sSQL & "LEFT OUTER JOIN [ADDomains] ON ADDomains.ADDomainID = Passwords.ADDomainID "
                sSQL = sSQL & "LEFT OUTER JOIN [PrivilegedAccounts] ON PrivilegedAccounts.PrivilegedAccountID = Passwords.PrivilegedAccountID "
                ' OleDb placeholders are positional, so this single ? is bound by the one
                ' parameter added below, whatever name that parameter is given.
                sSQL = sSQL & "WHERE (Passwords.PasswordID = ?) "

                Dim command As New OleDbCommand(sSQL, conn)
                command.Parameters.AddWithValue("PasswordID", PasswordID)

                Dim sdr As OleDbDataReader = command.ExecuteReader()
                ' With no rows, no script runs and no heartbeat status is written.
                If sdr.HasRows Then

                    While sdr.Read()

                        Dim GenericField1Array() As String = New String(7) {"", "", "", "", "", "", "", ""}
                        Dim GenericField2Array() As String = New String(7) {"", "", "", "", "", "", "", ""}
                        Dim GenericField3Array() As String = New String(7) {"", "", "", "", "", "", "", ""}
                        Dim GenericField4Array() As String = New String(7) {"", "", "", "", "", "", "", ""}
                        Dim GenericField5Array() As String = New String(7) {"", "", "", "", "", "", "", ""}
                        Dim GenericField6Array() As String = New String(7) {"", "", "", "", "", "", "", ""}
                        Dim GenericField7Array() As String = New String(7) {"", "", "", "", "", "", "", ""}
                        Dim GenericField8Array() As String = New String(7) {"", "", "", "", "", "", "", ""}
                        Dim GenericField9Array() As String = New String(7) {"", "", "", "", "", "", "", ""}
                        Dim GenericField10Array() As String = New String(7) {"", "", "", "", "", "", "", ""}

                        ' Each settings column is a ';'-separated list. Element 7 is what is later
                        ' passed to ExtractGenericFieldValue for that field; the seven separators added
                        ' give empty elements for a missing or shorter value.
                        GenericField1Array = (sdr("GenericField1_Settings").ToString() & ";;;;;;;").Split(";"c)
                        ' An empty settings value still gives eight elements (seven separators
                        ' split into eight empties), so index 7 always exists; "a;b;c" gives ten
                        ' elements, with index 7 empty.
                        GenericField2Array = (sdr("GenericField2_Settings").ToString() & ";;;;;;;").Split(";"c)
                        GenericField3Array = (sdr("GenericField3_Settings").ToString() & ";;;;;;;").Split(";"c)
                        GenericField4Array = (sdr("GenericField4_Settings").ToString() & ";;;;;;;").Split(";"c)
                        GenericField5Array = (sdr("GenericField5_Settings").ToString() & ";;;;;;;").Split(";"c)
                        GenericField6Array = (sdr("GenericField6_Settings").ToString() & ";;;;;;;").Split(";"c)
                        GenericField7Array = (sdr("GenericField7_Settings").ToString() & ";;;;;;;").Split(";"c)
                        GenericField8Array = (sdr("GenericField8_Settings").ToString() & ";;;;;;;").Split(";"c)
                        GenericField9Array = (sdr("GenericField9_Settings").ToString() & ";;;;;;;").Split(";"c)
                        GenericField10Array = (sdr("GenericField10_Settings").ToString() & ";;;;;;;").Split(";"c)

                        TreePath = ""
                        ' The root check avoids a doubled backslash. For example, TreePath "\"
                        ' with list "Servers" gives "\Servers", while TreePath "\IT" gives
                        ' "\IT\Servers".
                        If sdr("TreePath").ToString() = "\" Then
                            TreePath = sdr("TreePath").ToString() & sdr("PasswordList").ToString()
                        Else
                            TreePath = sdr("TreePath").ToString() & "\" & sdr("PasswordList").ToString()
                        End If

                        ' The account type is matched by its exact display text. Any other value,
                        ' including a null type from the outer join (which ToString turns into
                        ' ""), takes the host-based path.
                        If sdr("AccountType").ToString() = "Active Directory" Then

                            Dim ValidationPasswordValue As String = ""
                            ' The stored password is null-checked and AES-decrypted, then passed
                            ' with the record's key to Password.ExtractPasswordValue. Its result
                            ' is what the script receives as the current password.
                            ValidationPasswordValue = Password.ExtractPasswordValue("Passwords", "PasswordID", sdr("PasswordID"), "Password", Crypto.AES_Decrypt(Common.CheckNullByte(sdr("Password"))))

                            ' Scripts are stored encrypted. Each [Token] is then swapped with VB
                            ' Replace, whose default binary compare is case-sensitive, so a token
                            ' must match the spelling used here exactly.
                            Script = Crypto.AES_Decrypt(sdr("Script"))
                            Script = Replace(Script, "[PasswordstateBinFolderPath]", BinFolderPath)

                            Dim ADHostUserName As String
                            If sdr("UserName").ToString().Contains("@") Then
                                ADHostUserName = sdr("UserName").ToString()
                            Else
                                ADHostUserName = sdr("ADDomainNetBIOS").ToString() & "\" & sdr("UserName").ToString()
                            End If

                            ' Every value placed into the script text first goes through
                            ' Common.EscapeSingleQuotes.
                            Script = Replace(Script, "[UserName]", Common.EscapeSingleQuotes(ADHostUserName))
                            Script = Replace(Script, "[CurrentPassword]", Common.EscapeSingleQuotes(ValidationPasswordValue))
                            Script = Replace(Script, "[ChilkatLicenseKey]", "CHILKAT_LICENSE_KEY_PLACEHOLDER")
                            ' The timeouts come from the current session, not from the record, so
                            ' they reflect whatever the session holds at call time.
                            Script = Replace(Script, "[OpenTimeout]", Common.EscapeSingleQuotes(HttpContext.Current.Session("OpenTimeout")))
                            Script = Replace(Script, "[OperationTimeout]", Common.EscapeSingleQuotes(HttpContext.Current.Session("OperationTimeout")))
                            Script = Replace(Script, "[FQDN]", Common.EscapeSingleQuotes(sdr("FQDN").ToString()))

                            ' The script's output is taken as one message string. Only the exact
                            ' text "success", in any letter case, counts as passing.
                            HeartbeatReturnMessage = Common.RunPowerShellScript(Script)

                            ' On this path the host name argument is always empty, and a success
                            ' stores an empty message, whereas the host path stores the message on
                            ' success as well. Both failure branches make the same call, storing
                            ' the message.
                            If HeartbeatReturnMessage.ToLower() = "success" Then
                                Password.UpdateHeartbeatStatusForAccount(sdr("PasswordID").ToString(), sdr("PasswordListID").ToString(), ADHostUserName, TreePath, "True", "", "", sdr("AccountType").ToString(), "False")
                            ElseIf HeartbeatReturnMessage.ToLower().Contains("username or password is incorrect") Then
                                Password.UpdateHeartbeatStatusForAccount(sdr("PasswordID").ToString(), sdr("PasswordListID").ToString(), ADHostUserName, TreePath, "False", HeartbeatReturnMessage, "", sdr("AccountType").ToString(), "False")
                            Else
                                Password.UpdateHeartbeatStatusForAccount(sdr("PasswordID").ToString(), sdr("PasswordListID").ToString(), ADHostUserName, TreePath, "False", HeartbeatReturnMessage, "", sdr("AccountType").ToString(), "False")
                            End If

                        Else

                            ' A second connection is used because the outer reader sdr is still
                            ' open on conn while the host rows are read.
                            Using connHosts As New OleDbConnection("Provider=SQLNCLI11;" & ConfigurationManager.ConnectionStrings("PasswordstateConnectionString").ConnectionString)
                                connHosts.Open()

                                sSQL = "SELECT Hosts.HostID, Hosts.HostName, Hosts.HostType, Hosts.SQLInstanceName, Hosts.DatabasePortNumber, Hosts.RemoteConnectionPortNumber "
                                sSQL = sSQL & "FROM [Hosts] "
                                sSQL = sSQL & "INNER JOIN [Passwords] ON Passwords.HostID = Hosts.HostID "
                                ' Unmanaged hosts and any host other than HostID are excluded. If
                                ' no row matches, no script runs and no status is recorded for
                                ' this password.
                                sSQL = sSQL & "WHERE (PasswordID = ?) AND (Hosts.Unmanaged = 0) AND (Hosts.HostID = ?) "
                                sSQL = sSQL & "ORDER BY HostName"

                                Dim commandHosts As New OleDbCommand(sSQL, connHosts)
                                ' These are bound in the order of the two ? placeholders:
                                ' PasswordID first, then HostID.
                                commandHosts.Parameters.AddWithValue("PasswordID", sdr("PasswordID"))
                                commandHosts.Parameters.AddWithValue("HostID", HostID)

                                Dim sdrInner As OleDbDataReader = commandHosts.ExecuteReader()

                                If sdrInner.HasRows Then

                                    While sdrInner.Read()

                                        ' These are reset for each host row, so when the
                                        ' privileged-account flag is off the privileged tokens
                                        ' below are replaced with empty text.
                                        PrivilegedAccountUserName = ""
                                        PrivilegedAccountPassword = ""
                                        KeyType = ""
                                        PassPhrase = ""
                                        PrivateKey = ""
                                        Dim ValidationPasswordValue As String = ""

                                        ValidationPasswordValue = Password.ExtractPasswordValue("Passwords", "PasswordID", sdr("PasswordID"), "Password", Crypto.AES_Decrypt(Common.CheckNullByte(sdr("Password"))))

                                        ' The flag is compared as text, so only a value whose
                                        ' string form is exactly "True" loads the privileged
                                        ' account. Its password, pass phrase and private key are
                                        ' stored encrypted and are decrypted here.
                                        If sdr("ValidatewithPrivAccount").ToString() = "True" Then

                                            PrivilegedAccountUserName = sdr("PrivilegedAccountUserName").ToString()
                                            PrivilegedAccountPassword = Crypto.AES_Decrypt(Common.CheckNullByte(sdr("PrivilegedAccountPassword")))
                                            KeyType = sdr("KeyType").ToString()
                                            PassPhrase = Crypto.AES_Decrypt(Common.CheckNullByte(sdr("PassPhrase")))
                                            PrivateKey = Crypto.AES_Decrypt(Common.CheckNullByte(sdr("PrivateKey")))

                                        End If

                                        ValidationPasswordValue = Password.ExtractPasswordValue("Passwords", "PasswordID", sdr("PasswordID"), "Password", Crypto.AES_Decrypt(Common.CheckNullByte(sdr("Password"))))

                                        ' The script is decrypted again for each host row because
                                        ' the previous row's substitutions replaced the tokens in
                                        ' Script.
                                        Script = Crypto.AES_Decrypt(sdr("Script"))
                                        Script = Replace(Script, "[PasswordstateBinFolderPath]", BinFolderPath)
                                        Script = Replace(Script, "[UserName]", Common.EscapeSingleQuotes(sdr("UserName").ToString()))
                                        Script = Replace(Script, "[CurrentPassword]", Common.EscapeSingleQuotes(ValidationPasswordValue))
                                        Script = Replace(Script, "[PrivilegedAccountUserName]", Common.EscapeSingleQuotes(PrivilegedAccountUserName))
                                        Script = Replace(Script, "[PrivilegedAccountPassword]", Common.EscapeSingleQuotes(PrivilegedAccountPassword))
                                        Script = Replace(Script, "[KeyType]", Common.EscapeSingleQuotes(KeyType))
                                        Script = Replace(Script, "[PrivilegedAccountPassPhrase]", Common.EscapeSingleQuotes(PassPhrase))
                                        Script = Replace(Script, "[PrivilegedAccountPrivateKey]", Common.EscapeSingleQuotes(PrivateKey))
                                        Script = Replace(Script, "[HostName]", Common.EscapeSingleQuotes(sdrInner("HostName").ToString()))
                                        Script = Replace(Script, "[SQLInstanceName]", Common.EscapeSingleQuotes(sdrInner("SQLInstanceName").ToString()))
                                        ' [ServiceName] receives the same SQLInstanceName column
                                        ' as [SQLInstanceName].
                                        Script = Replace(Script, "[ServiceName]", Common.EscapeSingleQuotes(sdrInner("SQLInstanceName").ToString()))
                                        Script = Replace(Script, "[DatabasePort]", Common.EscapeSingleQuotes(sdrInner("DatabasePortNumber").ToString()))
                                        Script = Replace(Script, "[RemoteConnectionPort]", Common.EscapeSingleQuotes(sdrInner("RemoteConnectionPortNumber").ToString()))
                                        Script = Replace(Script, "[ChilkatLicenseKey]", "CHILKAT_LICENSE_KEY_PLACEHOLDER")
                                        Script = Replace(Script, "[OpenTimeout]", Common.EscapeSingleQuotes(HttpContext.Current.Session("OpenTimeout")))
                                        Script = Replace(Script, "[OperationTimeout]", Common.EscapeSingleQuotes(HttpContext.Current.Session("OperationTimeout")))
                                        Script = Replace(Script, "[ODPNETFolder]", Common.EscapeSingleQuotes(HttpContext.Current.Session("ODPNETFolder")))

                                        ' Generic Fields
                                        Script = Replace(Script, "[Title]", Common.EscapeSingleQuotes(sdr("Title").ToString()))
                                        Script = Replace(Script, "[URL]", Common.EscapeSingleQuotes(sdr("URL").ToString()))
                                        ' Each generic field value is resolved by
                                        ' Common.ExtractGenericFieldValue from the raw column plus
                                        ' element 7 of that field's parsed settings, and is then
                                        ' escaped.
                                        Script = Replace(Script, "[GenericField1]", Common.EscapeSingleQuotes(Common.ExtractGenericFieldValue(sdr("PasswordID"), sdr("GenericField1").ToString(), "Generic Field 1", GenericField1Array(7))))
                                        Script = Replace(Script, "[GenericField2]", Common.EscapeSingleQuotes(Common.ExtractGenericFieldValue(sdr("PasswordID"), sdr("GenericField2").ToString(), "Generic Field 2", GenericField2Array(7))))
                                        Script = Replace(Script, "[GenericField3]", Common.EscapeSingleQuotes(Common.ExtractGenericFieldValue(sdr("PasswordID"), sdr("GenericField3").ToString(), "Generic Field 3", GenericField3Array(7))))
                                        Script = Replace(Script, "[GenericField4]", Common.EscapeSingleQuotes(Common.ExtractGenericFieldValue(sdr("PasswordID"), sdr("GenericField4").ToString(), "Generic Field 4", GenericField4Array(7))))
                                        Script = Replace(Script, "[GenericField5]", Common.EscapeSingleQuotes(Common.ExtractGenericFieldValue(sdr("PasswordID"), sdr("GenericField5").ToString(), "Generic Field 5", GenericField5Array(7))))
                                        Script = Replace(Script, "[GenericField6]", Common.EscapeSingleQuotes(Common.ExtractGenericFieldValue(sdr("PasswordID"), sdr("GenericField6").ToString(), "Generic Field 6", GenericField6Array(7))))
                                        Script = Replace(Script, "[GenericField7]", Common.EscapeSingleQuotes(Common.ExtractGenericFieldValue(sdr("PasswordID"), sdr("GenericField7").ToString(), "Generic Field 7", GenericField7Array(7))))
                                        Script = Replace(Script, "[GenericField8]", Common.EscapeSingleQuotes(Common.ExtractGenericFieldValue(sdr("PasswordID"), sdr("GenericField8").ToString(), "Generic Field 8", GenericField8Array(7))))
                                        Script = Replace(Script, "[GenericField9]", Common.EscapeSingleQuotes(Common.ExtractGenericFieldValue(sdr("PasswordID"), sdr("GenericField9").ToString(), "Generic Field 9", GenericField9Array(7))))
                                        Script = Replace(Script, "[GenericField10]", Common.EscapeSingleQuotes(Common.ExtractGenericFieldValue(sdr("PasswordID"), sdr("GenericField10").ToString(), "Generic Field 10", GenericField10Array(7))))

                                        ' This runs once per matching host row, so with several
                                        ' rows each host gets its own run and its own status
                                        ' update.
                                        HeartbeatReturnMessage = Common.RunPowerShellScript(Script)

                                        ' The last argument is "True" only when the message is
                                        ' neither "success" nor contains the incorrect-credentials
                                        ' text. The plain account user name and this row's host
                                        ' name are recorded.
                                        If HeartbeatReturnMessage.ToLower() = "success" Then
                                            Password.UpdateHeartbeatStatusForAccount(sdr("PasswordID").ToString(), sdr("PasswordListID").ToString(), sdr("UserName").ToString(), TreePath, "True", HeartbeatReturnMessage, sdrInner("HostName").ToString(), sdr("AccountType").ToString(), "False")
                                        ElseIf HeartbeatReturnMessage.ToLower().Contains("username or password is incorrect") Then
                                            Password.UpdateHeartbeatStatusForAccount(sdr("PasswordID").ToString(), sdr("PasswordListID").ToString(), sdr("UserName").ToString(), TreePath, "False", HeartbeatReturnMessage, sdrInner("HostName").ToString(), sdr("AccountType").ToString(), "False")
                                        Else
                                            Password.UpdateHeartbeatStatusForAccount(sdr("PasswordID").ToString(), sdr("PasswordListID").ToString(), sdr("UserName").ToString(), TreePath, "False", HeartbeatReturnMessage, sdrInner("HostName").ToString(), sdr("AccountType").ToString(), "True")
                                        End If

                                    End While

                                    ' The host reader and command are disposed after the host loop
                                    ' finishes, and the Using block then closes connHosts.
                                    sdrInner.Dispose()
                                    commandHosts.Dispose()

                                End If

                            End Using

                        End If

                    End While

                    ' The outer reader and command are disposed once every row has been handled,
                    ' before the Using block closes conn.
                    sdr.Dispose()
                    command.Dispose()

                End If

            End Using

        Catch ex As Exception
            ' Only the exception's message and stack trace survive. They go to the ErrorCode and
            ' stacktrace session entries and to Common.AddDebugInfoData as a "General Error". The
            ' exception is not rethrown, so status updates already made for earlier rows stay in
            ' place.
            HttpContext.Current.Session("ErrorCode") = ex.Message.ToString()
            HttpContext.Current.Session("stacktrace") = ex.StackTrace.ToString()
            Common.AddDebugInfoData("General Error", "Error Code = " & ex.Message.ToString() & ", StackTrace = " & ex.StackTrace.ToString(), "Error")
        End Try

    End Sub

End Class
