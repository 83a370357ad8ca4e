''' <summary>
''' Checks the main window at start: the saved profiles appear as rows with Api first although Docs
''' was saved first, and the status bar shows the product version.
''' </summary>
Public Class StartTests
    <Test>
    Sub MainWindowListsSavedProfilesAndVersion()
        Dim form = StartWith(Entry("Docs", "/src/docs", "/stage/docs", "/prod/docs"), Entry("Api", "/src/api", "/stage/api", "/prod/api"))
        Dim rows = form.lstProfiles1.Items.Cast(Of ListViewItem).Select(AddressOf Row)
        Assert.AreEqual({"Api|/src/api|/stage/api|/prod/api", "Docs|/src/docs|/stage/docs|/prod/docs"}, rows)
        Assert.AreEqual("Current Version: " & form.ProductVersion, form.ToolStripStatusLabel1.Text)
    End Sub
End Class
