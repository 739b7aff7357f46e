' Stand-in for My.Computer.FileSystem.CopyFile with UIOption and UICancelOption: this machine's Visual
' Basic run-time library sends it to its directory copy, which fails for a file. It hands on to
' Microsoft.VisualBasic.FileIO.FileSystem.CopyFile with the same arguments.
Imports Microsoft.VisualBasic.FileIO

Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New CopyingFileSystem
    End Class

    Friend Class CopyingFileSystem
        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal showUI As UIOption, ByVal onUserCancel As UICancelOption)
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, showUI, onUserCancel)
        End Sub
    End Class

End Namespace
