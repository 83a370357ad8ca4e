Imports System.IO
Imports System.IO.Compression
Imports System.IO.Directory

''' <summary>
''' Publishing dialog: starts the archive, clean and publish steps as soon as it loads, and shows
''' the file count and elapsed time when the background work ends.
''' </summary>
Public Class frmPublishing


    'Collect public variables
    Public start_time As DateTime
    Public stop_time As DateTime
    Public elapsed_time As TimeSpan
    Public PublishedFileCount As Integer

    Private Sub frmPublishing_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Set the window icon
        Me.Icon = My.Resources.PubAssist

        'Set lblCleaningOutputFolder Label text, depending on checkbox setting of Clean Output Folder
        If Not frmPubAssist.chkCleanOutput.Checked Then
            ' This only changes the label text. The clean step in DoWork is controlled by
            ' CleanOutputSelected.
            lblCleaningOutputFolder.Text = "2. Clean Output not selected..."
        Else
            lblCleaningOutputFolder.Text = "2. Cleaning output folder..."
        End If

        'Select palce to store the archives
        Dim myArchives As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\DITA Tools Archives\"
        ' Overwrites the saved setting with the Documents path every time the form loads.
        My.Settings.ZipArchiveLocation = myArchives
        ' The archive's name, once its folder is known, stamped with the time it is made.
        CurrentDateTime = Date.Now.ToString(timeFormat)
        zipPath = My.Settings.ZipArchiveLocation & frmPubAssist.txtProfileName2.Text & "_" + CurrentDateTime + ".zip"

        'initial form values
        lblTimeToProcessResult.Text = ""
        ' Taken before the worker starts, so the elapsed time covers all three steps.
        start_time = Microsoft.VisualBasic.Now

        PublishedFileCount = 0
        ' Counts every file under sourcePath, including subfolders, before anything is
        ' published. A missing folder counts 0 and is left to the worker, which reports it.
        lblFilesToPublish.Text = If(Directory.Exists(sourcePath), Directory.GetFiles(sourcePath, "*.*", SearchOption.AllDirectories).Count, 0)

        'Start the publishing process
        BackgroundWorker1.RunWorkerAsync()

    End Sub


    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        'Usage: BackgroundWorker1.ReportProgress(10) 'will cause ProgressChanged event of BW to be raised, 10% is UserState

      On Error GoTo ErrorHandler

    Dim d As New System.IO.DirectoryInfo(sourcePath)
        ' ProgressChanged reacts only to exactly 10, 40, 70 and 100. Any other value only moves
        ' the progress bar.
        BackgroundWorker1.ReportProgress(10)
        ' A missing source is reported as error 76 before the output is archived or cleaned.
        If Not d.Exists Then Err.Raise(76)


        'Create the archive folder if it does not exist
        If Not Directory.Exists(My.Settings.ZipArchiveLocation) Then
            Directory.CreateDirectory(My.Settings.ZipArchiveLocation)
        End If

        'Archive the folder if it contains files
        Dim diPubOutput As New IO.DirectoryInfo(selectedPath)
        ' Checks only files directly in the output folder. A folder that holds only subfolders,
        ' or a missing one, counts as empty and is not archived; a missing one is created below.
        If diPubOutput.Exists AndAlso diPubOutput.EnumerateFiles.Any Then
            'Do work here
            SetLabelText_ThreadSafe(lblArchivingExistingContent, "1. Archiving existing published content...")

            'Create zip depending on where the content came from
            If SelectedPublishLocation = "Staging" Then
                'Archive the active Output folder
                'Directions on doing that can be found at http://msdn.microsoft.com/en-us/library/ms404280(v=vs.110).aspx
                ZipFile.CreateFromDirectory(SelectedStagingFolder, zipPath)

            ElseIf SelectedPublishLocation = "Production" Then
                If Directory.Exists(My.Settings.ZipArchiveLocation) = False Then
                    Directory.CreateDirectory(SelectedProdFolder)
                Else


                    ZipFile.CreateFromDirectory(SelectedProdFolder, zipPath)
                End If
            End If

        Else
            'No need to archive since there are no files in the output folder
            SetLabelText_ThreadSafe(lblArchivingExistingContent, "1. No files in ouput folder: no archive made.")
        End If

        ' Cancel stops the work here, before the output folder is cleaned, or before the next copy.
        If BackgroundWorker1.CancellationPending Then e.Cancel = True : Exit Sub

        'Set progress display
        If CleanOutputSelected Then
            SetLabelText_ThreadSafe(lblProgress, "Finished archiving... cleaning output folder...")
        Else
            SetLabelText_ThreadSafe(lblProgress, "Finished archiving... publishing new content...")
        End If

        'Show greenflag next to archiving action and set progress bar
        BackgroundWorker1.ReportProgress(40)



        'Clean the output folder if it is selected, 
        If CleanOutputSelected Then

            'Update progress displays
            SetLabelText_ThreadSafe(lblProgress, "Cleaning the output folder...")

            ' Removes files at every depth but leaves the subfolders in place.
            DeleteFilesFromFolder(selectedPath)

            ' Reported only when cleaning is selected, so picCleaning keeps its image when it is
            ' not.
            BackgroundWorker1.ReportProgress(70)

        End If

