' Stand-in for the My.Computer.FileSystem members that vip_edit calls, compiled in on non-Windows
' builds: in Mono's Visual Basic runtime, DeleteFile(file, UIOption, RecycleOption) calls
' DeleteDirectory and fails for a file. Each member hands on to
' Microsoft.VisualBasic.FileIO.FileSystem, where the same call works.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property FileSystem As MyFileSystem
            Get
                Return New MyFileSystem
            End Get
        End Property
    End Class

    Friend Class MyFileSystem

        Public Function FileExists(ByVal file As String) As Boolean
            Return Global.Microsoft.VisualBasic.FileIO.FileSystem.FileExists(file)
        End Function

        Public Function GetFileInfo(ByVal file As String) As System.IO.FileInfo
            Return Global.Microsoft.VisualBasic.FileIO.FileSystem.GetFileInfo(file)
        End Function

        Public Function ReadAllBytes(ByVal file As String) As Byte()
            Return Global.Microsoft.VisualBasic.FileIO.FileSystem.ReadAllBytes(file)
        End Function

        Public Function ReadAllText(ByVal file As String) As String
            Return Global.Microsoft.VisualBasic.FileIO.FileSystem.ReadAllText(file)
        End Function

        Public Sub WriteAllText(ByVal file As String, ByVal text As String, ByVal append As Boolean)
            Global.Microsoft.VisualBasic.FileIO.FileSystem.WriteAllText(file, text, append)
        End Sub

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As Global.Microsoft.VisualBasic.FileIO.UIOption, ByVal recycle As Global.Microsoft.VisualBasic.FileIO.RecycleOption)
            Global.Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub
    End Class

End Namespace
