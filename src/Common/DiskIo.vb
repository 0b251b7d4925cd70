Namespace Common

    ''' <summary>
    ''' Finds and erases the disk that the data logger shows to the computer.
    ''' </summary>
    ''' <remarks></remarks>
    Public Module DiskIo

        ''' <summary>
        ''' Lists the drives a data logger can be on.
        ''' </summary>
        ''' <returns>Names of the ready removable and fixed drives, the system drive left out.</returns>
        ''' <remarks>Mono reports every disk, USB ones too, as Fixed.</remarks>
        Public Function MakeDiskList() As ArrayList
            Dim DiskList As New ArrayList
            Dim SystemDrive As String = IO.Path.GetPathRoot(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData))

            For Each Drive As IO.DriveInfo In IO.DriveInfo.GetDrives()
                If Drive.IsReady AndAlso Drive.Name <> SystemDrive AndAlso _
                   (Drive.DriveType = IO.DriveType.Removable OrElse Drive.DriveType = IO.DriveType.Fixed) Then
                    DiskList.Add(Drive.Name)
                End If
            Next

            Return DiskList
        End Function

        ''' <summary>
        ''' Erases the data logger's disk as a quick format leaves it.
        ''' </summary>
        ''' <param name="hWnd">Owner window of the caller.</param>
        ''' <param name="Drive">Root of the data logger's disk.</param>
        ''' <returns>0:Success, -12:No device, -1:Failure</returns>
        ''' <remarks></remarks>
        Public Function DiskFormat(ByVal hWnd As IntPtr, ByVal Drive As String) As Integer
            If Not IO.Directory.Exists(Drive) Then
                Return -12
            End If

            Try
                Dim Root As New IO.DirectoryInfo(Drive)
                For Each File As IO.FileInfo In Root.GetFiles()
                    File.Delete()
                Next
                For Each Folder As IO.DirectoryInfo In Root.GetDirectories()
                    Folder.Delete(True)
                Next

            Catch ex As Exception
                Return -1
            End Try

            Return 0
        End Function

    End Module

End Namespace
