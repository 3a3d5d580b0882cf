' Stand-in for a member of Visual Basic's run-time library that fails under Mono: there
' My.Computer.FileSystem.FileExists returns False for a relative "folder\file" path, even with
' MONO_IOMAP=all, so no task or reward file would ever be found. This FileSystem shadows the
' run-time's with just the two members the program calls.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem() As MonoFileSystem
            Get
                Return New MonoFileSystem
            End Get
        End Property
    End Class

    Friend Class MonoFileSystem
        ' A full path is found through MONO_IOMAP where the relative one is not.
        Public Function FileExists(ByVal file As String) As Boolean
            Return System.IO.File.Exists(System.IO.Path.GetFullPath(file))
        End Function

        Public Sub DeleteFile(ByVal file As String)
            Global.Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file)
        End Sub
    End Class
End Namespace
