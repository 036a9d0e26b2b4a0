' Stand-in for My.Computer.FileSystem under Mono, whose FileSystemProxy.DeleteFile deletes through
' DeleteDirectory and so fails on every file. The program's My.Computer.FileSystem calls resolve
' here to the same Shared members of Microsoft.VisualBasic.FileIO.FileSystem, whose DeleteFile works.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property FileSystem() As Microsoft.VisualBasic.FileIO.FileSystem
            Get
                Return New Microsoft.VisualBasic.FileIO.FileSystem
            End Get
        End Property

    End Class

End Namespace
