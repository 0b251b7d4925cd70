''' <summary>
''' Tests the shared disk and parameter routines against temporary folders from NewDrive, which
''' stand in for the logger's disk. Each test makes its own folders, so the tests share no state.
''' Errors are checked through the -12 and -1 return codes, and settings through write-then-read
''' round trips.
''' </summary>
Public Class CommonTests

    <Fact>
    Public Sub FormatEmptiesTheDrive()
        Dim Drive As String = NewDrive()
        ' Twenty zero bytes (the size GetParameter accepts) plus a subfolder holding a file, so
        ' DiskFormat's file loop and its recursive folder delete both run.
        File.WriteAllBytes(Path.Combine(Drive, "PARAM.DAT"), New Byte(19) {})
        Directory.CreateDirectory(Path.Combine(Drive, "LOG"))
        File.WriteAllText(Path.Combine(Drive, "LOG", "DATA001.CSV"), "1,2")

        Assert.Equal(0, DiskFormat(IntPtr.Zero, Drive))
        ' DiskFormat removes only the root's contents, so the root must remain.
        Assert.True(Directory.Exists(Drive))
        Assert.Empty(Directory.GetFileSystemEntries(Drive))
    End Sub

    <Fact>
    Public Sub DiskListLeavesOutTheSystemDrive()
        ' Passes only if the temp path shares its root with the folder MakeDiskList treats as the
        ' system drive; Cast is needed because ArrayList is not generic.
        Assert.DoesNotContain(Path.GetPathRoot(Path.GetTempPath()), MakeDiskList().Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ErrorsAreReported()
        Dim Prm As Parameter
        ' The subfolder is never created, so Directory.Exists is false for it.
        Dim Missing As String = Path.Combine(NewDrive(), "gone")
        Dim Drive As String = NewDrive()

        ' No device.
        Assert.Equal(-12, GetParameter("", Prm))
        Assert.Equal(-12, GetParameter(Missing, Prm))
        Assert.Equal(-12, SetParameter("", Prm, 0))
        Assert.Equal(-12, SetParameter(Missing, Prm, 0))
        ' An empty string also fails Directory.Exists, so each routine returns -12 before any file
        ' access.
        Assert.Equal(-12, DiskFormat(IntPtr.Zero, ""))
        Assert.Equal(-12, DiskFormat(IntPtr.Zero, Missing))

        ' A logger with no settings file, or one of the wrong size.
        Assert.Equal(-1, GetParameter(Drive, Prm))
        ' New Byte(18) holds 19 bytes, which read fine but fail the 20-byte size check.
        File.WriteAllBytes(Path.Combine(Drive, "PARAM.DAT"), New Byte(18) {})
        Assert.Equal(-1, GetParameter(Drive, Prm))

        ' Nothing can be written or erased.
        Dim Blocked As String = NewDrive()
        Directory.CreateDirectory(Path.Combine(Blocked, "PARAM.DAT"))
        ' A folder named PARAM.DAT makes WriteAllBytes throw, which becomes -1; mode 1 skips the
        ' read of stored settings.
        Assert.Equal(-1, SetParameter(Blocked, Prm, 1))
        ' The directory exists but its entries cannot be deleted, so DiskFormat reaches its Catch.
        Assert.Equal(-1, DiskFormat(IntPtr.Zero, "/proc/self/fdinfo"))
    End Sub

    <Fact>
    Public Sub NormalModeKeepsTheStoredMaintenanceSettings()
        Dim Drive As String = NewDrive()
        Dim Prm As Parameter
        Prm.OtherCompany = 1 : Prm.RecordMode = 1 : Prm.Destination = 1 : Prm.Interval = 1
        Assert.Equal(0, SetParameter(Drive, Prm, 1))

        Dim Given As Parameter
        Given.BaudRate = 5 : Given.Interval = 1
        ' Normal mode copies OtherCompany, RecordMode and Destination from the stored file over
        ' Given's zeros, so only BaudRate and Interval come from Given.
        Assert.Equal(0, SetParameter(Drive, Given, 0))
        Dim Read As Parameter
        GetParameter(Drive, Read)
        Assert.Equal(5, Read.BaudRate)
        Assert.Equal({1, 1, 1}, {Read.OtherCompany, Read.RecordMode, Read.Destination})

        ' Maintenance mode writes them as given.
        Assert.Equal(0, SetParameter(Drive, Given, 1))
        GetParameter(Drive, Read)
        ' Mode 1 writes Given's zero maintenance fields unchanged, so the round trip returns Given
        ' exactly.
        Assert.Equal(Given, Read)
    End Sub

    <Fact>
    Public Sub CheckParameterResetsOnlyValuesOutOfRange()
        Dim Prm As Parameter
        ' Each field is one above its highest accepted value; 7 seconds is not a listed interval,
        ' so Interval resets to 1.
        Prm.BaudRate = 6 : Prm.BitParity = 3 : Prm.DecimalPont = 3 : Prm.LineData = 7 : Prm.Buzzer = 2 : Prm.Mode = 2
        Prm.Interval = 7 : Prm.DateTime = 2 : Prm.DateOrder = 3 : Prm.OtherCompany = 2 : Prm.RecordMode = 2 : Prm.Destination = 2
        Prm.Year = 99 : Prm.Month = 12
        Dim Defaults As Parameter
        ' DataType, Year and Month have no range check and pass through unchanged.
        Defaults.BaudRate = 2 : Defaults.DecimalPont = 2 : Defaults.Interval = 1 : Defaults.Year = 99 : Defaults.Month = 12
        CheckParameter(Prm)
        Assert.Equal(Defaults, Prm)

        Dim Highest As Parameter
        Highest.BaudRate = 5 : Highest.BitParity = 2 : Highest.DecimalPont = 1 : Highest.LineData = 6 : Highest.Buzzer = 1 : Highest.Mode = 1
        ' 3600 is the last listed interval, and values within range must come back untouched.
        Highest.Interval = 3600 : Highest.DateTime = 1 : Highest.DateOrder = 2 : Highest.OtherCompany = 1 : Highest.RecordMode = 1 : Highest.Destination = 1
        Prm = Highest
        CheckParameter(Prm)
        Assert.Equal(Highest, Prm)
    End Sub

    <Fact>
    Public Sub IntervalAndDecimalPointConvert()
        ' The list has 15 entries, so 0 and 14 are its ends and 15 and -1 fall outside.
        Assert.Equal({1, 3600, -1, -1}, {0, 14, 15, -1}.Select(Function(i) ConvertSelectedIndexToIntervalTime(i)))
        Assert.Equal({0, 9, 14, -1}, {1, 300, 3600, 7}.Select(Function(s) ConvertIntervalTimeToSelectedIndex(s)))

        Assert.Equal(0, ConvertDecimalPoint(0))
        Assert.Equal(1, ConvertDecimalPoint(1))
        ' ConvertDecimalPoint reads CurrentCulture, so the thread's culture is restored in
        ' Finally.
        Dim Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            Assert.Equal(1, ConvertDecimalPoint(2))
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            Assert.Equal(0, ConvertDecimalPoint(2))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub

End Class
