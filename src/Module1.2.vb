Partial Module Module1

    Enum ReleaseType
        ONLINE_HELP_RELEASE
        PDF_RELEASE
        CHM_RELEASE
    End Enum

    Public SelectedReleaseType As ReleaseType
    Public CleanOutputSelected As Boolean = False
    Public CurrentDateTime As Object = Date.Now.ToString("MM-dd-yy_hhmmss")
    Public CurDir As String = My.Application.Info.DirectoryPath
    Public CurrentVersion As String
    Public PublishFolder As String
End Module
