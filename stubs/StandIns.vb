''' <summary>
''' Stand-ins for what Windows and the web give Histogram, on this machine. The same program answers
''' to three names (stubs/prepare.sh makes the copies):
''' - ftp.exe (and ftp): Windows' "ftp -s:script" runner. It hands the script to Debian's ftp client
'''   against the FTP server that HISTOGRAM_FTP (a loopback host:port) names: "open" goes to that
'''   server, the two lines after it are the account and the password, "send" becomes "put" with the
'''   Windows path made plain, "bye"/"quit" end it, and "cd", "binary", "ascii" pass as they are.
''' - shutdown.exe: the PC's restart. It records the request in shutdown.log in the working folder and
'''   restarts nothing.
''' - StandIns.exe web PORT FOLDER: the web servers the program calls, one loopback HTTP server that the
'''   Windows DLLs' stand-in sends every address to: the checkip page with the caller's own address,
'''   DynDns' /nic/update with the accounts of FOLDER/dyndns_accounts.txt ("account password host..."
'''   a line), and the version page, FOLDER/HPversion.htm.
''' </summary>
Module StandIns

    Function Main(ByVal args() As String) As Integer
        Select Case LCase(Path.GetFileNameWithoutExtension(Environment.GetCommandLineArgs()(0)))
            Case "ftp"
                Return ftp(args)
            Case "shutdown"
                File.AppendAllText("shutdown.log", "restart asked: " & Join(args, " ") & " at " & Now.ToString("dd/MM/yyyy HH:mm:ss") & vbLf)
                Return 0
        End Select
        If args.Length = 3 AndAlso args(0) = "web" Then Return web(Val(args(1)), args(2))
        Console.Error.WriteLine("usage: StandIns.exe web PORT FOLDER, or as ftp.exe -s:script, or as shutdown.exe")
        Return 2
    End Function

    Function ftp(ByVal args() As String) As Integer
        Dim script As String = Nothing
        For Each arg As String In args
            If LCase(arg).StartsWith("-s:") Then script = arg.Substring(3)
        Next
        If script Is Nothing OrElse Not File.Exists(script) Then
            Console.Error.WriteLine("ftp: no script given with -s:")
            Return 2
        End If
        Dim server As String = Environment.GetEnvironmentVariable("HISTOGRAM_FTP")
        If String.IsNullOrEmpty(server) Then server = "127.0.0.1:21"
        Dim commands As New Text.StringBuilder
        Dim login As New List(Of String)
        Dim opened As Boolean = False
        For Each line As String In File.ReadAllLines(script)
            Dim words() As String = line.Trim().Split(New Char() {" "c}, 2, StringSplitOptions.RemoveEmptyEntries)
            If words.Length = 0 Then Continue For
            Dim verb As String = LCase(words(0))
            If opened And login.Count < 2 Then
                login.Add(line.Trim())
                If login.Count = 2 Then commands.Append("user " & login(0) & " " & login(1) & vbLf)
                Continue For
            End If
            Select Case verb
                Case "open"
                    commands.Append("open " & server.Replace(":", " ") & vbLf)
                    opened = True
                Case "send", "put"
                    Dim local As String = words(1).Trim().Replace("\", "/")
                    commands.Append("put " & local & " " & Path.GetFileName(local) & vbLf)
                Case "cd", "binary", "ascii"
                    commands.Append(line.Trim() & vbLf)
                Case "bye", "quit"
                    Exit For
            End Select
        Next
        commands.Append("bye" & vbLf)
        Dim client As New ProcessStartInfo("/usr/bin/ftp", "-n -v")
        client.UseShellExecute = False
        client.RedirectStandardInput = True
        Dim running As Process = Process.Start(client)
        running.StandardInput.Write(commands.ToString())
        running.StandardInput.Close()
        running.WaitForExit()
        Return running.ExitCode
    End Function

    Function web(ByVal port As Integer, ByVal folder As String) As Integer
        Dim held As New Dictionary(Of String, String)
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("web stand-in on 127.0.0.1:" & port)
        Do
            Using client As Sockets.TcpClient = listener.AcceptTcpClient()
                Dim stream As Sockets.NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Text.Encoding.ASCII)
                Dim request() As String = (reader.ReadLine() & "").Split(" "c)
                If request.Length < 2 Then Continue Do
                Dim target As String = request(1)
                Dim authorization As String = ""
                Dim header As String = reader.ReadLine()
                Do While Not String.IsNullOrEmpty(header)
                    If header.StartsWith("Authorization: Basic ", StringComparison.OrdinalIgnoreCase) Then authorization = header.Substring(21).Trim()
                    header = reader.ReadLine()
                Loop
                Dim page As String = target.Split("?"c)(0)
                Dim query As String = If(target.Contains("?"), target.Substring(target.IndexOf("?"c) + 1), "")
                Dim answer As String
                If page = "/nic/update" Then
                    answer = dyndns(authorization, System.Web.HttpUtility.ParseQueryString(query), folder, held)
                ElseIf page.EndsWith("HPversion.htm") Then
                    answer = File.ReadAllText(Path.Combine(folder, "HPversion.htm"))
                Else
                    answer = "<html><head><title>Current IP Check</title></head><body>Current IP Address: " & CType(client.Client.RemoteEndPoint, IPEndPoint).Address.ToString() & "</body></html>"
                End If
                Dim bytes() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/html" & vbCrLf & "Content-Length: " & answer.Length & vbCrLf & vbCrLf & answer)
                stream.Write(bytes, 0, bytes.Length)
            End Using
        Loop
    End Function

    ''' <summary>
    ''' DynDns' update: badauth for a wrong account or password, notfqdn for a host name that is not
    ''' fully qualified, nohost for a host the account lacks, nochg for the IP the host already holds,
    ''' good otherwise, and the host then holds the new IP.
    ''' </summary>
    Function dyndns(ByVal authorization As String, ByVal query As Specialized.NameValueCollection, ByVal folder As String, ByVal held As Dictionary(Of String, String)) As String
        Dim account As String = ""
        If authorization <> "" Then account = Text.Encoding.UTF8.GetString(Convert.FromBase64String(authorization))
        Dim host As String = query("hostname")
        Dim ip As String = query("myip")
        For Each line As String In File.ReadAllLines(Path.Combine(folder, "dyndns_accounts.txt"))
            Dim words() As String = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If line.StartsWith("#") OrElse words.Length < 2 OrElse account <> words(0) & ":" & words(1) Then Continue For
            If host Is Nothing OrElse Not host.Contains(".") Then Return "notfqdn"
            If Array.IndexOf(words, host, 2) < 0 Then Return "nohost"
            If held.ContainsKey(host) AndAlso held(host) = ip Then Return "nochg " & ip
            held(host) = ip
            Return "good " & ip
        Next
        Return "badauth"
    End Function

End Module
