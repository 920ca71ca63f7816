' Stand-in for the My.Computer.FileSystem members that frmMain calls, compiled into the program only
' when the build is not on Windows. Mono's VB run time deletes a directory in
' My.Computer.FileSystem.DeleteFile(file, UIOption, RecycleOption) and throws, so every poll after
' the first failed; each call here hands on to Microsoft.VisualBasic.FileIO.FileSystem, which works.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem() As FileSystemStandIn
            Get
                Return New FileSystemStandIn
            End Get
        End Property
    End Class

    Friend Class FileSystemStandIn
        Public Function FileExists(ByVal file As String) As Boolean
            Return Microsoft.VisualBasic.FileIO.FileSystem.FileExists(file)
        End Function

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As Microsoft.VisualBasic.FileIO.UIOption, ByVal recycle As Microsoft.VisualBasic.FileIO.RecycleOption)
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub

        Public Function ReadAllText(ByVal file As String) As String
            Return Microsoft.VisualBasic.FileIO.FileSystem.ReadAllText(file)
        End Function

        Public Sub WriteAllText(ByVal file As String, ByVal text As String, ByVal append As Boolean)
            Microsoft.VisualBasic.FileIO.FileSystem.WriteAllText(file, text, append)
        End Sub
    End Class
End Namespace
