Public Class Install
    Public ServerFile As String = ConfigurationManager.AppSettings("SetupPath")
    Public LocalFile As String = IO.Path.Combine(My.Application.Info.DirectoryPath, IO.Path.GetFileName(ServerFile))
    Public NewSetupExists As Boolean

    Public Function ServerFileExists() As Boolean
        Return IO.File.Exists(ServerFile)
    End Function

    ' NewSetupExists is True when the server's setup is the local copy of the last setup started:
    ' byte for byte when CompareContent, else by size.
    Public Sub CheckForUpdates(ByVal CompareContent As Boolean)
        NewSetupExists = ServerFileExists AndAlso IO.File.Exists(LocalFile) AndAlso If(CompareContent,
            IO.File.ReadAllBytes(ServerFile).SequenceEqual(IO.File.ReadAllBytes(LocalFile)),
            New IO.FileInfo(ServerFile).Length = New IO.FileInfo(LocalFile).Length)
    End Sub

    Public Sub StartSetup()
        IO.File.Copy(ServerFile, LocalFile, True)
        Process.Start(LocalFile)
    End Sub
End Class
