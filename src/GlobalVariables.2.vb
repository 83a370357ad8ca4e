Public Class GlobalVariables
    Public Shared UserProfilesPath As String = Application.UserAppDataPath & "\" & "PubPasProfiles"
    Public Shared Help_ReleaseNotes As String = "http://docs.example/Help/InfoDev_Tools/Version_Archives/PubAssistNotes.aspx"
End Class
