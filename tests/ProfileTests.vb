''' <summary>
''' Exercises the profile controls of the main window. Each test writes profiles.txt through
''' StartWith, opens the window afresh, drives its text boxes, list and buttons, and checks the
''' list, the saved file and the recorded message texts. Message boxes and folder or file dialogs
''' are answered by steps queued with Answer before the click that opens them. cbBackup is unchecked
''' in the tests that queue no folder choice for the add or update.
''' </summary>
Public Class ProfileTests
    Private Shared Function Saved() As String
        ' Line ends are turned to LF so the text compares with Entry's LF-separated blocks,
        ' whichever line end the file was written with.
        Return File.ReadAllText(ProfilesFile()).Replace(vbCrLf, vbLf)
    End Function

    Private Shared Sub Fill(form As frmPubAssist, name As String, src As String, staging As String, prod As String)
        form.txtProfileName2.Text = name
        form.txtProfileSource2.Text = src
        form.txtProfileStagingLoc2.Text = staging
        form.txtProfilePubLoc2.Text = prod
    End Sub

    <Test>
    Sub AddProfileAsksForEachEmptyFieldInTurn()
        Dim form = StartWith()
        form.cbBackup.Checked = False
        ' Every field starts empty, so four clicks with one field filled per pass walk the checks
        ' in order. The production field is never filled, so the fourth click is refused too.
        For Each missing In {"name", "Source location", "Staging location", "Production location"}
            ' A fresh Answer for each click, because each one's timer stops after its single step.
            Answer(Reply(DialogResult.OK))
            form.btnAddProfile1.PerformClick()
            Application.DoEvents()
            Assert.AreEqual("You must provide a " & missing & " for the Profile.", Messages.Last())
            If form.txtProfileName2.Text = "" Then
                form.txtProfileName2.Text = "Docs"
            ElseIf form.txtProfileSource2.Text = "" Then
                form.txtProfileSource2.Text = "/src"
            ElseIf form.txtProfileStagingLoc2.Text = "" Then
                form.txtProfileStagingLoc2.Text = "/stage"
            End If
        Next
        ' No profile is added while any field is missing.
        Assert.AreEqual(0, form.lstProfiles1.Items.Count)
    End Sub

    <Test>
    Sub AddProfileListsAndSavesItThenBacksUp()
        Dim backup = NewFolder("backup")
        Dim form = StartWith(Entry("Api", "/a", "/b", "/c"))
        Fill(form, "Docs", "/src", "/stage", "/prod")
        ' Two steps in order: first the folder dialog for the backup, then the message box that
        ' reports it.
        Answer(Choose(backup), Reply(DialogResult.OK))
        form.btnAddProfile1.PerformClick()
        Assert.AreEqual(2, form.lstProfiles1.Items.Count)
        ' The new profile's block is appended after the existing one.
        Assert.AreEqual(Entry("Api", "/a", "/b", "/c") & Entry("Docs", "/src", "/stage", "/prod"), Saved())
        ' The four fields are joined so that one assertion shows they were all cleared.
        Assert.AreEqual("", form.txtProfileName2.Text & form.txtProfileSource2.Text & form.txtProfileStagingLoc2.Text & form.txtProfilePubLoc2.Text)
        ' The backup copy is named PubAssistProfiles.txt and is compared raw against the
        ' normalized saved text.
        Assert.AreEqual(Saved(), File.ReadAllText(Path.Combine(backup, "PubAssistProfiles.txt")))
        Assert.AreEqual("Profiles successfully backed up to:  " & backup, Messages.Last())
    End Sub

    <Test>
    Sub SelectingAProfileFillsTheFieldsAndThePublishPaths()
        Dim form = StartWith(Entry("Api", "/a", "/b", "/c"), Entry("Docs", "/src", "/stage", "/prod"))
        ' Selecting the second row fills the four fields and also sets the shared sourcePath,
        ' SelectedStagingFolder and SelectedProdFolder.
        SelectRow(form, 1)
        Assert.AreEqual({"Docs", "/src", "/stage", "/prod"}, {form.txtProfileName2.Text, form.txtProfileSource2.Text, form.txtProfileStagingLoc2.Text, form.txtProfilePubLoc2.Text})
        Assert.AreEqual({"/src", "/stage", "/prod"}, {sourcePath, SelectedStagingFolder, SelectedProdFolder})
    End Sub

    <Test>
    Sub UpdateProfileRewritesTheFocusedOne()
        Dim form = StartWith(Entry("Api", "/a", "/b", "/c"), Entry("Docs", "/src", "/stage", "/prod"))
        form.cbBackup.Checked = False
        ' The first row is focused; only it is expected to change, while the second block stays as
        ' written.
        SelectRow(form, 0)
        form.txtProfileStagingLoc2.Text = "/new"
        form.btnProfileUpdate1.PerformClick()
        ' SubItems(2) is the staging column: the columns run name, source, staging, production.
        Assert.AreEqual("/new", form.lstProfiles1.Items(0).SubItems(2).Text)
        Assert.AreEqual(Entry("Api", "/a", "/new", "/c") & Entry("Docs", "/src", "/stage", "/prod"), Saved())
    End Sub

    <Test>
    Sub DeleteSelectedRemovesItFromListAndFile()
        Dim form = StartWith(Entry("Api", "/a", "/b", "/c"), Entry("Docs", "/src", "/stage", "/prod"))
        SelectRow(form, 0)
        ' No Answer is queued, so this delete is expected to act without opening a modal prompt.
        form.btnDelSelProfile.PerformClick()
        Assert.AreEqual(1, form.lstProfiles1.Items.Count)
        Assert.AreEqual(Entry("Docs", "/src", "/stage", "/prod"), Saved())
    End Sub

    <Test>
    Sub DeleteAllEmptiesOnlyOnYes()
        Dim form = StartWith(Entry("Api", "/a", "/b", "/c"))
        SelectRow(form, 0)
        ' A No reply must leave the list and the file untouched; the same button answered Yes then
        ' empties both.
        Answer(Reply(DialogResult.No))
        form.btnDeleteAllProfiles.PerformClick()
        Assert.AreEqual(1, form.lstProfiles1.Items.Count)
        Assert.AreEqual(Entry("Api", "/a", "/b", "/c"), Saved())
        Answer(Reply(DialogResult.Yes))
        form.btnDeleteAllProfiles.PerformClick()
        ' Messages.Last is the prompt that the Yes reply answered.
        Assert.AreEqual("This will delete all configured profiles. Do you want to continue?", Messages.Last())
        Assert.AreEqual(0, form.lstProfiles1.Items.Count)
        Assert.AreEqual("", form.txtProfileName2.Text & form.txtProfileSource2.Text)
        ' Saved reads the file without checking that it exists, so the file is expected to remain,
        ' emptied rather than deleted.
        Assert.AreEqual("", Saved())
    End Sub

    <Test>
    Sub BrowseButtonsFillTheFolders()
        Dim form = StartWith()
        Dim folders = {NewFolder("src"), NewFolder("stage"), NewFolder("prod")}
        ' Each browse button opens its own folder dialog, so each needs its own Answer queued just
        ' before its click.
        Answer(Choose(folders(0)))
        form.btnBrowseToSource.PerformClick()
        Answer(Choose(folders(1)))
        form.BrowseToStaging.PerformClick()
        Answer(Choose(folders(2)))
        form.BrowseToProd.PerformClick()
        Assert.AreEqual(folders, {form.txtProfileSource2.Text, form.txtProfileStagingLoc2.Text, form.txtProfilePubLoc2.Text})
    End Sub

    <Test>
    Sub RestoreCopiesTheBackupInAndListsIt()
        ' The restore source carries the same name that the backup writes.
        Dim backup = Path.Combine(NewFolder("backup"), "PubAssistProfiles.txt")
        File.WriteAllText(backup, Entry("Web", "/w", "/x", "/y"))
        Dim form = StartWith(Entry("Api", "/a", "/b", "/c"))
        ' Choose types this path into the file dialog's name box and presses Open.
        Answer(Choose(backup))
        form.RestoreToolStripMenuItem.PerformClick()
        ' The list is replaced, not merged: Api is gone, and the column count stays at four.
        Assert.AreEqual("Web|/w|/x|/y", Row(form.lstProfiles1.Items(0)))
        Assert.AreEqual(1, form.lstProfiles1.Items.Count)
        Assert.AreEqual(4, form.lstProfiles1.Columns.Count)
        Assert.AreEqual(Entry("Web", "/w", "/x", "/y"), Saved())
    End Sub

    <Test>
    Sub ViewHandsTheFileToTheSystemOpenerOrSaysThereIsNone()
        Dim form = StartWith(Entry("Api", "/a", "/b", "/c"))
        ' With the file present, the click is only required not to throw.
        Assert.DoesNotThrow(Sub() form.ViewProfilesToolStripMenuItem1.PerformClick())
        File.Delete(ProfilesFile())
        Answer(Reply(DialogResult.OK))
        form.ViewProfilesToolStripMenuItem1.PerformClick()
        Application.DoEvents()
        ' Once the file is gone, this is expected to be the only message; Start cleared Messages
        ' earlier.
        Assert.AreEqual({"There is currently no profile text file to read from."}, Messages)
    End Sub
End Class
