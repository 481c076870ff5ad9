<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the forms as the program joins them. Loading starts connecting two seconds after it is
' made, and its failure paths end the process with End, so each test disposes of it before that or
' has the update server stand-in listening.
Public Class FormsTests
    Implements IDisposable
    ''' <summary>
    ''' The tests delete or overwrite this file beside the application to choose between a first run
    ''' and a later run of SetupWinsock.
    ''' </summary>
    Private Shared ReadOnly Database As String = IO.Path.Combine(Application.StartupPath, "WebsiteList.mdb")
    ''' <summary>
    ''' Set only by StartServer and killed in Dispose; it stays Nothing in tests that never start
    ''' the server.
    ''' </summary>
    Private Server As Process

    ''' <summary>
    ''' Points SIP at the loopback address, which is where the update server listens.
    ''' </summary>
    Public Sub New()
        公共函数.SIP = "127.0.0.1"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Assigning Nothing to a My.Forms entry disposes its default instance, so the next test
        ' gets a fresh form from the same property.
        My.Forms.Loading = Nothing
        My.Forms.SetupWinsock = Nothing
        My.Forms.UpdataM = Nothing
        My.Forms.Form1 = Nothing
        ' Killing the server frees port 1600 for the next test's StartServer.
        If Server IsNot Nothing Then Server.Kill()
    End Sub

    ''' <summary>
    ''' Runs the message loop in 10 ms steps for the given time, so form timers and events fire on
    ''' this thread while the test waits.
    ''' </summary>
    Private Shared Sub Pump(ByVal Milliseconds As Integer)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Each test gets its own uniquely named Windows folder under the temp directory, and the
    ''' Windir variable of this process points at it.
    ''' </summary>
    Private Shared Function NewWindir(ByVal WithSystem32 As Boolean) As String
        Dim Windir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        ' Creating the system32 path also creates Windir itself; leaving it out gives a folder the
        ' control file cannot be written into.
        IO.Directory.CreateDirectory(If(WithSystem32, IO.Path.Combine(Windir, "system32"), Windir))
        Environment.SetEnvironmentVariable("Windir", Windir)
        Return Windir
    End Function

    Private Sub StartServer(ByVal Version As String)
        Server = New Process
        ' An empty Version leaves only a trailing space, so the server gets no argument and
        ' answers ERROR.
        Server.StartInfo = New ProcessStartInfo("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateServer.exe") & " " & Version)
        Server.StartInfo.UseShellExecute = False
        Server.StartInfo.RedirectStandardOutput = True
        Server.Start()
        ' Reading the line the server prints after it starts listening blocks until then, so
        ' Loading cannot connect before the port is open.
        Server.StandardOutput.ReadLine()
    End Sub

    <Fact>
    Public Sub FirstRunDeploysDatabaseAndControlThenShowsLoading()
        Dim Windir As String = NewWindir(True)
        ' With no database present, SetupWinsock must deploy it from the resource.
        IO.File.Delete(Database)
        My.Forms.SetupWinsock.Show()
        ' One second is enough for SetupWinsock to show Loading, and it ends before Loading's
        ' two-second connect.
        Pump(1000)
        Assert.Equal(My.Resources.数据库, IO.File.ReadAllBytes(Database))
        Assert.Equal(My.Resources.MSWINSCK, IO.File.ReadAllBytes(IO.Path.Combine(Windir, "system32", "mswinsck.ocx")))
        Assert.True(My.Forms.Loading.Visible)
    End Sub

    <Fact>
    Public Sub LaterRunKeepsDatabaseAndShowsLoading()
        Dim Windir As String = NewWindir(True)
        IO.File.WriteAllText(IO.Path.Combine(Windir, "system32", "mswinsck.ocx"), "")
        IO.File.WriteAllText(Database, "kept")
        My.Forms.SetupWinsock.Show()
        Pump(1000)
        Assert.Equal("kept", IO.File.ReadAllText(Database))
        Assert.True(My.Forms.Loading.Visible)
        Assert.False(My.Forms.SetupWinsock.Visible)
    End Sub

    <Fact>
    Public Sub ControlThatCannotBeWrittenGivesTheError()
        ' Without a system32 folder the control cannot be written, so SetupWinsockOCX must return
        ' something other than TRUE.
        NewWindir(False)
        Assert.NotEqual("TRUE", SetupWinsockOCX())
    End Sub

    <Fact>
    Public Sub ControlThatCannotBeRegisteredGivesTheError()
        Dim Windir As String = NewWindir(True)
        ' This script always exits with code 3 and is found first because its folder is put at the
        ' front of PATH, so registering the control fails.
        IO.File.WriteAllText(IO.Path.Combine(Windir, "regsvr32.exe"), "#!/bin/sh" & vbLf & "exit 3" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(Windir, "regsvr32.exe")).WaitForExit()
        Dim Path As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Windir & IO.Path.PathSeparator & Path)
        Try
            Assert.NotEqual("TRUE", SetupWinsockOCX())
        Finally
            ' PATH is restored even when the assertion fails, so later tests still find chmod and
            ' mono.
            Environment.SetEnvironmentVariable("PATH", Path)
        End Try
    End Sub

    <Fact>
    Public Sub VersionMenuOpensHistory()
        My.Forms.Form1.Show()
        My.Forms.Form1.版本信息ToolStripMenuItem.PerformClick()
        Assert.True(My.Forms.UpdataM.Visible)
        Assert.StartsWith("[2013/11/25]", My.Forms.UpdataM.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub CurrentVersionShowsMainWindow()
        StartServer("100000")
        My.Forms.Loading.Show()
        ' Five seconds covers Loading's two-second delay plus the connect and the reply.
        Pump(5000)
        Assert.False(My.Forms.Loading.Visible)
        Assert.True(My.Forms.Form1.Visible)
    End Sub

    <Fact>
    Public Sub ErrorReplyKeepsWaiting()
        ' With no version the server answers ERROR, and Loading must keep waiting rather than open
        ' Form1.
        StartServer("")
        My.Forms.Loading.Show()
        Pump(5000)
        Assert.True(My.Forms.Loading.Visible)
        Assert.False(My.Forms.Form1.Visible)
    End Sub
End Class
