' Stand-in for one member of Mono's System.Diagnostics.Process, compiled into the program:
' Process.Start(path) for a document or folder. Mono 6.8 as Debian builds it looks up the
' desktop's opener (xdg-open) for a path that is not a program, but never starts it, and throws
' Win32Exception. This hands the path to xdg-open itself, as the call means, with Windows'
' backslashes turned as MONO_IOMAP turns them; the program's calls stay as they are.
Friend Class Process
    Public Shared Function Start(fileName As String) As System.Diagnostics.Process
        Dim path = fileName.Replace("\"c, IO.Path.DirectorySeparatorChar)
        ' As on Windows, a path that is not there is refused with "file not found".
        If Not IO.File.Exists(path) AndAlso Not IO.Directory.Exists(path) Then Throw New ComponentModel.Win32Exception(2)
        Dim opener As New ProcessStartInfo("xdg-open", """" & path & """")
        opener.UseShellExecute = False
        Return System.Diagnostics.Process.Start(opener)
    End Function
End Class
