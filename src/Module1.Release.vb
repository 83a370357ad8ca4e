Partial Module Module1

    Enum ReleaseType
        ONLINE_HELP_RELEASE
        PDF_RELEASE
        CHM_RELEASE
    End Enum

    ''' <summary>
    ''' Until assigned it holds ONLINE_HELP_RELEASE, the first member and so the enum's zero value.
    ''' </summary>
    Public SelectedReleaseType As ReleaseType
    Public CurDir As String = My.Application.Info.DirectoryPath
    Public CurrentVersion As String
    Public PublishFolder As String
End Module
