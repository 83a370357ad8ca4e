Imports System.Net.Sockets

Public Class UpdateTests
    Private Shared Site As String = NewFolder("www")
    Private Shared Folder As String = Path.Combine(Site, "Help", "InfoDev_Tools", "PubAssist")

    ''' <summary>The documentation server stand-in, at the address that http_proxy names.</summary>
    <OneTimeSetUp>
    Sub StartDocsServer()
        Directory.CreateDirectory(Folder)
        Dim port = New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port
        Dim server As New Threading.Thread(Sub() DocsServer.Serve(New TcpListener(Net.IPAddress.Loopback, port), Site))
        server.IsBackground = True
        server.Start()
    End Sub

    Private Shared Function CheckForUpdate(published As String) As String
        Dim form = Start()
        File.WriteAllText(Path.Combine(Folder, "version.txt"), published)
        form.ToolStripStatusLabel2.PerformClick()
        Assert.IsTrue(form.ToolStripProgressBar1.Visible)
        Dim deadline = Date.Now.AddSeconds(10)
        Do While form.ToolStripStatusLabel2.Text.StartsWith("Checking") AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return form.ToolStripStatusLabel2.Text
    End Function

    <Test>
    Sub SameVersionIsTheLatest()
        Assert.AreEqual("You have the latest version!", CheckForUpdate(Main.ProductVersion & vbLf))
    End Sub

    <Test>
    Sub OtherVersionDownloadsTheUpdate()
        Assert.AreEqual("Downloading update!", CheckForUpdate("9.9.9.9"))
    End Sub

    <Test>
    Sub ReleaseNotesOpensItsDialog()
        Dim form = Start()
        Dim opened As Form = Nothing
        Answer(Function(f)
                   opened = f
                   f.Close()
                   Return True
               End Function)
        form.ReleaseNotesToolStripMenuItem.PerformClick()
        Assert.IsInstanceOf(Of ReleaseNotes)(opened)
    End Sub
End Class
