Public Class PubAssistSplash
    Private Sub PubAssistSplash_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.PubAssist
        Me.BackColor = Color.FromArgb(34,102,147)
        ' An empty title falls back to the assembly name, stripped of any extension.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Version.Text = Application.ProductVersion
        Copyright.Text = My.Application.Info.Copyright
    End Sub
End Class
