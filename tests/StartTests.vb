Public Class StartTests
    <Test>
    Sub MainWindowListsSavedProfilesAndVersion()
        Directory.CreateDirectory(Application.UserAppDataPath)
        File.WriteAllText(ProfilesFile(), "--" & vbCrLf & "Docs" & vbCrLf & "/src/docs" & vbCrLf & "/stage/docs" & vbCrLf & "/prod/docs" & vbCrLf &
                                          "--" & vbCrLf & "Api" & vbCrLf & "/src/api" & vbCrLf & "/stage/api" & vbCrLf & "/prod/api" & vbCrLf)
        Dim form = Start()
        Dim rows = form.lstProfiles1.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
        Assert.AreEqual({"Api|/src/api|/stage/api|/prod/api", "Docs|/src/docs|/stage/docs|/prod/docs"}, rows)
        Assert.AreEqual("Current Version: " & form.ProductVersion, form.ToolStripStatusLabel1.Text)
    End Sub
End Class
