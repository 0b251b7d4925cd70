Module TestDrive

    ''' <summary>
    ''' An empty folder standing in for the data logger's drive.
    ''' </summary>
    Function NewDrive() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

End Module
