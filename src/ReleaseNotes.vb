''' <summary>
''' Window that, on load, takes its icon from resources and centers over its parent.
''' </summary>
Public Class ReleaseNotes

    Private Sub ReleaseNotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.PubAssist
        Me.CenterToParent()
    End Sub
   
End Class
