<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Archives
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
        Me.btnDeleteAllArchives = New System.Windows.Forms.Button()
        Me.btnOpenArchiveLocation = New System.Windows.Forms.Button()
        Me.lvArchives = New System.Windows.Forms.ListView()
        Me.lblArchives = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnDeleteAllArchives
        '
        Me.btnDeleteAllArchives.Location = New System.Drawing.Point(12, 265)
        Me.btnDeleteAllArchives.Name = "btnDeleteAllArchives"
        Me.btnDeleteAllArchives.Size = New System.Drawing.Size(160, 24)
        Me.btnDeleteAllArchives.TabIndex = 7
        Me.btnDeleteAllArchives.Text = "Send all to Recycle Bin"
        Me.btnDeleteAllArchives.UseVisualStyleBackColor = True
        '
        'btnOpenArchiveLocation
        '
        Me.btnOpenArchiveLocation.Location = New System.Drawing.Point(200, 265)
        Me.btnOpenArchiveLocation.Name = "btnOpenArchiveLocation"
        Me.btnOpenArchiveLocation.Size = New System.Drawing.Size(112, 24)
        Me.btnOpenArchiveLocation.TabIndex = 6
        Me.btnOpenArchiveLocation.Text = "Show in Explorer"
        Me.btnOpenArchiveLocation.UseVisualStyleBackColor = True
        '
        'lvArchives
        '
        Me.lvArchives.Location = New System.Drawing.Point(12, 24)
        Me.lvArchives.Name = "lvArchives"
        Me.lvArchives.Size = New System.Drawing.Size(638, 230)
        Me.lvArchives.TabIndex = 5
        Me.lvArchives.UseCompatibleStateImageBehavior = False
        Me.lvArchives.View = System.Windows.Forms.View.Details
        '
        'lblArchives
        '
        Me.lblArchives.AutoSize = True
        Me.lblArchives.Location = New System.Drawing.Point(9, 8)
        Me.lblArchives.Name = "lblArchives"
        Me.lblArchives.Size = New System.Drawing.Size(143, 13)
        Me.lblArchives.TabIndex = 4
        Me.lblArchives.Text = "Previous Publishing Archives"
        '
        'Archives
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(662, 302)
        Me.Controls.Add(Me.btnDeleteAllArchives)
        Me.Controls.Add(Me.btnOpenArchiveLocation)
        Me.Controls.Add(Me.lvArchives)
        Me.Controls.Add(Me.lblArchives)
        Me.MinimumSize = New System.Drawing.Size(678, 340)
        Me.Name = "Archives"
        Me.Text = "Archives"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDeleteAllArchives As System.Windows.Forms.Button
    Friend WithEvents btnOpenArchiveLocation As System.Windows.Forms.Button
    Friend WithEvents lvArchives As System.Windows.Forms.ListView
    Friend WithEvents lblArchives As System.Windows.Forms.Label
End Class
