Imports System.IO
Imports System.IO.Compression
Imports Microsoft.VisualBasic.ControlChars
Imports System.Net
''' <summary>
''' Form that keeps a list of publishing profiles, each with a name and source, staging and
''' production folders. It saves them to profiles.txt in the user's application data folder and
''' passes the selected profile's folders to shared variables before opening the publishing dialog.
''' </summary>
Public Class frmPubAssist

    ''' <summary>
    ''' Checks the four fields in the order name, source, staging, production and stops at the first
    ''' empty one with its own message. Otherwise it appends a row and rewrites the whole profiles
    ''' file. Names are not checked for duplicates, so two rows may share one.
    ''' </summary>
    Private Sub btnAddProfile1_Click(sender As Object, e As EventArgs) Handles btnAddProfile1.Click

        Dim vNull1 As String = "You must provide a name for the Profile."
        Dim vNull2 As String = "You must provide a Source location for the Profile."
        Dim vNull3 As String = "You must provide a Staging location for the Profile."
        Dim vNull4 As String = "You must provide a Production location for the Profile."

        If txtProfileName2.Text = "" Then
            MsgBox(vNull1, , "InfoDev DITA Tools - Add Profile")
            Exit Sub
        End If
        If txtProfileSource2.Text = "" Then
            MsgBox(vNull2, , "InfoDev DITA Tools - Add Profile")
            Exit Sub
        End If
        If txtProfileStagingLoc2.Text = "" Then
            MsgBox(vNull3, , "InfoDev DITA Tools - Add Profile")
            Exit Sub
        End If
        If txtProfilePubLoc2.Text = "" Then
            MsgBox(vNull4, , "InfoDev DITA Tools - Add Profile")
            Exit Sub
        End If

        ' Column order is fixed: Text is the name and SubItems 1 to 3 are source, staging and
        ' production. Load, update, selection and publish all read them by these indexes.
        Dim profile As New ListViewItem
        profile.Text = txtProfileName2.Text
        profile.SubItems.Add(txtProfileSource2.Text)
        profile.SubItems.Add(txtProfileStagingLoc2.Text)
        profile.SubItems.Add(txtProfilePubLoc2.Text)
        lstProfiles1.Items.Add(profile)

        ' File format: each profile is a "--" line followed by four lines (name, source, staging,
        ' production). Two profiles give ten lines. The RichTextBox serves only as a text buffer,
        ' and SaveFile with PlainText writes out its text.
        Dim tmpProfiles As New RichTextBox
        For Each itm In lstProfiles1.Items
            tmpProfiles.AppendText("--" & vbCrLf & itm.Text & vbCrLf & itm.subitems(1).text & vbCrLf & itm.subitems(2).text & vbCrLf & itm.subitems(3).text & vbCrLf)
        Next
        ' The file is rewritten from every row in the list, so after this call it holds exactly
        ' what the list shows.
        tmpProfiles.SaveFile(Application.UserAppDataPath & "\profiles.txt", RichTextBoxStreamType.PlainText)
        txtProfileName2.Text = ""
        txtProfilePubLoc2.Text = ""
        txtProfileSource2.Text = ""
        txtProfileStagingLoc2.Text = ""
        ' The backup opens a folder dialog. Because load turns cbBackup on, each add asks for a
        ' backup folder unless the user clears the box.
        If cbBackup.Checked Then BackupProfilesToolStripMenuItem_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Copies the text boxes into the row that has focus, without the empty-field checks that
    ''' adding does, and does nothing when no row has focus. It then rewrites the file the same way
    ''' as adding.
    ''' </summary>
    Private Sub btnProfileUpdate1_Click(sender As Object, e As EventArgs) Handles btnProfileUpdate1.Click
        If lstProfiles1.FocusedItem Is Nothing Then Exit Sub
        lstProfiles1.FocusedItem.Text = txtProfileName2.Text
        lstProfiles1.FocusedItem.SubItems.Item(1).Text = txtProfileSource2.Text
        lstProfiles1.FocusedItem.SubItems.Item(2).Text = txtProfileStagingLoc2.Text
        lstProfiles1.FocusedItem.SubItems.Item(3).Text = txtProfilePubLoc2.Text

        Dim tmpProfiles As New RichTextBox
        For Each itm In lstProfiles1.Items
            tmpProfiles.AppendText("--" & vbCrLf & itm.Text & vbCrLf & itm.subitems(1).text & vbCrLf & itm.subitems(2).text & vbCrLf & itm.subitems(3).text & vbCrLf)
        Next
        tmpProfiles.SaveFile(Application.UserAppDataPath & "\profiles.txt", RichTextBoxStreamType.PlainText)
        If cbBackup.Checked Then BackupProfilesToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' All three browse buttons share FolderBrowserDialog1, so a setting made by one stays for the
    ''' next. After staging or production sets RootFolder to My Computer, the source dialog keeps
    ''' that root too.
    ''' </summary>
    Private Sub btnBrowseToSource_Click(sender As Object, e As EventArgs) Handles btnBrowseToSource.Click
        With FolderBrowserDialog1
            .Description = "Select the folder containing your SOURCE files."
            .SelectedPath = "C:\"
            .ShowNewFolderButton = False
        End With
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            txtProfileSource2.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub

    Private Sub BrowseToStaging_Click(sender As Object, e As EventArgs) Handles BrowseToStaging.Click
        With FolderBrowserDialog1
            .Description = "Select the STAGING location to place your files."
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True
        End With
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            txtProfileStagingLoc2.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub BrowseToProd_Click(sender As Object, e As EventArgs) Handles BrowseToProd.Click
        With FolderBrowserDialog1
            .Description = "Select the PRODUCTION location to place your files."
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True
        End With
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            txtProfilePubLoc2.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Columns are added before saved profiles are read, so each parsed row fills all four columns.
    ''' Cleaning is on by default through the shared CleanOutputSelected flag, while the zip and
    ''' clean check boxes are hidden.
    ''' </summary>
    Private Sub PubAssist_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.PubAssist

        cbBackup.Checked = True
        With lstProfiles1
            .Columns.Add("Profile", 200, HorizontalAlignment.Left)
            .Columns.Add("Source Location", 200, HorizontalAlignment.Left)
            .Columns.Add("Staging Location", 200, HorizontalAlignment.Left)
            .Columns.Add("Production Location", 200, HorizontalAlignment.Left)
        End With
        chkCleanOutput.Checked = True
        CleanOutputSelected = True

        chkZipOutput.Visible = False
        chkCleanOutput.Visible = False


        ToolStripProgressBar1.Visible = False
        Dim tmpProfiles As New RichTextBox

        ' lineIndex counts the lines already visited, so it always equals the index of the current
        ' line. For the lines "--", "A", "C:\src", "C:\stg", "C:\prd", the "--" at index 0 yields
        ' a row named A with three subitems. Each "--" must be followed by four lines, or the
        ' lookups run past the end of Lines and throw.
        If My.Computer.FileSystem.FileExists(Application.UserAppDataPath & "\profiles.txt") = True Then
            tmpProfiles.Text = IO.File.ReadAllText(Application.UserAppDataPath & "\profiles.txt")

            Dim lineIndex As Integer
            For Each Line As String In tmpProfiles.Lines
                If Line = "--" Then
                    Dim listitm As New ListViewItem
                    listitm.Text = tmpProfiles.Lines(lineIndex + 1)
                    listitm.SubItems.Add(tmpProfiles.Lines(lineIndex + 2))
                    listitm.SubItems.Add(tmpProfiles.Lines(lineIndex + 3))
                    listitm.SubItems.Add(tmpProfiles.Lines(lineIndex + 4))
                    lstProfiles1.Items.Add(listitm)
                End If
                lineIndex += 1
            Next
        End If

        ToolStripStatusLabel1.Text = "Current Version: " & Application.ProductVersion
        CenterToScreen()
    End Sub

    ''' <summary>
    ''' Removes the selected rows and rewrites the file. Unlike adding and updating, there is no
    ''' confirmation or backup here.
    ''' </summary>
    Private Sub btnDelSelProfile_Click(sender As Object, e As EventArgs) Handles btnDelSelProfile.Click

        For Each lstitem As ListViewItem In lstProfiles1.SelectedItems
            lstProfiles1.Items.Remove(lstitem)
        Next

        Dim UpdateProfiles As New RichTextBox
        For Each itm In lstProfiles1.Items
            UpdateProfiles.AppendText("--" & vbCrLf & itm.Text & vbCrLf & itm.subitems(1).text & vbCrLf & itm.subitems(2).text & vbCrLf & itm.subitems(3).text & vbCrLf)
        Next
        UpdateProfiles.SaveFile(Application.UserAppDataPath & "\profiles.txt", RichTextBoxStreamType.PlainText)

    End Sub

    ''' <summary>
    ''' DefaultButton2 makes No the default answer, so pressing Enter keeps the profiles.
    ''' </summary>
    Private Sub btnDeleteAllProfiles_Click(sender As Object, e As EventArgs) Handles btnDeleteAllProfiles.Click
        Dim vMessage As String = "This will delete all configured profiles. Do you want to continue?"
        Dim vTitle As String = "Delete Profiles Confirmation"
        Dim vStyle As MsgBoxStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
        Dim vCritical As MsgBoxResult

        vCritical = MsgBox(vMessage, vStyle, vTitle)
        If vCritical = MsgBoxResult.Yes Then
            lstProfiles1.Items.Clear()
            txtProfileName2.Text = ""
            txtProfileSource2.Text = ""
            txtProfileStagingLoc2.Text = ""
            txtProfilePubLoc2.Text = ""
            ' The list is already empty at this point, so the loop writes nothing and profiles.txt
            ' is saved with no text. The next load therefore shows no profiles.
            Dim tmpProfiles As New RichTextBox
            For Each itm In lstProfiles1.Items
                tmpProfiles.AppendText("--" & vbCrLf & itm.Text & vbCrLf & itm.subitems(1).text & vbCrLf & itm.subitems(2).text & vbCrLf & itm.subitems(3).text & vbCrLf)
            Next
            tmpProfiles.SaveFile(Application.UserAppDataPath & "\profiles.txt", RichTextBoxStreamType.PlainText)
        End If
    End Sub


    ''' <summary>
    ''' selectedPath takes the focused row's staging path (SubItems 2) or production path (SubItems
    ''' 3). The two check boxes clear each other, so at most one of these assignments applies. They
    ''' run before the checks below, so the value can change even when publishing then stops.
    ''' </summary>
    Private Sub btnPublish_Click(sender As Object, e As EventArgs) Handles btnPublish.Click
        If chkStaging.Checked AndAlso lstProfiles1.FocusedItem IsNot Nothing Then
            selectedPath = lstProfiles1.FocusedItem.SubItems.Item(2).Text
        End If

        If chkProduction.Checked AndAlso lstProfiles1.FocusedItem IsNot Nothing Then
            selectedPath = lstProfiles1.FocusedItem.SubItems.Item(3).Text
        End If


        ' A non-empty name box is taken as the sign that a profile was chosen, since selecting a
        ' row fills it.
        If txtProfileName2.Text = "" Then
            Dim vMessage As String = "You must select a profile from the Profiles list." & vbCrLf & vbCrLf & "If no profile is available in the list, create one by clicking Add Profile."
            Dim vTitle As String = "Publishing Assistant"
            MsgBox(vMessage, MsgBoxStyle.Exclamation, vTitle)
            Exit Sub
        End If


        If chkProduction.Checked = False And chkStaging.Checked = False Then
            Dim vMessage As String = "You must select to publish to Staging or Production."
            Dim vTitle As String = "Publishing Assistant"
            MsgBox(vMessage, MsgBoxStyle.Exclamation, vTitle)
            Exit Sub
        End If

        ' The three step icons are reset to grey each time, so marks left from an earlier run on
        ' the same form instance do not carry over.
        With frmPublishing
            .StartPosition = FormStartPosition.CenterParent
            .picArchiving.Image = My.Resources.Check_mark_32_gry
            .picCleaning.Image = My.Resources.Check_mark_32_gry
            .picPublishing.Image = My.Resources.Check_mark_32_gry
        End With

        frmPublishing.ShowDialog()
    End Sub

    Private Sub FolderBrowserDialog1_HelpRequest(sender As Object, e As EventArgs) Handles FolderBrowserDialog1.HelpRequest

    End Sub

    ''' <summary>
    ''' Mirrors the check box into the shared CleanOutputSelected flag.
    ''' </summary>
    Private Sub chkCleanOutput_CheckedChanged(sender As Object, e As EventArgs) Handles chkCleanOutput.CheckedChanged
        If chkCleanOutput.Checked Then
            CleanOutputSelected = True
        Else
            CleanOutputSelected = False
        End If
    End Sub

    ''' <summary>
    ''' Checking Staging unchecks Production and the handler below does the reverse. Clearing a box
    ''' never resets SelectedPublishLocation, so it keeps the last checked value even when both
    ''' boxes are cleared.
    ''' </summary>
    Private Sub chkStaging_CheckedChanged(sender As Object, e As EventArgs) Handles chkStaging.CheckedChanged
        If chkStaging.Checked Then
            SelectedPublishLocation = "Staging"
            chkProduction.Checked = False
        End If

    End Sub

    Private Sub chkProduction_CheckedChanged(sender As Object, e As EventArgs) Handles chkProduction.CheckedChanged
        If chkProduction.Checked Then
            SelectedPublishLocation = "Production"
            chkStaging.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The loop runs over the selected rows but reads from FocusedItem, so the text boxes and the
    ''' shared sourcePath, SelectedStagingFolder and SelectedProdFolder all come from the focused
    ''' row.
    ''' </summary>
    Private Sub lstProfiles1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstProfiles1.SelectedIndexChanged

        For Each itm As ListViewItem In lstProfiles1.SelectedItems
            If itm.Selected = True Then
                txtProfileName2.Text = lstProfiles1.FocusedItem.Text
                txtProfileSource2.Text = lstProfiles1.FocusedItem.SubItems.Item(1).Text
                txtProfileStagingLoc2.Text = lstProfiles1.FocusedItem.SubItems.Item(2).Text
                txtProfilePubLoc2.Text = lstProfiles1.FocusedItem.SubItems.Item(3).Text

                sourcePath = lstProfiles1.FocusedItem.SubItems.Item(1).Text
                SelectedStagingFolder = lstProfiles1.FocusedItem.SubItems.Item(2).Text
                SelectedProdFolder = lstProfiles1.FocusedItem.SubItems.Item(3).Text

                Dim source As New DirectoryInfo(sourcePath)
            End If
        Next

    End Sub

    ''' <summary>
    ''' The published version file's text; Nothing when the server can't be reached, with the
    ''' reason shown in the status bar.
    ''' </summary>
    Function ReadOnlineVersion() As String
        ' Only WebException is caught. This covers failed connections and, because GetResponse
        ' throws on error status codes, non-success responses as well. Other exceptions reach the
        ' caller.
        Try
            Dim request As HttpWebRequest = WebRequest.Create("http://docs.example/Help/InfoDev_Tools/PubAssist/version.txt")
            Dim response As HttpWebResponse = request.GetResponse()
            Dim reader As New StreamReader(response.GetResponseStream())
            Dim onlineversion As String = reader.ReadToEnd()
            response.Close()
            Return onlineversion
        Catch ex As WebException
            ToolStripStatusLabel2.Text = "Unable to check for update: " & ex.Message
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Does nothing unless the progress bar already reads 100. On the first click the bar has just
    ''' started, so the timer's tick performs the check later. The bar is never reset, so on a later
    ''' click the check runs here at once.
    ''' </summary>
    Sub CheckForUpdates()
        If ToolStripProgressBar1.Value = 100 Then
            ' Checked here at once, so the timer that the click started does not check again.
            Timer1.Stop()
            Dim onlineversion As String = ReadOnlineVersion()
            If onlineversion Is Nothing Then Cursor = Cursors.Default : Exit Sub

            Dim thisversion As String = Application.ProductVersion


            If onlineversion.Contains(thisversion) Then

                ToolStripStatusLabel2.Text = "You have the latest version!"
            Else
                ToolStripStatusLabel2.Text = "Downloading update!"
                ' The download is left to the embedded browser's handling of the installer
                ' address. This code writes no file itself.
                WebBrowser1.Navigate("http://docs.example/Help/InfoDev_Tools/PubAssist/PubAssistSetup.exe")

            End If
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Starts the timer that animates the bar toward 100, then calls CheckForUpdates, which only
    ''' acts when the bar is already full.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel2.Click
        Cursor = Cursors.WaitCursor
        ToolStripStatusLabel2.Text = "Checking for update..."
        ToolStripProgressBar1.Visible = True
        Timer1.Start()
        ToolStripStatusLabel2.Text = "Checking for update... " & ToolStripProgressBar1.Value.ToString
        CheckForUpdates()
    End Sub

    Private Sub ToolStripStatusLabel2_MouseEnter(sender As Object, e As EventArgs) Handles ToolStripStatusLabel2.MouseEnter
        Cursor = Cursors.Hand
    End Sub

    Private Sub ToolStripStatusLabel2_MouseLeave(sender As Object, e As EventArgs) Handles ToolStripStatusLabel2.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each tick adds 5, so a bar that starts at 0 reaches 100 after twenty ticks. Equality with
    ''' 100 is what ends the animation and triggers the check.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ToolStripProgressBar1.Increment(5)
        ToolStripStatusLabel2.Text = "Checking for update... " & ToolStripProgressBar1.Value.ToString
        If Me.ToolStripProgressBar1.Value = 100 Then
            ' The timer is stopped before the request, so no further ticks move the bar or
            ' overwrite the status text afterwards.
            Timer1.Stop()
            If ToolStripProgressBar1.Value = 100 Then
                Dim onlineversion As String = ReadOnlineVersion()
                ' On failure the bar stays visible and the status shows the error text set by
                ' ReadOnlineVersion. Unlike CheckForUpdates, this path hides the bar on success
                ' and leaves the cursor unchanged.
                If onlineversion Is Nothing Then Exit Sub

                Dim thisversion As String = Application.ProductVersion

                If onlineversion.Contains(thisversion) Then
                    ToolStripStatusLabel2.Text = "You have the latest version!"
                    ToolStripProgressBar1.Visible = False
                Else
                    ToolStripStatusLabel2.Text = "Downloading update!"
                    WebBrowser1.Navigate("http://docs.example/Help/InfoDev_Tools/PubAssist/InfoDevPublishingAssistant.msi")

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' End stops the process at once, without running the form's closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub ViewArchivesToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Archives.ShowDialog()
    End Sub

    Private Sub ViewArchivesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ViewArchivesToolStripMenuItem1.Click
        Archives.ShowDialog()
    End Sub

    ''' <summary>
    ''' Process.Start opens profiles.txt with the program associated with .txt files. Error number 5
    ''' is reported as the missing-file case, and any other number is shown on its own in a message
    ''' box.
    ''' </summary>
    Private Sub ViewProfilesToolStripMenuItem_Click(sender As Object, e As EventArgs)
        On Error GoTo ErrorHandler
        Process.Start(Application.UserAppDataPath & "\profiles.txt")
        Exit Sub

