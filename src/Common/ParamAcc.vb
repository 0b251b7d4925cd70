Namespace Common

    ''' <summary>
    ''' Reads and writes the settings the data logger keeps in PARAM.DAT at its disk's root.
    ''' </summary>
    ''' <remarks></remarks>
    Public Module ParamAcc

        Public Structure Parameter
            Public BaudRate As Byte
            Public BitParity As Byte
            Public DecimalPont As Byte
            Public LineData As Byte
            Public Buzzer As Byte
            Public Mode As Byte
            ''' <summary>Seconds.</summary>
            Public Interval As UShort
            Public DateTime As Byte
            Public DataType As Byte
            Public DateOrder As Byte
            Public OtherCompany As Byte
            Public RecordMode As Byte
            Public Destination As Byte
            Public Year As Byte
            Public Month As Byte
            Public Day As Byte
            Public Hour As Byte
            Public Min As Byte
            Public Sec As Byte
        End Structure

        Private Const PARAM_FILE As String = "PARAM.DAT"
        Private Const PARAM_SIZE As Integer = 20

        ' The items of cbIntvTime, in seconds.
        Private ReadOnly IntervalTimes As Integer() = {1, 2, 5, 10, 15, 20, 30, 60, 120, 300, 600, 900, 1200, 1800, 3600}

        ''' <summary>
        ''' Reads parameters from the data logger.
        ''' </summary>
        ''' <param name="Disk">Root of the data logger's disk.</param>
        ''' <param name="Prm">Parameters read.</param>
        ''' <returns>0:Success, -12:No device, -1:Failure</returns>
        ''' <remarks></remarks>
        Public Function GetParameter(ByVal Disk As String, ByRef Prm As Parameter) As Integer
            If Not IO.Directory.Exists(Disk) Then
                Return -12
            End If

            Dim Data As Byte()
            Try
                Data = IO.File.ReadAllBytes(IO.Path.Combine(Disk, PARAM_FILE))
            Catch ex As Exception
                Return -1
            End Try
            If Data.Length <> PARAM_SIZE Then
                Return -1
            End If

            Prm.BaudRate = Data(0)
            Prm.BitParity = Data(1)
            Prm.DecimalPont = Data(2)
            Prm.LineData = Data(3)
            Prm.Buzzer = Data(4)
            Prm.Mode = Data(5)
            ' Little-endian.
            Prm.Interval = CUShort(Data(6) Or (CInt(Data(7)) << 8))
            Prm.DateTime = Data(8)
            Prm.DataType = Data(9)
            Prm.DateOrder = Data(10)
            Prm.OtherCompany = Data(11)
            Prm.RecordMode = Data(12)
            Prm.Destination = Data(13)
            Prm.Year = Data(14)
            Prm.Month = Data(15)
            Prm.Day = Data(16)
            Prm.Hour = Data(17)
            Prm.Min = Data(18)
            Prm.Sec = Data(19)
            Return 0
        End Function

        ''' <summary>
        ''' Writes parameters to the data logger.
        ''' </summary>
        ''' <param name="Disk">Root of the data logger's disk.</param>
        ''' <param name="Prm">Parameters to write.</param>
        ''' <param name="Mode">0:Normal, 1:Maintenance</param>
        ''' <returns>0:Success, -12:No device, -1:Failure</returns>
        ''' <remarks></remarks>
        Public Function SetParameter(ByVal Disk As String, ByVal Prm As Parameter, ByVal Mode As Integer) As Integer
            If Not IO.Directory.Exists(Disk) Then
                Return -12
            End If

            ' The maintenance settings are hidden in normal mode, so the stored ones stay.
            Dim Stored As Parameter
            If Mode = 0 AndAlso GetParameter(Disk, Stored) = 0 Then
                Prm.OtherCompany = Stored.OtherCompany
                Prm.RecordMode = Stored.RecordMode
                Prm.Destination = Stored.Destination
            End If

            Dim Data As Byte() = {Prm.BaudRate, Prm.BitParity, Prm.DecimalPont, Prm.LineData, Prm.Buzzer, Prm.Mode, _
                                  CByte(Prm.Interval And &HFF), CByte(Prm.Interval >> 8), _
                                  Prm.DateTime, Prm.DataType, Prm.DateOrder, Prm.OtherCompany, Prm.RecordMode, Prm.Destination, _
                                  Prm.Year, Prm.Month, Prm.Day, Prm.Hour, Prm.Min, Prm.Sec}
            Try
                IO.File.WriteAllBytes(IO.Path.Combine(Disk, PARAM_FILE), Data)
            Catch ex As Exception
                Return -1
            End Try
            Return 0
        End Function

        ''' <summary>
        ''' Puts each parameter beyond its control's range back to its factory default.
        ''' </summary>
        ''' <param name="Prm">Parameters to check.</param>
        ''' <remarks>The ranges are listed at the end of MainForm.InitControlValue.</remarks>
        Public Sub CheckParameter(ByRef Prm As Parameter)
            If Prm.BaudRate > 5 Then Prm.BaudRate = 2
            If Prm.BitParity > 2 Then Prm.BitParity = 0
            If Prm.DecimalPont > 2 Then Prm.DecimalPont = 2
            If Prm.LineData > 6 Then Prm.LineData = 0
            If Prm.Buzzer > 1 Then Prm.Buzzer = 0
            If Prm.Mode > 1 Then Prm.Mode = 0
            If ConvertIntervalTimeToSelectedIndex(Prm.Interval) = -1 Then Prm.Interval = 1
            If Prm.DateTime > 1 Then Prm.DateTime = 0
            If Prm.DateOrder > 2 Then Prm.DateOrder = 0
            If Prm.OtherCompany > 1 Then Prm.OtherCompany = 0
            If Prm.RecordMode > 1 Then Prm.RecordMode = 0
            If Prm.Destination > 1 Then Prm.Destination = 0
        End Sub

        ''' <summary>
        ''' Converts cbIntvTime's index to seconds.
        ''' </summary>
        ''' <returns>Seconds, or -1 for an index not in the list.</returns>
        Public Function ConvertSelectedIndexToIntervalTime(ByVal Index As Integer) As Integer
            If Index < 0 OrElse Index >= IntervalTimes.Length Then
                Return -1
            End If
            Return IntervalTimes(Index)
        End Function

        ''' <summary>
        ''' Converts seconds to cbIntvTime's index.
        ''' </summary>
        ''' <returns>Index, or -1 for seconds not in the list.</returns>
        Public Function ConvertIntervalTimeToSelectedIndex(ByVal Seconds As Integer) As Integer
            Return Array.IndexOf(IntervalTimes, Seconds)
        End Function

        ''' <summary>
        ''' Converts cbDecimalPoint's index to the decimal mark to store.
        ''' </summary>
        ''' <param name="Index">0:Dot, 1:Comma, 2:Auto</param>
        ''' <returns>0:Dot, 1:Comma</returns>
        ''' <remarks>Auto takes the mark of this computer's current culture.</remarks>
        Public Function ConvertDecimalPoint(ByVal Index As Integer) As Integer
            If Index = 2 Then
                If Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator = "," Then
                    Return 1
                End If
                Return 0
            End If
            Return Index
        End Function

    End Module

End Namespace
