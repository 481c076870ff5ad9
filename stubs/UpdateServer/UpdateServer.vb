' Stand-in for the update server that Loading asks for the newest version, which can't be had
' here. It listens on 127.0.0.1 port 1600 and serves each client that connects until it is
' stopped, answering "GetNewVer" with "V" and the six-digit version given on its command line, or
' with "ERROR" when it was started without one.
Module UpdateServer
    Private Reply As String = "ERROR"

    Sub Main(ByVal args() As String)
        If args.Length > 0 Then Reply = "V" & args(0)
        Dim Listener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 1600)
        Listener.Start()
        Console.WriteLine("UpdateServer: 127.0.0.1:1600 " & Reply)
        Do
            Dim Client As New System.Threading.Thread(AddressOf Serve)
            Client.IsBackground = True
            Client.Start(Listener.AcceptTcpClient())
        Loop
    End Sub

    Private Sub Serve(ByVal Client As Object)
        Dim Stream As System.Net.Sockets.NetworkStream = CType(Client, System.Net.Sockets.TcpClient).GetStream
        Dim Buffer(4095) As Byte
        Dim Request As String = ""
        Try
            Do
                Dim Count As Integer = Stream.Read(Buffer, 0, Buffer.Length)
                If Count = 0 Then Exit Do
                Request &= System.Text.Encoding.Default.GetString(Buffer, 0, Count)
                If Request.EndsWith("GetNewVer") Then
                    Dim Bytes() As Byte = System.Text.Encoding.Default.GetBytes(Reply)
                    Stream.Write(Bytes, 0, Bytes.Length)
                    Request = ""
                End If
            Loop
        Catch
        End Try
        CType(Client, System.Net.Sockets.TcpClient).Close()
    End Sub
End Module
