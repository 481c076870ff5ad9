' Startup form that ends at once if another process with its name is running, and writes the
' embedded database resource to WebsiteList.mdb next to the executable when that file is missing.
' On its first timer tick it checks for mswinsck.ocx in the system directory and calls
' SetupWinsockOCX if it is absent. Only a "TRUE" result leads on to Loading; any other text is
' shown in an error box and the process ends.
Partial Public Class SetupWinsock
    Private Sub SetupWinsock_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then End
        Dim Path As String
        ' Replace collapses a doubled backslash, which appears when StartupPath already ends with
        ' one, as at a drive root.
        Path = Replace(Application.StartupPath & "\WebsiteList.mdb", "\\", "\")
        If Dir(Path, FileAttribute.Normal) = "" Then
            Dim Binary() As Byte
            Binary = My.Resources.数据库
            Dim fs As New System.IO.FileStream(Path, System.IO.FileMode.OpenOrCreate)
            fs.Write(Binary, 0, Binary.Length)
            fs.Close()
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Dim ocx As String = Environ("Windir") & "\system32\mswinsck.ocx"
        If Dir(ocx, FileAttribute.Normal) = "" Then
            Dim Msg As String
            Msg = SetupWinsockOCX()
            If Not Msg = "TRUE" Then
                MsgBox("组件初始化失败,部署环境失败.可能因为杀毒软件误拦截！请设置杀软后重启程序再试！" & vbCrLf & "错误提示：" & Msg, MsgBoxStyle.Critical, "初始化错误")
                End
            Else
                Me.Visible = False
                Loading.Show()
            End If
        Else
            Me.Show()
            Loading.Show()
            Me.Hide()
        End If
    End Sub
End Class
