' Stand-in for the members of My.Computer.FileSystem that the program calls, compiled in off Windows:
' Mono's Visual Basic run-time fails DeleteFile and CopyFile with a UIOption ("Could not find
' directory"). Each member hands on to the run-time's FileSystem, without its dialogs.
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.MyServices

Namespace My
    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property FileSystem As FileSystemStandIn
            Get
                Return New FileSystemStandIn(MyBase.FileSystem)
            End Get
        End Property
    End Class

    Friend Class FileSystemStandIn
        Private ReadOnly real As FileSystemProxy

        Friend Sub New(ByVal real As FileSystemProxy)
            Me.real = real
        End Sub

        Public ReadOnly Property SpecialDirectories As SpecialDirectoriesProxy
            Get
                Return real.SpecialDirectories
            End Get
        End Property

        Public Function DirectoryExists(ByVal directory As String) As Boolean
            Return real.DirectoryExists(directory)
        End Function

        Public Sub CreateDirectory(ByVal directory As String)
            real.CreateDirectory(directory)
        End Sub

        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal showUI As UIOption)
            real.CopyFile(sourceFileName, destinationFileName)
        End Sub

        ''' <summary>There is no recycle bin here: the file is deleted.</summary>
        Public Sub DeleteFile(ByVal file As String, ByVal showUI As UIOption, ByVal recycle As RecycleOption)
            real.DeleteFile(file)
        End Sub
    End Class
End Namespace
