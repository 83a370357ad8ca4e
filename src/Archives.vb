' Lists the files in the DITA Tools Archives folder under the user's Documents folder, showing
' name, size and modification time in a details view. Loading the form sets up the columns, makes
' sure the folder exists and fills the list. The delete button recycles the archived files and
' then refills the list the same way. Each handler rebuilds the folder path itself instead of
' sharing a field.
Imports System.IO

Public Class Archives
    Private Sub Archives_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim myPath As String = (System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DITA Tools Archives\")

        lblArchives.Text = "Publishing Archives located in:  " & (myPath)

        With lvArchives
            .View = View.Details
            .Items.Clear()
            .Columns.Clear()
            .Columns.Add("Name", 425, HorizontalAlignment.Left)
            .Columns.Add("Size (KB)", 50, HorizontalAlignment.Left)
            .Columns.Add("Date Modified", 120, HorizontalAlignment.Left)
        End With

        ' Made here if no archive has been made yet, as the publishing dialog makes it.
        Directory.CreateDirectory(myPath)
        Dim di As New IO.DirectoryInfo(myPath)
        ' Only files directly in the folder are listed.
        Dim aryFi As IO.FileInfo() = di.GetFiles()
        Dim fi As IO.FileInfo
        For Each fi In aryFi
            Dim lvi As ListViewItem
            lvi = lvArchives.Items.Add(fi.Name)
            ' Integer division drops the remainder before one is added, so an empty file shows 1,
            ' a 1000-byte file shows 1, and a 1024-byte file shows 2.
            lvi.SubItems.Add(CStr((fi.Length \ 1024) + 1))
            lvi.SubItems.Add(CStr(fi.LastWriteTime))
        Next

        Me.CenterToParent()
    End Sub
    Private Sub Archives_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        lvArchives.Size = New Size(New Point(Width - 40, Height - 110))
        btnDeleteAllArchives.Size = New Size(160, 24)
        btnDeleteAllArchives.Top = Height - 75
        btnOpenArchiveLocation.Top = Height - 75
        ' The delete button is 160 wide, so starting this button 188 to its right leaves a
        ' 28-pixel gap; both buttons sit 75 pixels above the form's bottom edge.
        btnOpenArchiveLocation.Left = btnDeleteAllArchives.Left + 188
    End Sub
    Private Sub btnDeleteAllArchives_Click(sender As Object, e As EventArgs) Handles btnDeleteAllArchives.Click

        Dim myPath As String = (System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DITA Tools Archives\")

        ' Files in subfolders are recycled too, though the list shows only top-level files.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(myPath,
FileIO.SearchOption.SearchAllSubDirectories, "*.*")
            My.Computer.FileSystem.DeleteFile(foundFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)

        Next

        With lvArchives
            .View = View.Details
            .Items.Clear()
            .Columns.Clear()
            .Columns.Add("Name", 200, HorizontalAlignment.Left)
            .Columns.Add("Size (KB)", 50, HorizontalAlignment.Left)
            .Columns.Add("Date Modified", 120, HorizontalAlignment.Left)
        End With

        Dim di As New IO.DirectoryInfo(myPath)
        Dim aryFi As IO.FileInfo() = di.GetFiles()

        Dim fi As IO.FileInfo

        ' The list is rebuilt from the folder on disk rather than just cleared.
        For Each fi In aryFi
            Dim lvi As ListViewItem
            lvi = lvArchives.Items.Add(fi.Name)
            lvi.SubItems.Add(CStr((fi.Length \ 1024) + 1))
            lvi.SubItems.Add(CStr(fi.LastWriteTime))
        Next

    End Sub

    Private Sub btnOpenArchiveLocation_Click(sender As Object, e As EventArgs) Handles btnOpenArchiveLocation.Click

        Process.Start(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DITA Tools Archives\")

    End Sub
End Class
