' Stand-in for the local SQL Server Express instance ".\SQLEXPRESS", which cannot be had here.
' It answers SSRP on UDP 1434 for the instance SQLEXPRESS and speaks TDS 7.4 on its TCP port; each
' attached database is the SQLite file that sp_attach_db names as its .mdf, and master.db in the data
' folder keeps the attached databases, the logins, the server role members, and each database's users
' and their role members.
' Settings: --port N (TCP port, 1433), --data DIR (data folder, ./data), --keytab FILE (the service key
' that checks integrated logins). "--make-mdf SCRIPT.sql FILE.mdf" makes a database file from a schema script.
Imports System.Net
Imports System.Net.Sockets

Module Program
    Public Port As Integer = 1433

    Sub Main(ByVal args() As String)
        Dim data As String = "data"
        Dim i As Integer = 0
        Do While i < args.Length
            Select Case args(i)
                Case "--port" : i += 1 : Port = CInt(args(i))
                Case "--data" : i += 1 : data = args(i)
                Case "--keytab" : i += 1 : Environment.SetEnvironmentVariable("KRB5_KTNAME", args(i))
                Case "--make-mdf"
                    Catalog.MakeMdf(args(i + 1), args(i + 2))
                    Return
            End Select
            i += 1
        Loop
        Dim cat As New Catalog(data)
        udp = New UdpClient(New IPEndPoint(IPAddress.Any, 1434))
        Dim ssrp As New Threading.Thread(AddressOf AnswerSsrp)
        ssrp.IsBackground = True
        ssrp.Start()
        Dim listener As New TcpListener(IPAddress.Any, Port)
        listener.Start()
        Console.WriteLine("SQLEXPRESS stand-in listening on TCP " & Port & ", data in " & IO.Path.GetFullPath(data))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New TdsSession(client, cat)
            Dim t As New Threading.Thread(AddressOf session.Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    ''' <summary>SSRP: a request for the instance SQLEXPRESS (0x04 + name) or for all instances (0x02, 0x03) gets its TCP port.</summary>
    Private udp As UdpClient

    Private Sub AnswerSsrp()
        Do
            Dim remote As New IPEndPoint(IPAddress.Any, 0)
            Dim req As Byte() = udp.Receive(remote)
            If req.Length = 0 Then Continue Do
            If req(0) = 4 Then
                Dim name As String = Text.Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0))
                If Not name.Equals("SQLEXPRESS", StringComparison.OrdinalIgnoreCase) Then Continue Do
            ElseIf req(0) <> 2 AndAlso req(0) <> 3 Then
                Continue Do
            End If
            Dim body As Byte() = Text.Encoding.ASCII.GetBytes("ServerName;" & Dns.GetHostName() & ";InstanceName;SQLEXPRESS;IsClustered;No;Version;10.50.1600.1;tcp;" & Port & ";;")
            Dim answer(body.Length + 2) As Byte
            answer(0) = 5
            answer(1) = CByte(body.Length And &HFF)
            answer(2) = CByte(body.Length >> 8)
            body.CopyTo(answer, 3)
            udp.Send(answer, answer.Length, remote)
        Loop
    End Sub
End Module
