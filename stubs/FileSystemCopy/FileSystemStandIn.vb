' Stand-in for My.Computer.FileSystem in the License Manager. Its CopyFile with a UIOption fails in
' Mono's VB runtime (DirectoryNotFoundException naming the source file), so that one member copies
' here for real; the other members the License Manager calls hand on to the runtime's own FileSystem.

Public Class FileSystemStandIn
    Public Function FileExists(ByVal file As String) As Boolean
        Return FileIO.FileSystem.FileExists(file)
    End Function

    Public Function DirectoryExists(ByVal directory As String) As Boolean
        Return FileIO.FileSystem.DirectoryExists(directory)
    End Function

    Public Function GetFiles(ByVal directory As String, ByVal searchType As SearchOption, ByVal ParamArray wildcards() As String) As ReadOnlyCollection(Of String)
        Return FileIO.FileSystem.GetFiles(directory, searchType, wildcards)
    End Function

    Public Sub MoveFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal overwrite As Boolean)
        FileIO.FileSystem.MoveFile(sourceFileName, destinationFileName, overwrite)
    End Sub

    ''' <summary>
    ''' With AllDialogs an existing destination is replaced only when the user agrees. Refusing is a
    ''' cancel: ThrowException then throws OperationCanceledException, DoNothing returns quietly.
    ''' </summary>
    Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal showUI As UIOption, ByVal onUserCancel As UICancelOption)
        If showUI = UIOption.AllDialogs AndAlso FileIO.FileSystem.FileExists(destinationFileName) AndAlso
           MsgBox("Replace " & destinationFileName & "?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            If onUserCancel = UICancelOption.ThrowException Then Throw New OperationCanceledException()
            Return
        End If
        FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, True)
    End Sub
End Class
