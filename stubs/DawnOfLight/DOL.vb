' Stand-in for the DawnOfLight Winsock wrapper library, which no registry serves: only the members
' that Loading calls, doing real TCP work with System.Net.Sockets. Getzt gives the Winsock control's
' state numbers: 0 closed, 6 connecting, 7 connected, 8 closing, 9 error.
Public Class DOL
    Private Client As System.Net.Sockets.TcpClient
    Private State As Integer
    Private Received As New System.Text.StringBuilder

    Public Sub LinkService(ByVal ip As String, ByVal port As String, ByVal x As String)
        CloseA()
        Dim Socket As New System.Net.Sockets.TcpClient
        Client = Socket
        State = 6
        Try
            Socket.Connect(ip, CInt(port))
            State = 7
            Dim Reader As New System.Threading.Thread(AddressOf Receive)
            Reader.IsBackground = True
            Reader.Start(Socket)
        Catch
            If Client Is Socket Then State = 9
        End Try
    End Sub

    Private Sub Receive(ByVal Socket As Object)
        Dim Buffer(4095) As Byte
        Try
            Do
                Dim Count As Integer = CType(Socket, System.Net.Sockets.TcpClient).GetStream.Read(Buffer, 0, Buffer.Length)
                If Count = 0 Then Exit Do
                SyncLock Received
                    Received.Append(System.Text.Encoding.Default.GetString(Buffer, 0, Count))
                End SyncLock
            Loop
            If Client Is Socket Then State = 8
        Catch
            If Client Is Socket Then State = 9
        End Try
    End Sub

    Public Function Getzt() As Integer
        Return State
    End Function

    Public Function Sends(ByVal text As String) As Boolean
        If State <> 7 Then Return False
        Try
            Dim Bytes() As Byte = System.Text.Encoding.Default.GetBytes(text)
            Client.GetStream.Write(Bytes, 0, Bytes.Length)
            Return True
        Catch
            Return False
        End Try
    End Function

    Public Function GetDatas() As String
        If State = 9 Then Return "ERROR"
        SyncLock Received
            GetDatas = Received.ToString
            Received.Length = 0
        End SyncLock
    End Function

    Public Sub CloseA()
        Dim Socket As System.Net.Sockets.TcpClient = Client
        Client = Nothing
        State = 0
        If Socket IsNot Nothing Then Socket.Close()
    End Sub
End Class
