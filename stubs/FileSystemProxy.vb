' Stand-in for one member of Mono's Visual Basic run-time, compiled into the program:
' My.Computer.FileSystem.DeleteFile(file, showUI, recycle). Mono's run-time sends that call on to
' DeleteDirectory, which throws DirectoryNotFoundException for a file. This one does what the
' call means: Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile with the same arguments (there
' is no Recycle Bin on this system, so the file is deleted). The run-time's proxy cannot be
' inherited, so the other members that the program calls are handed on to the same
' FileIO.FileSystem methods that the run-time's proxy calls.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As FileSystemProxy
            Get
                Return New FileSystemProxy()
            End Get
        End Property
    End Class

    Friend Class FileSystemProxy
        Public Sub DeleteFile(file As String, showUI As FileIO.UIOption, recycle As FileIO.RecycleOption)
            FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub

        Public Function FileExists(file As String) As Boolean
            Return FileIO.FileSystem.FileExists(file)
        End Function

        Public Sub CopyFile(source As String, destination As String, overwrite As Boolean)
            FileIO.FileSystem.CopyFile(source, destination, overwrite)
        End Sub

        Public Sub CopyDirectory(source As String, destination As String, overwrite As Boolean)
            FileIO.FileSystem.CopyDirectory(source, destination, overwrite)
        End Sub

        Public Function GetFiles(directory As String, searchType As FileIO.SearchOption, ParamArray wildcards As String()) As ObjectModel.ReadOnlyCollection(Of String)
            Return FileIO.FileSystem.GetFiles(directory, searchType, wildcards)
        End Function
    End Class
End Namespace
