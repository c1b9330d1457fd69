Namespace My
    Partial Friend Class MyComputer
        ''' <summary>
        ''' My.Computer.FileSystem goes through the stand-in in stubs/FileSystemCopy, whose CopyFile
        ''' with a UIOption works under Mono.
        ''' </summary>
        Public Shadows ReadOnly Property FileSystem As New FileSystemStandIn
    End Class
End Namespace
