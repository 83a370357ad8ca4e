''' <summary>
''' Shares a per-user profiles folder path and the release-notes help address program-wide.
''' </summary>
Module GlobalVariables
    Public UserProfilesPath As String = Application.UserAppDataPath & "\" & "PubPasProfiles"
    Public Help_ReleaseNotes As String = "http://documentation.example/Help/InfoDev_Tools/PubAssist/ReleaseNotes.html"
End Module
