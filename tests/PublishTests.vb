Public Class PublishTests
    ''' <summary>Starts with one profile whose source holds two files and a subfolder's file.</summary>
    Private Shared Function StartWithProfile(name As String, staging As String, prod As String) As frmPubAssist
        Dim src = NewFolder("src")
        File.WriteAllText(Path.Combine(src, "index.html"), "new")
        File.WriteAllText(Path.Combine(src, "toc.html"), "new")
        Directory.CreateDirectory(Path.Combine(src, "img"))
        File.WriteAllText(Path.Combine(src, "img", "a.png"), "new")
        ' As on a first run: the settings as installed.
        Publishing_Assistant.My.MySettings.Default.ZipArchiveLocation = ""
        Results = Nothing
        Dim form = StartWith(Entry(name, src, staging, prod))
        SelectRow(form, 0)
        Return form
    End Function

    ''' <summary>The source count, published count, button and time that the dialog showed.</summary>
    Private Shared Results As String()

    ''' <summary>Waits for the publishing dialog to finish, notes its results, then closes it.</summary>
    Private Shared Function CloseWhenDone(f As Form) As Boolean
        Dim dialog = TryCast(f, frmPublishing)
        If dialog Is Nothing OrElse dialog.lblTimeToProcessResult.Text = "" Then Return False
        Results = {dialog.lblFilesToPublish.Text, dialog.lblFilesPublishedResult.Text, dialog.btnCancel.Text, dialog.lblTimeToProcessResult.Text}
        dialog.btnCancel.PerformClick()
        Return True
    End Function

    ''' <summary>Cancels the dialog once its work has stopped.</summary>
    Private Shared Function Cancel(f As Form) As Boolean
        Dim dialog = TryCast(f, frmPublishing)
        If dialog Is Nothing OrElse dialog.BackgroundWorker1.IsBusy Then Return False
        dialog.btnCancel.PerformClick()
        Return True
    End Function

    ''' <summary>
    ''' Publishes a profile to its staging or production folder, which holds an old file and an
    ''' empty subfolder, and checks the archive, the folder and the dialog's results.
    ''' </summary>
    Private Shared Sub PublishesTo(staging As Boolean)
        Dim target = NewFolder("target")
        File.WriteAllText(Path.Combine(target, "old.html"), "old")
        Directory.CreateDirectory(Path.Combine(target, "keep"))
        Dim name = If(staging, "Stage", "Prod") & Guid.NewGuid().ToString("N")
        Dim form = StartWithProfile(name, If(staging, target, "/none"), If(staging, "/none", target))
        ' As after a publish of this profile earlier in the session.
        CurrentDateTime = "20000101-0000"
        Directory.CreateDirectory(ArchivesFolder())
        File.WriteAllText(Path.Combine(ArchivesFolder(), name & "_20000101-0000.zip"), "")
        Dim before = Date.Now.ToString("yyyyMMdd-HHmm")
        If staging Then form.chkStaging.Checked = True Else form.chkProduction.Checked = True
        Answer(AddressOf CloseWhenDone)
        form.btnPublish.PerformClick()
        Assert.AreEqual({"3", "3", "Close"}, Results.Take(3))
        Assert.AreEqual("new", File.ReadAllText(Path.Combine(target, "index.html")))
        Assert.AreEqual("new", File.ReadAllText(Path.Combine(target, "img", "a.png")))
        Assert.IsFalse(File.Exists(Path.Combine(target, "old.html")))
        Assert.IsTrue(Directory.Exists(Path.Combine(target, "keep")))
        Assert.That(CurrentDateTime, [Is].InRange(before, Date.Now.ToString("yyyyMMdd-HHmm")))
        Using zip = IO.Compression.ZipFile.OpenRead(Path.Combine(ArchivesFolder(), name & "_" & CurrentDateTime & ".zip"))
            Assert.AreEqual({"old.html"}, zip.Entries.Select(Function(e) e.FullName).Where(Function(n) n.EndsWith(".html")))
        End Using
        Assert.AreEqual("", form.txtProfileName2.Text)
        Assert.IsFalse(form.chkStaging.Checked OrElse form.chkProduction.Checked)
    End Sub

    <Test>
    Sub PublishToStagingArchivesCleansAndCopies()
        PublishesTo(staging:=True)
    End Sub

    <Test>
    Sub PublishToProductionArchivesCleansAndCopies()
        PublishesTo(staging:=False)
    End Sub

    <Test>
    Sub TimeToProcessShowsMinutesAndSeconds()
        Dim form = StartWithProfile("Time" & Guid.NewGuid().ToString("N"), NewFolder("target"), "/none")
        form.chkStaging.Checked = True
        ' As if the three steps had taken 65 seconds.
        Dim dialog = Publishing_Assistant.My.MyProject.Forms.frmPublishing
        AddHandler dialog.BackgroundWorker1.DoWork, Sub() dialog.start_time = Date.Now.AddSeconds(-65)
        Answer(AddressOf CloseWhenDone)
        form.btnPublish.PerformClick()
        Assert.AreEqual("1:05", Results(3))
    End Sub

    <Test>
    Sub PublishAsksForAProfileThenATarget()
        Dim form = Start()
        form.chkStaging.Checked = True
        Answer(Reply(DialogResult.OK))
        form.btnPublish.PerformClick()
        Application.DoEvents()
        StringAssert.StartsWith("You must select a profile from the Profiles list.", Messages.Last())
        form = StartWithProfile("None", "/a", "/b")
        Answer(Reply(DialogResult.OK))
        form.btnPublish.PerformClick()
        Application.DoEvents()
        Assert.AreEqual("You must select to publish to Staging or Production.", Messages.Last())
    End Sub

    <Test>
    Sub PublishCreatesAMissingTargetFolder()
        Dim target = Path.Combine(NewFolder("new"), "target")
        Dim form = StartWithProfile("New" & Guid.NewGuid().ToString("N"), target, "/none")
        form.chkStaging.Checked = True
        Answer(AddressOf CloseWhenDone)
        form.btnPublish.PerformClick()
        Assert.AreEqual({"3", "3", "Close"}, Results.Take(3))
        Assert.AreEqual("new", File.ReadAllText(Path.Combine(target, "img", "a.png")))
    End Sub

    <Test>
    Sub MissingSourceGivesError76MessageAndLeavesTheTarget()
        Dim target = NewFolder("target")
        File.WriteAllText(Path.Combine(target, "old.html"), "old")
        Dim form = StartWith(Entry("Missing", "/no/such/folder", target, "/none"))
        SelectRow(form, 0)
        form.chkStaging.Checked = True
        ' The user answers the message, then cancels as it asks.
        Answer(Reply(DialogResult.OK), AddressOf Cancel)
        form.btnPublish.PerformClick()
        Assert.AreEqual({"One of the folders selected in the profile does not exist." & vbCrLf & "Please cancel the progress, verify all folders and try again."}, Messages)
        Assert.AreEqual({"old.html"}, Directory.GetFileSystemEntries(target).Select(AddressOf Path.GetFileName))
        Assert.AreEqual("", form.txtProfileName2.Text)
    End Sub

    ''' <summary>
    ''' Cancels as the dialog starts the archive, then as it starts the copy: the work stops
    ''' before the clean, leaving the target's old file, then before the copy, leaving the
    ''' cleaned target empty.
    ''' </summary>
    <Test>
    Sub CancelStopsTheWork()
        For Each stage In {"1. Archiving existing published", "Publishing new content"}
            Dim target = NewFolder("target")
            File.WriteAllText(Path.Combine(target, "old.html"), "old")
            Dim form = StartWithProfile("Cancel" & Guid.NewGuid().ToString("N"), target, "/none")
            form.chkStaging.Checked = True
            Dim dialog = Publishing_Assistant.My.MyProject.Forms.frmPublishing
            Dim cancelAt As EventHandler = Sub(label, e) If label.Text.StartsWith(stage) Then dialog.btnCancel.PerformClick()
            AddHandler dialog.lblArchivingExistingContent.TextChanged, cancelAt
            AddHandler dialog.lblProgress.TextChanged, cancelAt
            form.btnPublish.PerformClick()
            Dim deadline = Date.Now.AddSeconds(10)
            Do While dialog.BackgroundWorker1.IsBusy AndAlso Date.Now < deadline
                Application.DoEvents()
            Loop
            Assert.IsFalse(dialog.BackgroundWorker1.IsBusy, stage)
            Assert.AreEqual(If(stage.StartsWith("1."), {"old.html"}, {}), Directory.GetFileSystemEntries(target).Select(AddressOf Path.GetFileName), stage)
        Next
    End Sub
End Class
