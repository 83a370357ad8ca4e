Partial Module Module1
    Public sourcePath As String
    Public selectedPath As String
    Public startPath As String
    Public SelectedProdFolder As String
    Public SelectedStagingFolder As String

    Public zipPath As String
    Public sourceDirectoryInfo As String
    Public CleanOutputSelected As Boolean
    Public SelectedPublishLocation As String
    ''' <summary>
    ''' Set once at module initialization and never refreshed.
    ''' </summary>
    Public time As DateTime = DateTime.Now()
    Public timeFormat As String = "yyyyMMdd-HHmm"
    ''' <summary>
    ''' Reads the clock separately from time, and again as each archive is named, so it can differ from localDate.
    ''' </summary>
    Public CurrentDateTime = Date.Now.ToString(timeFormat)
    Public localDate = time.ToString(timeFormat)

End Module
