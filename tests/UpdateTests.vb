Imports System.Net.Sockets

Public Class UpdateTests
    ''' <summary>
    ''' A fresh folder under HOME, which the server serves as its site root.
    ''' </summary>
    Private Shared Site As String = NewFolder("www")
    ''' <summary>
    ''' The folder that a request for Help/InfoDev_Tools/PubAssist/... maps to; version.txt is
    ''' written here.
    ''' </summary>
    Private Shared Folder As String = Path.Combine(Site, "Help", "InfoDev_Tools", "PubAssist")

    ''' <summary>The documentation server stand-in, at the address that http_proxy names.</summary>
    <OneTimeSetUp>
    Sub StartDocsServer()
        Directory.CreateDirectory(Folder)
        ' Only the port of http_proxy is used: the server listens on loopback, and as the proxy it
        ' answers for whatever host the requested address names.
        Dim port = New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port
        Dim server As New Threading.Thread(Sub() DocsServer.Serve(New TcpListener(Net.IPAddress.Loopback, port), Site))
        ' A background thread, so the endless accept loop does not keep the test process alive
        ' after the run.
        server.IsBackground = True
        server.Start()
    End Sub

    ''' <summary>Publishes a version, clicks "Check for Update" and waits for the check to end.</summary>
    Private Shared Function CheckForUpdate(form As frmPubAssist, published As String) As String
        ' Rewritten before each check, so one session can see a different published version each
        ' time.
        File.WriteAllText(Path.Combine(Folder, "version.txt"), published)
        form.ToolStripStatusLabel2.PerformClick()
        ' The progress bar must already be showing when the click returns, before the check has
        ' finished.
        Assert.IsTrue(form.ToolStripProgressBar1.Visible)
        Dim deadline = Date.Now.AddSeconds(10)
        ' Waits while Timer1 runs or the status still starts with "Checking", giving up after ten
        ' seconds so a stuck check fails on its text instead of hanging.
        Do While (form.Timer1.Enabled OrElse form.ToolStripStatusLabel2.Text.StartsWith("Checking")) AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return form.ToolStripStatusLabel2.Text
    End Function

    <Test>
    Sub ChecksForUpdateAgainAndAgainInOneSession()
        Dim form = Start()
        ' A trailing LF must not make the equal version look newer; a higher version starts a
        ' download, and the same version again reads as current.
        Assert.AreEqual("You have the latest version!", CheckForUpdate(form, Main.ProductVersion & vbLf))
        Assert.AreEqual("Downloading update!", CheckForUpdate(form, "9.9.9.9"))
        Assert.AreEqual("You have the latest version!", CheckForUpdate(form, Main.ProductVersion))
    End Sub

    <Test>
    Sub UnreachableServerIsReportedAndCheckedAgainLater()
        Dim form = Start()
        ' Starting and then stopping a listener on port 0 yields a loopback port that nothing
        ' listens on just afterwards.
        Dim closed As New TcpListener(Net.IPAddress.Loopback, 0)
        closed.Start()
        closed.Stop()
        Dim online = Net.WebRequest.DefaultWebProxy
        ' Made the default proxy so requests are refused; both failed checks in a row must report
        ' the failure.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", CType(closed.LocalEndpoint, Net.IPEndPoint).Port)
        Try
            StringAssert.StartsWith("Unable to check for update", CheckForUpdate(form, "9.9.9.9"))
            StringAssert.StartsWith("Unable to check for update", CheckForUpdate(form, "9.9.9.9"))
        Finally
            ' Restored in Finally so that a failed assertion does not leave later tests with the
            ' refusing proxy.
            Net.WebRequest.DefaultWebProxy = online
        End Try
        ' After the failures, the next check through the real proxy must succeed.
        Assert.AreEqual("You have the latest version!", CheckForUpdate(form, Main.ProductVersion))
    End Sub

    <Test>
    Sub ReleaseNotesOpensItsDialog()
        Dim form = Start()
        Dim opened As Form = Nothing
        ' The step takes whatever modal form opens first and closes it; the type is checked only
        ' after the click returns.
        Answer(Function(f)
                   opened = f
                   f.Close()
                   Return True
               End Function)
        form.ReleaseNotesToolStripMenuItem.PerformClick()
        Assert.IsInstanceOf(Of ReleaseNotes)(opened)
    End Sub
End Class
