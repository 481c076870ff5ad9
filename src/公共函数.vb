Option Strict Off
Module 公共函数
    '公共变量
    Public SQLSTRING As String = Replace("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WebsiteList.mdb", "\\", "\")
    Public ID_Value As String
    Public ErrorNuer As String
    ''' <summary>
    ''' Set once at module load; it does not track later time.
    ''' </summary>
    Public NowTime As String = Now.Year & "/" & Now.Month & "/" & Now.Day & " " & Date.Now.ToString("HH:mm:ss")
    Public Myvr As Long = 100000
    Public SIP As String = My.Settings.SIP
    Public ZT As String

    ''' <summary>
    ''' Returns "TRUE" if present or installed; otherwise the exception message.
    ''' </summary>
    Public Function SetupWinsockOCX() As String
        Dim ocx As String = Environ("Windir") & "\system32\mswinsck.ocx"

        If Dir(ocx) <> "" Then
            Return "TRUE"
        End If

        Try

            Dim bt As Byte() = My.Resources.MSWINSCK

            Dim fs As New IO.FileStream(ocx, IO.FileMode.OpenOrCreate)

            fs.Write(bt, 0, bt.Length)

            fs.Close()

            ' Waits for registration, so a failed one is returned as the error.
            Dim regsvr32 As Process = Process.Start("regsvr32.exe", "/s """ & ocx & """")
            regsvr32.WaitForExit()
            If regsvr32.ExitCode <> 0 Then Return "regsvr32.exe 注册失败，返回值 " & regsvr32.ExitCode

            Return "TRUE"

        Catch ex As Exception

            Return ex.Message

        End Try

    End Function

End Module
