' Stand-in for the hosts (servers, domains) whose accounts the account heartbeat checks: the real hosts are
' not here. It listens on 127.0.0.1:<port> and answers, for each line "HostName<TAB>UserName<TAB>Password"
' it receives, "success" when the accounts file it was started with holds that line (host and user name
' compared without case), otherwise "Username or password is incorrect".
' Run: dotnet stubs/AccountHost/bin/AccountHost.dll <port> <accounts-file>
' The accounts file has one "HostName<TAB>UserName<TAB>Password" a line and is read again for each request;
' accounts.txt beside this file holds the example data's account on web01.example.com.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Module Program
    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Dim client = listener.AcceptTcpClient()
            Threading.Tasks.Task.Run(Sub() Answer(client, args(1)))
        Loop
    End Sub

    Sub Answer(client As TcpClient, accountsFile As String)
        Using client
            Dim stream = client.GetStream()
            Dim reader As New StreamReader(stream)
            Dim writer As New StreamWriter(stream) With {.AutoFlush = True}
            Dim ask = If(reader.ReadLine(), "").Split(ControlChars.Tab)
            Dim found = ask.Length = 3 AndAlso File.ReadLines(accountsFile).Any(
                Function(l)
                    Dim a = l.Split(ControlChars.Tab)
                    Return a.Length = 3 AndAlso String.Equals(a(0), ask(0), StringComparison.OrdinalIgnoreCase) AndAlso
                        String.Equals(a(1), ask(1), StringComparison.OrdinalIgnoreCase) AndAlso a(2) = ask(2)
                End Function)
            writer.WriteLine(If(found, "success", "Username or password is incorrect"))
        End Using
    End Sub
End Module
