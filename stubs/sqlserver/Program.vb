' SQL Server Express stand-in for this project. No SQL Server can be had on Linux, so this small server answers
' what System.Data.SqlClient and LINQ to SQL send for ".\SQLEXPRESS" with "User Instance=True" and hands the SQL to SQLite:
' the SQL Browser on UDP 127.0.0.1:1434 (instance SQLEXPRESS -> TCP port), TDS 7.4 on TCP 127.0.0.1:PORT without encryption,
' the user-instance redirect to the Unix socket RUN_DIR/sqlexpress.sock (lower-case path), and there the login whose AttachDbFilename names
' the database. Each attached .MDF path is one SQLite database file, made from the schema.sql in the same folder when it
' does not exist yet. Windows sign-in is not checked (the client still needs gss-ntlmssp and NTLM_USER_FILE).
' Usage: mono sqlserver.exe RUN_DIR [PORT]          (start.sh / stop.sh beside this file)
Module Program
    Public SocketPath As String
    Public Port As Integer = 14330

    Sub Main(args As String())
        If args.Length > 1 Then Port = CInt(args(1))
        ' Mono's SqlClient lower-cases the data source, so the socket the client is sent to must have a lower-case path;
        ' for another run dir it goes to /tmp with a link from RUN_DIR/sqlexpress.sock.
        Dim wanted = Path.Combine(Path.GetFullPath(args(0)), "sqlexpress.sock")
        SocketPath = If(wanted = wanted.ToLowerInvariant(), wanted, "/tmp/sqlexpress-" & Port & ".sock")
        Database.Init()
        Dim tcp As New TcpListener(IPAddress.Loopback, Port)
        tcp.Start()
        Dim udp As New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
        If File.Exists(SocketPath) Then File.Delete(SocketPath)
        Dim unix As New Socket(AddressFamily.Unix, SocketType.Stream, ProtocolType.Unspecified)
        unix.Bind(New Mono.Unix.UnixEndPoint(SocketPath))
        unix.Listen(50)
        If SocketPath <> wanted Then
            File.Delete(wanted)
            Mono.Unix.Native.Syscall.symlink(SocketPath, wanted)
        End If
        Start(Sub() Browse(udp))
        Start(Sub() AcceptLoop(Function() unix.Accept()))
        Console.WriteLine("listening: tcp 127.0.0.1:" & Port & ", udp 127.0.0.1:1434, " & SocketPath)
        AcceptLoop(Function() tcp.AcceptSocket())
    End Sub

    Sub Start(work As ThreadStart)
        Dim t As New Thread(work)
        t.IsBackground = True
        t.Start()
    End Sub

    Sub AcceptLoop(accept As Func(Of Socket))
        Do
            Dim s = accept()
            Start(Sub() Call New TdsSession(New NetworkStream(s, True)).Run())
        Loop
    End Sub

    ' SSRP: 04 <instance name> 00 -> 05 <u16 length> "ServerName;..;tcp;PORT;;"
    Sub Browse(udp As UdpClient)
        Do
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim req = udp.Receive(from)
            If req.Length = 0 OrElse req(0) < 2 OrElse req(0) > 4 Then Continue Do
            If req(0) = 4 AndAlso Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0)).ToLowerInvariant() <> "sqlexpress" Then Continue Do
            Dim text = Encoding.ASCII.GetBytes("ServerName;" & Environment.MachineName & ";InstanceName;SQLEXPRESS;IsClustered;No;Version;15.0.2000.5;tcp;" & Port & ";;")
            Dim reply = New Byte() {5, CByte(text.Length And 255), CByte(text.Length >> 8)}.Concat(text).ToArray()
            udp.Send(reply, reply.Length, from)
        Loop
    End Sub
End Module
