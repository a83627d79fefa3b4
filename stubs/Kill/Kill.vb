' Stand-in for Visual Basic's Kill (Microsoft.VisualBasic.FileSystem.Kill): under Mono that one looks
' for the whole "C:\...\x.bmp" string as a file name in the current folder. Being in the program's own
' namespace, this one is found first by the program's Kill calls. It deletes the file the path names
' (drive C: and "\" are mapped by the DriveC stand-in) and fails, as Kill does, when there is none.
Public Module FileSystemStandIn

    Public Sub Kill(ByVal PathName As String)
        If Not IO.File.Exists(PathName) Then Throw New IO.FileNotFoundException("File not found.", PathName)
        IO.File.Delete(PathName)
    End Sub

End Module
