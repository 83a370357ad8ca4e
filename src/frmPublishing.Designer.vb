<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPublishing
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPublishing))
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblArchivingExistingContent = New System.Windows.Forms.Label()
        Me.lblCleaningOutputFolder = New System.Windows.Forms.Label()
        Me.lblPublishingNewContent = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.picPublishing = New System.Windows.Forms.PictureBox()
        Me.picCleaning = New System.Windows.Forms.PictureBox()
        Me.picArchiving = New System.Windows.Forms.PictureBox()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.lblFilesPublished = New System.Windows.Forms.Label()
        Me.lblTimeToProcess = New System.Windows.Forms.Label()
        Me.lblFilesPublishedResult = New System.Windows.Forms.Label()
        Me.lblTimeToProcessResult = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFilesToPublish = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        CType(Me.picPublishing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCleaning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picArchiving, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(33, 166)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(322, 23)
        Me.ProgressBar1.TabIndex = 0
        '
        'lblArchivingExistingContent
        '
        Me.lblArchivingExistingContent.AutoSize = True
        Me.lblArchivingExistingContent.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArchivingExistingContent.Location = New System.Drawing.Point(44, 23)
        Me.lblArchivingExistingContent.Name = "lblArchivingExistingContent"
        Me.lblArchivingExistingContent.Size = New System.Drawing.Size(179, 17)
        Me.lblArchivingExistingContent.TabIndex = 1
        Me.lblArchivingExistingContent.Text = "1. Archiving existing content..."
        '
        'lblCleaningOutputFolder
        '
        Me.lblCleaningOutputFolder.AutoSize = True
        Me.lblCleaningOutputFolder.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCleaningOutputFolder.Location = New System.Drawing.Point(44, 61)
        Me.lblCleaningOutputFolder.Name = "lblCleaningOutputFolder"
        Me.lblCleaningOutputFolder.Size = New System.Drawing.Size(162, 17)
        Me.lblCleaningOutputFolder.TabIndex = 2
        Me.lblCleaningOutputFolder.Text = "2. Cleaning output folder..."
        '
        'lblPublishingNewContent
        '
        Me.lblPublishingNewContent.AutoSize = True
        Me.lblPublishingNewContent.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPublishingNewContent.Location = New System.Drawing.Point(44, 98)
        Me.lblPublishingNewContent.Name = "lblPublishingNewContent"
        Me.lblPublishingNewContent.Size = New System.Drawing.Size(164, 17)
        Me.lblPublishingNewContent.TabIndex = 3
        Me.lblPublishingNewContent.Text = "3. Publishing new content..."
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(280, 222)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'picPublishing
        '
        Me.picPublishing.Image = CType(resources.GetObject("picPublishing.Image"), System.Drawing.Image)
        Me.picPublishing.Location = New System.Drawing.Point(323, 91)
        Me.picPublishing.Name = "picPublishing"
        Me.picPublishing.Size = New System.Drawing.Size(32, 32)
        Me.picPublishing.TabIndex = 7
        Me.picPublishing.TabStop = False
        '
        'picCleaning
        '
        Me.picCleaning.Image = CType(resources.GetObject("picCleaning.Image"), System.Drawing.Image)
        Me.picCleaning.Location = New System.Drawing.Point(323, 53)
        Me.picCleaning.Name = "picCleaning"
        Me.picCleaning.Size = New System.Drawing.Size(32, 32)
        Me.picCleaning.TabIndex = 6
        Me.picCleaning.TabStop = False
        '
        'picArchiving
        '
        Me.picArchiving.Image = CType(resources.GetObject("picArchiving.Image"), System.Drawing.Image)
        Me.picArchiving.Location = New System.Drawing.Point(323, 15)
        Me.picArchiving.Name = "picArchiving"
        Me.picArchiving.Size = New System.Drawing.Size(32, 32)
        Me.picArchiving.TabIndex = 5
        Me.picArchiving.TabStop = False
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.Location = New System.Drawing.Point(30, 137)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(20, 18)
        Me.lblProgress.TabIndex = 8
        Me.lblProgress.Text = "..."
        '
        'lblFilesPublished
        '
        Me.lblFilesPublished.AutoSize = True
        Me.lblFilesPublished.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilesPublished.Location = New System.Drawing.Point(13, 39)
        Me.lblFilesPublished.Name = "lblFilesPublished"
        Me.lblFilesPublished.Size = New System.Drawing.Size(118, 15)
        Me.lblFilesPublished.TabIndex = 9
        Me.lblFilesPublished.Text = "Total files published: "
        '
        'lblTimeToProcess
        '
        Me.lblTimeToProcess.AutoSize = True
        Me.lblTimeToProcess.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeToProcess.Location = New System.Drawing.Point(13, 60)
        Me.lblTimeToProcess.Name = "lblTimeToProcess"
        Me.lblTimeToProcess.Size = New System.Drawing.Size(120, 15)
        Me.lblTimeToProcess.TabIndex = 10
        Me.lblTimeToProcess.Text = "Total time to process:"
        '
        'lblFilesPublishedResult
        '
        Me.lblFilesPublishedResult.AutoSize = True
        Me.lblFilesPublishedResult.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilesPublishedResult.Location = New System.Drawing.Point(143, 39)
        Me.lblFilesPublishedResult.Name = "lblFilesPublishedResult"
        Me.lblFilesPublishedResult.Size = New System.Drawing.Size(13, 15)
        Me.lblFilesPublishedResult.TabIndex = 11
        Me.lblFilesPublishedResult.Text = "0"
        '
        'lblTimeToProcessResult
        '
        Me.lblTimeToProcessResult.AutoSize = True
        Me.lblTimeToProcessResult.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeToProcessResult.Location = New System.Drawing.Point(143, 60)
        Me.lblTimeToProcessResult.Name = "lblTimeToProcessResult"
        Me.lblTimeToProcessResult.Size = New System.Drawing.Size(41, 15)
        Me.lblTimeToProcessResult.TabIndex = 12
        Me.lblTimeToProcessResult.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 15)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Source files to publish:"
        '
        'lblFilesToPublish
        '
        Me.lblFilesToPublish.AutoSize = True
        Me.lblFilesToPublish.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilesToPublish.Location = New System.Drawing.Point(143, 18)
        Me.lblFilesToPublish.Name = "lblFilesToPublish"
        Me.lblFilesToPublish.Size = New System.Drawing.Size(13, 15)
        Me.lblFilesToPublish.TabIndex = 14
        Me.lblFilesToPublish.Text = "0"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblFilesToPublish)
        Me.GroupBox1.Controls.Add(Me.lblFilesPublished)
        Me.GroupBox1.Controls.Add(Me.lblTimeToProcess)
        Me.GroupBox1.Controls.Add(Me.lblTimeToProcessResult)
        Me.GroupBox1.Controls.Add(Me.lblFilesPublishedResult)
        Me.GroupBox1.Location = New System.Drawing.Point(33, 195)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(221, 81)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        '
        'frmPublishing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(381, 282)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.picPublishing)
        Me.Controls.Add(Me.picCleaning)
        Me.Controls.Add(Me.picArchiving)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblPublishingNewContent)
        Me.Controls.Add(Me.lblCleaningOutputFolder)
        Me.Controls.Add(Me.lblArchivingExistingContent)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPublishing"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Publishing"
        CType(Me.picPublishing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCleaning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picArchiving, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblArchivingExistingContent As System.Windows.Forms.Label
    Friend WithEvents lblCleaningOutputFolder As System.Windows.Forms.Label
    Friend WithEvents lblPublishingNewContent As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents picArchiving As System.Windows.Forms.PictureBox
    Friend WithEvents picCleaning As System.Windows.Forms.PictureBox
    Friend WithEvents picPublishing As System.Windows.Forms.PictureBox
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents lblFilesPublished As System.Windows.Forms.Label
    Friend WithEvents lblTimeToProcess As System.Windows.Forms.Label
    Friend WithEvents lblFilesPublishedResult As System.Windows.Forms.Label
    Friend WithEvents lblTimeToProcessResult As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFilesToPublish As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