ErrorHandler:
        Dim vTitle As String = My.Application.Info.Title
        Dim vMessage As String = "There is currently no profile text file to read from."

        Select Case Err.Number
            Case 0
                Resume Next
            Case 5
                MsgBox(vMessage, , vTitle)
            Case Else
                MsgBox(Err.Number)
        End Select
    End Sub

    ''' <summary>
    ''' Runs the handler above, which has no Handles clause of its own.
    ''' </summary>
    Private Sub ViewProfilesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ViewProfilesToolStripMenuItem1.Click
        ViewProfilesToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The backup copies profiles.txt as saved on disk to PubAssistProfiles.txt in the chosen
    ''' folder, replacing any earlier copy there. CopyFile throws if profiles.txt does not exist
    ''' yet.
    ''' </summary>
    Private Sub BackupProfilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupProfilesToolStripMenuItem.Click

        Dim tmpFile As String = Application.UserAppDataPath & "\profiles.txt"
        Dim bkupProfiles As New FolderBrowserDialog
        With bkupProfiles
            .ShowNewFolderButton = True
            .Description = "Select a folder in which to store the Profile Backup"
            .SelectedPath = "C:\"
        End With

        If bkupProfiles.ShowDialog() = DialogResult.OK Then
            Dim tmpProfiles As New RichTextBox
            For Each itm In lstProfiles1.Items
                tmpProfiles.AppendText("--" & vbCrLf & itm.Text & vbCrLf & itm.subitems(1).text & vbCrLf & itm.subitems(2).text & vbCrLf & itm.subitems(2).text & vbCrLf)
            Next
            My.Computer.FileSystem.CopyFile(tmpFile, bkupProfiles.SelectedPath & "\PubAssistProfiles.txt", True)
            MsgBox("Profiles successfully backed up to:  " & bkupProfiles.SelectedPath, , "InfoDev Publishing Assistant")
        End If
    End Sub

    ''' <summary>
    ''' Restoring replaces the list with the contents of the chosen file, then makes that file the
    ''' saved profiles.
    ''' </summary>
    Private Sub RestoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestoreToolStripMenuItem.Click
        With OpenFileDialog1
            .Title = "Please select a previous Profile backup."
            .InitialDirectory = "C:\"
            .FileName = "PubAssistProfiles.txt"
            .Filter = "Publishing Assistant Profile (PubAssistProfiles.txt)|PubAssistProfiles.txt|txt files (*.txt)|*.txt|All files (*.*)|*.*"

        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' ListView.Clear removes the columns as well as the items, so the four columns are
            ' added again before parsing.
            lstProfiles1.Clear()
            With lstProfiles1
                .Columns.Add("Profile", 200, HorizontalAlignment.Left)
                .Columns.Add("Source Location", 200, HorizontalAlignment.Left)
                .Columns.Add("Staging Location", 200, HorizontalAlignment.Left)
                .Columns.Add("Production Location", 200, HorizontalAlignment.Left)
            End With

            Dim tmpProfiles As New RichTextBox

            tmpProfiles.Text = IO.File.ReadAllText(OpenFileDialog1.FileName)

            ' Same parsing as at load, with the same rule that each "--" must be followed by four
            ' lines.
            Dim lineIndex As Integer
            For Each Line As String In tmpProfiles.Lines
                If Line = "--" Then
                    Dim listitm As New ListViewItem
                    listitm.Text = tmpProfiles.Lines(lineIndex + 1)
                    listitm.SubItems.Add(tmpProfiles.Lines(lineIndex + 2))
                    listitm.SubItems.Add(tmpProfiles.Lines(lineIndex + 3))
                    listitm.SubItems.Add(tmpProfiles.Lines(lineIndex + 4))
                    lstProfiles1.Items.Add(listitm)
                End If
                lineIndex += 1
            Next
            ' Copied over the saved profiles only once the backup has been read.
            My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, Application.UserAppDataPath & "\profiles.txt", True)
        End If
    End Sub

    ''' <summary>
    ''' The release notes address is read from GlobalVariables and loaded before the form is shown
    ''' modally.
    ''' </summary>
    Private Sub ReleaseNotesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReleaseNotesToolStripMenuItem.Click
        ReleaseNotes.WebBrowser1.Navigate(GlobalVariables.Help_ReleaseNotes)
        ReleaseNotes.ShowDialog()
    End Sub
End Class
