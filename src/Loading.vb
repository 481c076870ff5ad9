' Splash form that connects through a DOL object on a worker thread, waits for a connection state,
' then asks for the newest version and compares it with Myvr. Timer1 starts Connect and polls
' Getzt until it returns 7, ending the process on 8 or 9. It then sends GetNewVer and enables
' Timer2, which reads replies until one starts with "V" and ends in six digits. A larger number
' opens a web address and ends the process; otherwise this form hides and Form1 is shown.
Imports DawnOfLight
Public Class Loading
    Private Winsock As New DOL
    Const WM_SYSCOMMAND As Integer = &H112
    Const SC_MOVE As Long = &HF010
    Const WM_NCLBUTTONDOWN As Integer = &HA1
    Const HTCAPTION As Integer = 2
    Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Declare Function ReleaseCapture Lib "user32.dll" Alias "ReleaseCapture" () As Integer

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        End
    End Sub

    Private Sub Loading_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Winsock.CloseA()
    End Sub

    Private Sub Loading_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ReleaseCapture()
            ' SC_MOVE + HTCAPTION gives &HF012, which starts a mouse-driven move so the borderless
            ' form can be dragged from any point.
            SendMessage(Me.Handle.ToInt32, WM_SYSCOMMAND, SC_MOVE + HTCAPTION, 0)
        End If
    End Sub

    Private Sub Loading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places Button1 200 pixels above the top edge so it stays outside the visible area.
        Button1.Top = -200
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' Turns off cross-thread checks, so the Connect thread can touch controls without raising
        ' an exception.
        CheckForIllegalCrossThreadCalls = False
        Dim Start As New System.Threading.Thread(AddressOf Connect)
        Start.Start()
        PictureBox5.Image = My.Resources.连接服务器
        ' This loop runs inside the Tick handler with no delay between polls, and DoEvents keeps
        ' painting and input alive meanwhile.
        Do
            Application.DoEvents()
            If Winsock.Getzt = 8 Or Winsock.Getzt = 9 Then
                MsgBox("服务器连接失败,请重试或者重新下载客户端安装！" & Winsock.Getzt.ToString, MsgBoxStyle.Critical, "连接失败")
                Shell("rundll32.exe url.dll,FileProtocolHandler https://web.ixvenor.com", AppWinStyle.NormalFocus)
                End
            End If
        Loop Until Winsock.Getzt() = 7

        ' If the send fails, the connection is closed before the process ends; if it succeeds,
        ' Timer2 takes over reading the reply.
        If Winsock.Sends("GetNewVer") = False Then
            MsgBox("检查更新失败,请重试或者重新下载客户端安装！", MsgBoxStyle.Critical, "连接超时")
            Shell("rundll32.exe url.dll,FileProtocolHandler https://web.ixvenor.com", AppWinStyle.NormalFocus)
            Winsock.CloseA()
            End
        Else
            Timer2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs every second. An "ERROR", empty or non-"V" reply, or one whose last six characters are
    ''' not all digits, leaves the timer running for the next tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick
        PictureBox5.Image = My.Resources.检查更新
        ZT = Winsock.Getzt()
        Dim strDatas As String = Winsock.GetDatas()
        If strDatas = "ERROR" Then
            Exit Sub
        ElseIf strDatas = "" Then
            Exit Sub
        Else
            If Strings.Left(strDatas, 1) = "V" And Strings.Right(strDatas, 6) Like "######" Then
                ' For the reply "V100205", the last six characters give 100205. If Myvr is 100204,
                ' the update branch runs; if Myvr is 100205 or more, the main form opens.
                If CLng(Strings.Right(strDatas, 6)) > Myvr Then
                    MsgBox("发现新版本，请更新！", MsgBoxStyle.Information, "检查更新")
                    Shell("rundll32.exe url.dll,FileProtocolHandler https://web.ixvenor.com/setup.exe", AppWinStyle.NormalFocus)
                    End
                Else
                    Timer2.Enabled = False
                    Me.Hide()
                    Form1.Show()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the thread started in Timer1_Tick, passing SIP, the port string "1600" and an empty
    ''' third argument.
    ''' </summary>
    Sub Connect()
        Winsock.LinkService(SIP, "1600", "")
    End Sub

End Class