' Target of the retry from the error 57 branch below.
PublishContent:
        'Publish files content, including all sub directories

        'Get starte progress label updated
        SetLabelText_ThreadSafe(lblProgress, "Publishing new content...")

        'Create output folder if it does not exist
        If Not Directory.Exists(selectedPath) Then
            Directory.CreateDirectory(selectedPath)
        End If

        ' First, process all the files directly under this folder
        Dim fileSysInfos As System.IO.FileSystemInfo() = d.GetFileSystemInfos
        ' Walks only the top-level entries of sourcePath. Files are overwritten, and subfolders
        ' are copied whole and merged into any existing destination folders.
        For Each fileSysInfo As System.IO.FileSystemInfo In fileSysInfos
            If BackgroundWorker1.CancellationPending Then e.Cancel = True : Exit Sub

            Dim destPath As String = Path.Combine(selectedPath, fileSysInfo.Name)

            If TypeOf fileSysInfo Is System.IO.FileInfo Then
                System.IO.File.Copy(fileSysInfo.FullName, destPath, True)

            Else
                My.Computer.FileSystem.CopyDirectory(fileSysInfo.FullName, destPath, True)
            End If

        Next

        BackgroundWorker1.ReportProgress(100)
        'Process is completed.
        SetLabelText_ThreadSafe(lblProgress, "Your new content is published!")

