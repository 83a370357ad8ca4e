<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPubAssist
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPubAssist))
        Me.chkZipOutput = New System.Windows.Forms.CheckBox()
        Me.btnProfileUpdate1 = New System.Windows.Forms.Button()
        Me.chkCleanOutput = New System.Windows.Forms.CheckBox()
        Me.btnDeleteAllProfiles = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.BrowseToProd = New System.Windows.Forms.Button()
        Me.BrowseToStaging = New System.Windows.Forms.Button()
        Me.btnBrowseToSource = New System.Windows.Forms.Button()
        Me.txtProfileStagingLoc2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtProfilePubLoc2 = New System.Windows.Forms.TextBox()
        Me.txtProfileSource2 = New System.Windows.Forms.TextBox()
        Me.txtProfileName2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.chkProduction = New System.Windows.Forms.CheckBox()
        Me.chkStaging = New System.Windows.Forms.CheckBox()
        Me.lstProfiles1 = New System.Windows.Forms.ListView()
        Me.btnAddProfile1 = New System.Windows.Forms.Button()
        Me.btnDelSelProfile = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.gbPublishTo = New System.Windows.Forms.GroupBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.btnPublish = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewArchivesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewProfilesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupProfilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReleaseNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.cbBackup = New System.Windows.Forms.CheckBox()
        Me.GroupBox10.SuspendLayout()
        Me.gbPublishTo.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkZipOutput
        '
        Me.chkZipOutput.AutoSize = True
        Me.chkZipOutput.Enabled = False
        Me.chkZipOutput.Location = New System.Drawing.Point(635, 302)
        Me.chkZipOutput.Name = "chkZipOutput"
        Me.chkZipOutput.Size = New System.Drawing.Size(190, 17)
        Me.chkZipOutput.TabIndex = 23
        Me.chkZipOutput.Text = "Zip Archive Output (set in Settings)"
        Me.chkZipOutput.UseVisualStyleBackColor = True
        '
        'btnProfileUpdate1
        '
        Me.btnProfileUpdate1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfileUpdate1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfileUpdate1.ForeColor = System.Drawing.Color.Black
        Me.btnProfileUpdate1.Location = New System.Drawing.Point(631, 210)
        Me.btnProfileUpdate1.Name = "btnProfileUpdate1"
        Me.btnProfileUpdate1.Size = New System.Drawing.Size(103, 34)
        Me.btnProfileUpdate1.TabIndex = 24
        Me.btnProfileUpdate1.Text = "Update Profile"
        Me.btnProfileUpdate1.UseVisualStyleBackColor = True
        '
        'chkCleanOutput
        '
        Me.chkCleanOutput.AutoSize = True
        Me.chkCleanOutput.Location = New System.Drawing.Point(635, 325)
        Me.chkCleanOutput.Name = "chkCleanOutput"
        Me.chkCleanOutput.Size = New System.Drawing.Size(88, 17)
        Me.chkCleanOutput.TabIndex = 22
        Me.chkCleanOutput.Text = "Clean Output"
        Me.chkCleanOutput.UseVisualStyleBackColor = True
        '
        'btnDeleteAllProfiles
        '
        Me.btnDeleteAllProfiles.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteAllProfiles.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllProfiles.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteAllProfiles.Location = New System.Drawing.Point(646, 77)
        Me.btnDeleteAllProfiles.Name = "btnDeleteAllProfiles"
        Me.btnDeleteAllProfiles.Size = New System.Drawing.Size(88, 34)
        Me.btnDeleteAllProfiles.TabIndex = 21
        Me.btnDeleteAllProfiles.Text = "Delete All"
        Me.btnDeleteAllProfiles.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.BrowseToProd)
        Me.GroupBox10.Controls.Add(Me.BrowseToStaging)
        Me.GroupBox10.Controls.Add(Me.btnBrowseToSource)
        Me.GroupBox10.Controls.Add(Me.txtProfileStagingLoc2)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.txtProfilePubLoc2)
        Me.GroupBox10.Controls.Add(Me.txtProfileSource2)
        Me.GroupBox10.Controls.Add(Me.txtProfileName2)
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Controls.Add(Me.Label19)
        Me.GroupBox10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(13, 156)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(601, 130)
        Me.GroupBox10.TabIndex = 19
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Profile Details"
        '
        'BrowseToProd
        '
        Me.BrowseToProd.Location = New System.Drawing.Point(549, 97)
        Me.BrowseToProd.Name = "BrowseToProd"
        Me.BrowseToProd.Size = New System.Drawing.Size(37, 23)
        Me.BrowseToProd.TabIndex = 29
        Me.BrowseToProd.Text = "..."
        Me.BrowseToProd.UseVisualStyleBackColor = True
        '
        'BrowseToStaging
        '
        Me.BrowseToStaging.Location = New System.Drawing.Point(549, 70)
        Me.BrowseToStaging.Name = "BrowseToStaging"
        Me.BrowseToStaging.Size = New System.Drawing.Size(37, 23)
        Me.BrowseToStaging.TabIndex = 28
        Me.BrowseToStaging.Text = "..."
        Me.BrowseToStaging.UseVisualStyleBackColor = True
        '
        'btnBrowseToSource
        '
        Me.btnBrowseToSource.Location = New System.Drawing.Point(549, 44)
        Me.btnBrowseToSource.Name = "btnBrowseToSource"
        Me.btnBrowseToSource.Size = New System.Drawing.Size(37, 23)
        Me.btnBrowseToSource.TabIndex = 27
        Me.btnBrowseToSource.Text = "..."
        Me.btnBrowseToSource.UseVisualStyleBackColor = True
        '
        'txtProfileStagingLoc2
        '
        Me.txtProfileStagingLoc2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfileStagingLoc2.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileStagingLoc2.Location = New System.Drawing.Point(58, 71)
        Me.txtProfileStagingLoc2.Name = "txtProfileStagingLoc2"
        Me.txtProfileStagingLoc2.Size = New System.Drawing.Size(483, 22)
        Me.txtProfileStagingLoc2.TabIndex = 14
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 74)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 13)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "Staging"
        '
        'txtProfilePubLoc2
        '
        Me.txtProfilePubLoc2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfilePubLoc2.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfilePubLoc2.Location = New System.Drawing.Point(58, 97)
        Me.txtProfilePubLoc2.Name = "txtProfilePubLoc2"
        Me.txtProfilePubLoc2.Size = New System.Drawing.Size(483, 22)
        Me.txtProfilePubLoc2.TabIndex = 10
        '
        'txtProfileSource2
        '
        Me.txtProfileSource2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfileSource2.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileSource2.Location = New System.Drawing.Point(58, 45)
        Me.txtProfileSource2.Name = "txtProfileSource2"
        Me.txtProfileSource2.Size = New System.Drawing.Size(483, 22)
        Me.txtProfileSource2.TabIndex = 8
        '
        'txtProfileName2
        '
        Me.txtProfileName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProfileName2.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileName2.Location = New System.Drawing.Point(58, 19)
        Me.txtProfileName2.Name = "txtProfileName2"
        Me.txtProfileName2.Size = New System.Drawing.Size(483, 22)
        Me.txtProfileName2.TabIndex = 5
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 100)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Prod"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Source"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Name"
        '
        'chkProduction
        '
        Me.chkProduction.AutoSize = True
        Me.chkProduction.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProduction.Location = New System.Drawing.Point(137, 29)
        Me.chkProduction.Name = "chkProduction"
        Me.chkProduction.Size = New System.Drawing.Size(90, 21)
        Me.chkProduction.TabIndex = 16
        Me.chkProduction.Text = "Production"
        Me.chkProduction.UseVisualStyleBackColor = True
        '
        'chkStaging
        '
        Me.chkStaging.AutoSize = True
        Me.chkStaging.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStaging.Location = New System.Drawing.Point(30, 29)
        Me.chkStaging.Name = "chkStaging"
        Me.chkStaging.Size = New System.Drawing.Size(71, 21)
        Me.chkStaging.TabIndex = 15
        Me.chkStaging.Text = "Staging"
        Me.chkStaging.UseVisualStyleBackColor = True
        '
        'lstProfiles1
        '
        Me.lstProfiles1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProfiles1.HideSelection = False
        Me.lstProfiles1.Location = New System.Drawing.Point(12, 32)
        Me.lstProfiles1.MultiSelect = False
        Me.lstProfiles1.Name = "lstProfiles1"
        Me.lstProfiles1.Size = New System.Drawing.Size(628, 114)
        Me.lstProfiles1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstProfiles1.TabIndex = 18
        Me.lstProfiles1.UseCompatibleStateImageBehavior = False
        Me.lstProfiles1.View = System.Windows.Forms.View.Details
        '
        'btnAddProfile1
        '
        Me.btnAddProfile1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddProfile1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddProfile1.ForeColor = System.Drawing.Color.Black
        Me.btnAddProfile1.Location = New System.Drawing.Point(631, 166)
        Me.btnAddProfile1.Name = "btnAddProfile1"
        Me.btnAddProfile1.Size = New System.Drawing.Size(103, 34)
        Me.btnAddProfile1.TabIndex = 15
        Me.btnAddProfile1.Text = "Add Profile"
        Me.btnAddProfile1.UseVisualStyleBackColor = True
        '
        'btnDelSelProfile
        '
        Me.btnDelSelProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelSelProfile.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelSelProfile.ForeColor = System.Drawing.Color.Black
        Me.btnDelSelProfile.Location = New System.Drawing.Point(646, 32)
        Me.btnDelSelProfile.Name = "btnDelSelProfile"
        Me.btnDelSelProfile.Size = New System.Drawing.Size(88, 39)
        Me.btnDelSelProfile.TabIndex = 16
        Me.btnDelSelProfile.Text = "Delete Selected"
        Me.btnDelSelProfile.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog1
        '
        '
        'gbPublishTo
        '
        Me.gbPublishTo.Controls.Add(Me.chkStaging)
        Me.gbPublishTo.Controls.Add(Me.chkProduction)
        Me.gbPublishTo.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPublishTo.Location = New System.Drawing.Point(12, 291)
        Me.gbPublishTo.Name = "gbPublishTo"
        Me.gbPublishTo.Size = New System.Drawing.Size(265, 66)
        Me.gbPublishTo.TabIndex = 25
        Me.gbPublishTo.TabStop = False
        Me.gbPublishTo.Text = "Publish to..."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel2, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 368)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(744, 22)
        Me.StatusStrip1.TabIndex = 26
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(120, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel3.Text = "       "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(99, 17)
        Me.ToolStripStatusLabel2.Text = "Check for Update"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'btnPublish
        '
        Me.btnPublish.BackgroundImage = CType(resources.GetObject("btnPublish.BackgroundImage"), System.Drawing.Image)
        Me.btnPublish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPublish.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPublish.ForeColor = System.Drawing.Color.White
        Me.btnPublish.Location = New System.Drawing.Point(489, 310)
        Me.btnPublish.Name = "btnPublish"
        Me.btnPublish.Size = New System.Drawing.Size(125, 34)
        Me.btnPublish.TabIndex = 17
        Me.btnPublish.Text = "Publish >"
        Me.btnPublish.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(646, 296)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(93, 51)
        Me.WebBrowser1.TabIndex = 27
        Me.WebBrowser1.Visible = False
        '
        'Timer1
        '
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(744, 24)
        Me.MenuStrip1.TabIndex = 27
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewArchivesToolStripMenuItem1, Me.ProfilesToolStripMenuItem, Me.ToolStripSeparator2})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ViewArchivesToolStripMenuItem1
        '
        Me.ViewArchivesToolStripMenuItem1.Name = "ViewArchivesToolStripMenuItem1"
        Me.ViewArchivesToolStripMenuItem1.Size = New System.Drawing.Size(147, 22)
        Me.ViewArchivesToolStripMenuItem1.Text = "View Archives"
        '
        'ProfilesToolStripMenuItem
        '
        Me.ProfilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewProfilesToolStripMenuItem1, Me.BackupProfilesToolStripMenuItem, Me.RestoreToolStripMenuItem})
        Me.ProfilesToolStripMenuItem.Name = "ProfilesToolStripMenuItem"
        Me.ProfilesToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ProfilesToolStripMenuItem.Text = "Profiles"
        '
        'ViewProfilesToolStripMenuItem1
        '
        Me.ViewProfilesToolStripMenuItem1.Name = "ViewProfilesToolStripMenuItem1"
        Me.ViewProfilesToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.ViewProfilesToolStripMenuItem1.Text = "View"
        '
        'BackupProfilesToolStripMenuItem
        '
        Me.BackupProfilesToolStripMenuItem.Name = "BackupProfilesToolStripMenuItem"
        Me.BackupProfilesToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.BackupProfilesToolStripMenuItem.Text = "Backup..."
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.RestoreToolStripMenuItem.Text = "Restore..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(144, 6)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReleaseNotesToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ReleaseNotesToolStripMenuItem
        '
        Me.ReleaseNotesToolStripMenuItem.Name = "ReleaseNotesToolStripMenuItem"
        Me.ReleaseNotesToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ReleaseNotesToolStripMenuItem.Text = "Release Notes"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cbBackup
        '
        Me.cbBackup.AutoSize = True
        Me.cbBackup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBackup.Location = New System.Drawing.Point(635, 257)
        Me.cbBackup.Name = "cbBackup"
        Me.cbBackup.Size = New System.Drawing.Size(96, 17)
        Me.cbBackup.TabIndex = 28
        Me.cbBackup.Text = "...and backup"
        Me.cbBackup.UseVisualStyleBackColor = True
        '
        'frmPubAssist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(744, 390)
        Me.Controls.Add(Me.cbBackup)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.gbPublishTo)
        Me.Controls.Add(Me.chkZipOutput)
        Me.Controls.Add(Me.btnProfileUpdate1)
        Me.Controls.Add(Me.chkCleanOutput)
        Me.Controls.Add(Me.btnDeleteAllProfiles)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.lstProfiles1)
        Me.Controls.Add(Me.btnPublish)
        Me.Controls.Add(Me.btnAddProfile1)
        Me.Controls.Add(Me.btnDelSelProfile)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmPubAssist"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Publishing Assistant"
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.gbPublishTo.ResumeLayout(False)
        Me.gbPublishTo.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents chkZipOutput As System.Windows.Forms.CheckBox
    Friend WithEvents btnProfileUpdate1 As System.Windows.Forms.Button
    Friend WithEvents chkCleanOutput As System.Windows.Forms.CheckBox
    Friend WithEvents btnDeleteAllProfiles As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents chkProduction As System.Windows.Forms.CheckBox
    Friend WithEvents chkStaging As System.Windows.Forms.CheckBox
    Friend WithEvents txtProfileStagingLoc2 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtProfilePubLoc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtProfileSource2 As System.Windows.Forms.TextBox
    Friend WithEvents txtProfileName2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lstProfiles1 As System.Windows.Forms.ListView
    Friend WithEvents btnPublish As System.Windows.Forms.Button
    Friend WithEvents btnAddProfile1 As System.Windows.Forms.Button
    Friend WithEvents btnDelSelProfile As System.Windows.Forms.Button
    Friend WithEvents BrowseToProd As System.Windows.Forms.Button
    Friend WithEvents BrowseToStaging As System.Windows.Forms.Button
    Friend WithEvents btnBrowseToSource As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents gbPublishTo As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewArchivesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProfilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewProfilesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupProfilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReleaseNotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbBackup As CheckBox
End Class
