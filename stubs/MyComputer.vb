' Stand-in for one member of Visual Basic's runtime that fails on Mono:
' My.Computer.FileSystem.DeleteFile(file, UIOption, RecycleOption) is sent to DeleteDirectory
' there and throws on a file. URLopen's call comes here and is handed on to
' Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile, which works on Mono.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem() As MyFileSystem
            Get
                Return New MyFileSystem()
            End Get
        End Property
    End Class

    Friend Class MyFileSystem
        Public Sub DeleteFile(ByVal file As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption)
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub
    End Class
End Namespace