' A successful run also reaches this handler by falling through, with Err.Number 0.
ErrorHandler:
        Select Case Err.Number
            Case Is = 0
                Resume Next
            Case Is = 20
                Resume Next
            Case Is = 57
                Dim answer As Microsoft.VisualBasic.MsgBoxResult
                Dim msg As String
                Dim style As Microsoft.VisualBasic.MsgBoxStyle
                Dim mySourceFolder As String
                mySourceFolder = startPath

                If frmPubAssist.chkZipOutput.Checked = False Then
                Else
                    msg = ("Your selected output folder (" & mySourceFolder & ") could not be located for archiving." & vbCrLf &
                       "Do you want to continue?")
                    style = vbYesNo + vbCritical + vbDefaultButton2
                    answer = MsgBox(msg, style, "Zip Archive - Location not found")
                    If answer = vbYes Then
                        DeleteFilesFromFolder(selectedPath)
                        ' After Yes, the output folder is emptied and the run restarts at PublishContent,
                        ' skipping the archive and clean steps.
                        GoTo PublishContent
                    ElseIf answer = vbNo Then
                    End If
                End If

                Exit Sub
            Case Is = 76
                Dim myValue As String
                myValue = "One of the folders selected in the profile does not exist." & vbCrLf &
                    "Please cancel the progress, verify all folders and try again."
                MsgBox(myValue, MsgBoxStyle.OkOnly)

                Exit Sub
            Case Is = 91
                Dim mymessage As String
                Dim myNum As Integer
                myNum = Err.Number
                mymessage = myNum.ToString & ": " & Err.Description()
                MsgBox(mymessage, MsgBoxStyle.OkOnly)
            Case Else
                Dim myMessage1 As String
                Dim myNum1 As Integer
                myNum1 = Err.Number
                myMessage1 = myNum1.ToString & ": " & Err.Description()
                MsgBox(myMessage1, MsgBoxStyle.OkOnly)
                Exit Sub
        End Select

    End Sub

    Private Sub ProgressChanged(ByVal sender As Object, _
                       ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
                       Handles BackgroundWorker1.ProgressChanged

        'What is the current progress of the background worker's task:
        Select Case e.ProgressPercentage
            Case Is = 10
                lblProgress.Text = "Archiving existing published content..."
                lblProgress.Enabled = True
            Case Is = 40
                picArchiving.Image = My.Resources.Check_mark_32_grn
            Case Is = 70
                picCleaning.Image = My.Resources.Check_mark_32_grn
            Case Is = 100
                picPublishing.Image = My.Resources.Check_mark_32_grn
                ' After completion, the same button and Click handler are used to close the form.
                btnCancel.Text = "Close"

        End Select

        'Report on Progress bar as well 
        ProgressBar1.Value = e.ProgressPercentage

    End Sub

    Public Delegate Sub SetLabelText_Delegate(ByVal Label As Label, ByVal [text] As String) 'Declare delegate on Form level

    Private Sub SetLabelText_ThreadSafe(ByVal Label As Label, ByVal [text] As String)
        If Label.InvokeRequired Then 'check if access to label is permitted on other thread.
            Dim d As New SetLabelText_Delegate(AddressOf SetLabelText_ThreadSafe)

            ' Invoke is synchronous, so the worker waits until the UI thread has set the text.
            Label.Invoke(d, New Object() {Label, [text]}) 'Delegate will be invokable by main thread

        Else 'Enabled to access other thread as well
            Label.Text = [text] 'Set the text

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'check if backgroundworker is busy and supports asynchronous cancellation
        If BackgroundWorker1.IsBusy = True AndAlso BackgroundWorker1.WorkerSupportsCancellation = True Then
            BackgroundWorker1.CancelAsync()
        End If

        'Reset all fields on the Master form
        With frmPubAssist
            ' Runs on both Cancel and Close, clearing the master form's profile fields before this
            ' form closes.
            .lstProfiles1.SelectedItems.Clear()
            .txtProfileName2.Text = ""
            .txtProfilePubLoc2.Text = ""
            .txtProfileSource2.Text = ""
            .txtProfileStagingLoc2.Text = ""
            .chkStaging.Checked = False
            .chkProduction.Checked = False

        End With

        'Close current form
        Me.Close()

    End Sub

    ''' <summary>
    ''' Recursive. Deletes every file under Folder and keeps the directory tree. Does nothing if
    ''' Folder does not exist.
    ''' </summary>
    Public Sub DeleteFilesFromFolder(ByVal Folder As String)
        'delete files in Folder
        If Directory.Exists(Folder) Then
            Dim files() As String = Directory.GetFiles(Folder)
            For Each fileName As String In files
                File.Delete(fileName)
            Next
            Dim folders() As String = Directory.GetDirectories(Folder)
            For Each folder2 As String In folders
                DeleteFilesFromFolder(folder2)
            Next
        End If
    End Sub


    ''' <summary>
    ''' Runs on the UI thread after DoWork returns, including after an Exit Sub from the error
    ''' handler.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        'Show final label text
        stop_time = Microsoft.VisualBasic.Now
        elapsed_time = stop_time.Subtract(start_time)
        ' Minutes and seconds: 65 seconds shows as "1:05".
        lblTimeToProcessResult.Text = Int(elapsed_time.TotalMinutes) & elapsed_time.ToString("\:ss")

        'Count all published files and display it
        lblFilesPublishedResult.Text = Directory.GetFiles(selectedPath, "*.*", SearchOption.AllDirectories).Count

    End Sub

End Class
