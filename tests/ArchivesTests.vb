''' <summary>
''' Checks the View Archives dialog against the archive folder under HOME. Before each test the
''' folder is rebuilt with two zip files at its top and one in the subfolder old. Each test opens
''' the dialog from the main window through InArchives, reads the list or clicks a button while the
''' dialog is shown, and asserts after the dialog has closed.
''' </summary>
Public Class ArchivesTests
    Private Shared Folder As String = ArchivesFolder()

    ''' <summary>Opens Tools > View Archives, does the given work in the dialog, then closes it.</summary>
    Private Shared Sub InArchives(work As Action(Of Archives))
        Dim form = Start()
        ' Queued before the click: the dialog is modal, so the click does not return until it
        ' closes, and this step runs from the timer's ticks inside that modal loop.
        Answer(Function(f)
                   ' Returning False leaves the step waiting, so any other modal form is not
                   ' handled here.
                   If Not TypeOf f Is Archives Then Return False
                   work(f)
                   f.Close()
                   Return True
               End Function)
        form.ViewArchivesToolStripMenuItem1.PerformClick()
    End Sub

    Private Shared Function Rows(list As ListView) As String()
        ' Each row becomes "name|second column" and the rows are sorted, so the check does not
        ' depend on the order the dialog shows them in.
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text).OrderBy(Function(r) r).ToArray()
    End Function

    <SetUp>
    Sub TwoArchivesAndOneInASubfolder()
        ' Deleted and rebuilt so every test starts from the same three files, whatever an earlier
        ' test removed.
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        Directory.CreateDirectory(Path.Combine(Folder, "old"))
        File.WriteAllBytes(Path.Combine(Folder, "Docs_20261201-0900.zip"), New Byte(2047) {})
        File.WriteAllBytes(Path.Combine(Folder, "Api_20261202-0900.zip"), {})
        File.WriteAllBytes(Path.Combine(Folder, "old", "Web_20261101-0900.zip"), {})
    End Sub

    <Test>
    Sub ListsTheArchivesInTheFolder()
        Dim listed As String() = Nothing
        InArchives(Sub(f) listed = Rows(f.lvArchives))
        ' Only the two top-level archives are expected; the one under old is not listed.
        Assert.AreEqual({"Api_20261202-0900.zip|1", "Docs_20261201-0900.zip|3"}, listed)
    End Sub

    <Test>
    Sub OpensBeforeAnyArchiveIsMade()
        ' With the folder gone entirely, the dialog is still expected to open and to list nothing.
        Directory.Delete(Folder, True)
        Dim listed As String() = Nothing
        InArchives(Sub(f) listed = Rows(f.lvArchives))
        Assert.IsEmpty(listed)
    End Sub

    <Test>
    Sub SendAllToRecycleBinDeletesEveryArchive()
        Dim listed As String() = Nothing
        InArchives(Sub(f)
                       f.btnDeleteAllArchives.PerformClick()
                       listed = Rows(f.lvArchives)
                   End Sub)
        Assert.IsEmpty(listed)
        ' AllDirectories also searches old, so the button must also remove the subfolder's
        ' archive, which the list never showed.
        Assert.IsEmpty(Directory.GetFiles(Folder, "*", SearchOption.AllDirectories))
    End Sub

    <Test>
    Sub ShowInExplorerHandsTheFolderToTheSystemOpener()
        Dim failure As Exception = Nothing
        InArchives(Sub(f)
                       Try
                           ' Caught inside the step so the exception is kept rather than escaping
                           ' the modal loop; the assertion after the dialog closes then reports
                           ' it.
                           f.btnOpenArchiveLocation.PerformClick()
                       Catch ex As Exception
                           failure = ex
                       End Try
                   End Sub)
        Assert.IsNull(failure)
    End Sub
End Class
