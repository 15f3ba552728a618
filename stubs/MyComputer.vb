' Stand-in, not the project's own code: on Mono, the Visual Basic run-time library's
' My.Computer.FileSystem proxy hands DeleteFile(file, UIOption, RecycleOption) to DeleteDirectory,
' which throws DirectoryNotFoundException for a file. This FileSystem shadows that proxy with the
' two members NumberingMove calls and hands them to Microsoft.VisualBasic.FileIO.FileSystem.
' NumberingMove.vbproj compiles it in only where the OS is not Windows.
Imports Microsoft.VisualBasic.FileIO

Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New MyFileSystem

        Friend Class MyFileSystem
            Sub CopyFile(sourceFileName As String, destinationFileName As String, overwrite As Boolean)
                Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, overwrite)
            End Sub

            Sub DeleteFile(file As String, showUI As UIOption, recycle As RecycleOption)
                Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
            End Sub
        End Class
    End Class
End Namespace
