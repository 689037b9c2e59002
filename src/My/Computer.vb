Namespace My

    Partial Friend Class MyComputer
        ' Mono's My.Computer.FileSystem deletes for good whatever the options say; the stand-in in
        ' stubs/VisualBasicFileSystem asks and moves to the trash as the callers ask.
        Public Shadows ReadOnly Property FileSystem As New VisualBasicFileSystem.FileSystemProxy
    End Class
End Namespace
