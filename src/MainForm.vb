' Shows a settings screen that reads a parameter set from a data logger on a drive the user picks,
' lets the user edit it, and writes it back. On load, a "/maintenance" command-line switch picks
' the mode: SetType hides the maintenance-only controls and shrinks the form in normal mode, then
' InitControlValue fills each combo box with its choices and defaults. On Shown, SelectDisk asks
' for a drive; if one is chosen, its parameters are read and pushed into the controls by
' SetControlValue, otherwise the setting button is disabled. btnSetting_Click turns the control
' state back into a Parameter and writes it, so SelectedDisk and MaintenanceMode must be set
' before any write.
Imports SOLTAVEX.Common.DiskIo

Public Class MainForm
    ''' <summary>
    ''' Stays 0 unless SetType is called with a nonzero mode, and is handed unchanged to
    ''' SetParameter on every write.
    ''' </summary>
    Dim MaintenanceMode As Integer = 0
    ''' <summary>
    ''' Empty means no drive was chosen; MainForm_Shown relies on that to disable the setting button
    ''' and to show " : None" in the title.
    ''' </summary>
    Dim SelectedDisk As String = String.Empty
    ''' <summary>
    ''' Set in MainForm_Load and read on every repaint of the logo box.
    ''' </summary>
    Dim Logo As Bitmap = Nothing

    ''' <summary>
    ''' Sets screen based on operation mode.
    ''' </summary>
    ''' <param name="Mode">0:Normal, 1:Maintenance</param>
    ''' <remarks></remarks>
    Public Sub SetType(ByVal Mode As Integer)
        ' Only mode 0 changes the layout; any other value leaves every control visible and the
        ' form resizable.
        If Mode = 0 Then
            ' Row 3's height is taken off the form and then zeroed, in that order, because the
            ' subtraction reads it. For example, a 600-pixel form with a 120-pixel row becomes
            ' 480. Equal minimum and maximum sizes then pin the form at that height.
            Dim stRowstyle As RowStyle = TableLayoutPanel1.RowStyles(3)
            Dim stSize As Size = Me.Size
            stSize.Height -= stRowstyle.Height
            Me.MaximumSize = stSize
            Me.MinimumSize = stSize
            Me.Size = stSize
            stRowstyle.Height = 0

            'Maintenance mode only.
            grpbMaintenance.Visible = False
            btnFmt.Visible = False

        End If
        MaintenanceMode = Mode
    End Sub

    ''' <summary>
    ''' Initializes control value.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitControlValue()

        Dim VerStr As String() = Application.ProductVersion.Split(CChar("."))
        Dim Ver As String = " Ver." + VerStr(0) + "." + VerStr(1).PadLeft(2, CChar("0"))
        Me.Text = My.Resources.Title + Ver
        Me.lblTitle.Text = My.Resources.Title
        Me.btnSetting.Text = My.Resources.SettingButtom
        Me.btnFactDef.Text = My.Resources.FactoryDefaultButtom
        Me.btnFmt.Text = My.Resources.FormatButton

        Me.grpbTime.Text = My.Resources.TimeSetting
        Me.rbtnTimeAuto.Text = My.Resources.TimeSettingAuto
        Me.rbtnTimeManual.Text = My.Resources.TimeSettingManual
        Me.dtpickManual.Value = Date.Now

        ' With auto checked, btnSetting_Click sends the current clock and ignores the picker.
        Me.rbtnTimeAuto.Checked = True
        Me.rbtnTimeManual.Checked = False

        Me.grpbCommSetting.Text = My.Resources.CommSetting
        Me.lblBaudrate.Text = My.Resources.CommSettingBaudrate
        ' Item order matters: the selected index itself is written as BaudRate, so the default
        ' index 2 is "2400".
        Me.cbBaudrate.Items.Add("600")
        Me.cbBaudrate.Items.Add("1200")
        Me.cbBaudrate.Items.Add("2400")
        Me.cbBaudrate.Items.Add("4800")
        Me.cbBaudrate.Items.Add("9600")
        Me.cbBaudrate.Items.Add("19200")
        Me.cbBaudrate.SelectedIndex = 2

        Me.lblLenParity.Text = My.Resources.CommSettingLenParity
        Me.cbLenParity.Items.Add(My.Resources.CommSettingLenParity7E)
        Me.cbLenParity.Items.Add(My.Resources.CommSettingLenParity7O)
        Me.cbLenParity.Items.Add(My.Resources.CommSettingLenParity8N)
        Me.cbLenParity.SelectedIndex = 0

        Me.grpbCommonSetting.Text = My.Resources.DeviceSetting
        Me.lblMode.Text = My.Resources.Mode
        Me.cbMode.Items.Add(My.Resources.ModeNormal)
        Me.cbMode.Items.Add(My.Resources.ModeInterval)
        Me.cbMode.SelectedIndex = 0

        Me.lblIntvTime.Text = My.Resources.IntervalTime
        ' The device stores an interval value rather than an index, so these items are mapped
        ' through ConvertSelectedIndexToIntervalTime on write and
        ' ConvertIntervalTimeToSelectedIndex on read.
        Me.cbIntvTime.Items.Add("1")
        Me.cbIntvTime.Items.Add("2")
        Me.cbIntvTime.Items.Add("5")
        Me.cbIntvTime.Items.Add("10")
        Me.cbIntvTime.Items.Add("15")
        Me.cbIntvTime.Items.Add("20")
        Me.cbIntvTime.Items.Add("30")
        Me.cbIntvTime.Items.Add("60")
        Me.cbIntvTime.Items.Add("120")
        Me.cbIntvTime.Items.Add("300")
        Me.cbIntvTime.Items.Add("600")
        Me.cbIntvTime.Items.Add("900")
        Me.cbIntvTime.Items.Add("1200")
        Me.cbIntvTime.Items.Add("1800")
        Me.cbIntvTime.Items.Add("3600")
        Me.cbIntvTime.SelectedIndex = 0

        Me.lblDecimalPoint.Text = My.Resources.DecimalPoint
        Me.cbDecimalPoint.Items.Add(My.Resources.DecimalPointDot)
        Me.cbDecimalPoint.Items.Add(My.Resources.DecimalPointComma)
        Me.cbDecimalPoint.Items.Add(My.Resources.DecimalPointAuto)
        ' Index 2 is the auto entry; btnFactDef_Click restores the same default.
        Me.cbDecimalPoint.SelectedIndex = 2

        Me.lblLineData.Text = My.Resources.LineData
        Me.cbLineData.Items.Add("1")
        Me.cbLineData.Items.Add("2")
        Me.cbLineData.Items.Add("3")
        Me.cbLineData.Items.Add("4")
        Me.cbLineData.Items.Add("5")
        Me.cbLineData.Items.Add("6")
        Me.cbLineData.Items.Add("7")
        Me.cbLineData.SelectedIndex = 0

        Me.lblCalendarType.Text = My.Resources.CalendarAddType
        Me.cbCalendarType.Items.Add(My.Resources.CalendarAddTypeDateTime)
        Me.cbCalendarType.Items.Add(My.Resources.CalendarAddTypeNone)
        Me.cbCalendarType.SelectedIndex = 0

        Me.lblDateOrder.Text = My.Resources.DateFormat
        Me.cbDateOrder.Items.Add(My.Resources.DateFormatYMD)
        Me.cbDateOrder.Items.Add(My.Resources.DateFormatMDY)
        Me.cbDateOrder.Items.Add(My.Resources.DateFormatDMY)
        Me.cbDateOrder.SelectedIndex = 0

        Me.chkbBuzzer.Text = My.Resources.Buzzer
        Me.chkbBuzzer.Checked = True

        Me.grpbMaintenance.Text = My.Resources.Maintenance
        Me.chkbOtherCompany.Text = My.Resources.OtherFormatAccept
        Me.chkbOtherCompany.Checked = True

        Me.lblRecordingMode.Text = My.Resources.RecordingMode
        Me.cbRecordingMode.Items.Add(My.Resources.RecordingModeOnetime)
        Me.cbRecordingMode.Items.Add(My.Resources.RecordingModeEndless)
        Me.cbRecordingMode.SelectedIndex = 0

        Me.lblShipCountry.Text = My.Resources.Shipment
        Me.cbShipCountry.Items.Add(My.Resources.ShipmentJapan)
        Me.cbShipCountry.Items.Add(My.Resources.ShipmentNonJapan)
        Me.cbShipCountry.SelectedIndex = 0

        'cbBaudrate  baudrate (max=5)
        'cbLenParity bitparity (max=2)
        'cbDecimalPoint decimalpont (max=2)
        'cbLineData linedata (max=6)
        'chkbBuzzer buzzer (max=1)
        'cbMode mode (max=1)
        'cbIntvTime interval (max=14)
        'cbCalendarType datetime (max=1)
        'cbDateOrder dateorder (max=2)
        'chkbOtherCompany OtherCompany (max=1)
        'cbRecordingMode RecordMode (max=1)
        'cbShipCountry Destination (max=1)
    End Sub

    ''' <summary>
    ''' Sets parameters to control.
    ''' </summary>
    ''' <param name="Prm">Parameters which is from datalogger.</param>
    ''' <remarks></remarks>
    Private Sub SetControlValue(ByRef Prm As Common.ParamAcc.Parameter)
        ' Every field below is used directly as a SelectedIndex, so CheckParameter runs before any
        ' of them is read.
        Common.ParamAcc.CheckParameter(Prm)

        Me.cbBaudrate.SelectedIndex = Prm.BaudRate
        Me.cbLenParity.SelectedIndex = Prm.BitParity
        Me.cbDecimalPoint.SelectedIndex = Prm.DecimalPont
        Me.cbLineData.SelectedIndex = Prm.LineData
        ' The flag is inverted: 0 means buzzer on. btnSetting_Click writes the same convention
        ' back.
        If Prm.Buzzer = 0 Then
            Me.chkbBuzzer.Checked = True
        Else
            Me.chkbBuzzer.Checked = False
        End If
        Me.cbMode.SelectedIndex = Prm.Mode

        ' The stored interval is a time value, not an index, so it is converted back to a list
        ' position.
        Me.cbIntvTime.SelectedIndex = Common.ParamAcc.ConvertIntervalTimeToSelectedIndex(Prm.Interval)

        Me.cbCalendarType.SelectedIndex = Prm.DateTime
        Me.cbDateOrder.SelectedIndex = Prm.DateOrder
        If Prm.OtherCompany = 0 Then
            Me.chkbOtherCompany.Checked = True
        Else
            Me.chkbOtherCompany.Checked = False
        End If
        Me.cbRecordingMode.SelectedIndex = Prm.RecordMode
        Me.cbShipCountry.SelectedIndex = Prm.Destination

        Dim dt As DateTime

        Try
            ' Year is stored as an offset from 2000, so 24 gives 2024. An impossible date, such as
            ' month 0 or 31 February, throws, and the picker falls back to the current time.
            dt = New DateTime(Prm.Year + 2000, Prm.Month, Prm.Day, Prm.Hour, Prm.Min, Prm.Sec)

        Catch ex As Exception
            dt = Date.Now
        End Try

        Me.dtpickManual.Value = dt

    End Sub

    ''' <summary>
    ''' Dialog which selects disk.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelectDisk()
        Dim DiskDlg As New DiskSelectDlg
        ' Each entry from MakeDiskList becomes one drive choice in the dialog.
        Dim DiskList As ArrayList = MakeDiskList()

        For Each s As String In DiskList
            DiskDlg.cmbDrive.Items.Add(s)
        Next

        ' With no drives, the dialog is never shown and SelectedDisk keeps its current value.
        If DiskDlg.cmbDrive.Items.Count <> 0 Then
            DiskDlg.cmbDrive.SelectedIndex = 0
            DiskDlg.lblDrive.Text = My.Resources.CommonDrive
            DiskDlg.btnOK.Text = My.Resources.CommonOK
            DiskDlg.btnCansel.Text = My.Resources.CommonCancel

            ' Cancel leaves SelectedDisk unchanged, so the caller still sees it as empty.
            If DiskDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                SelectedDisk = CStr(DiskDlg.cmbDrive.SelectedItem)
            End If
        End If

        ' The dialog is disposed on both the shown and the not-shown paths.
        DiskDlg.Dispose()
    End Sub


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles MyBase.Load

        SelectedDisk = String.Empty

        'Operation mode
        Dim Mode As Integer = 0
        ' The switch must match the whole argument exactly; any other argument keeps normal mode.
        If My.Application.CommandLineArgs.Contains("/maintenance") Then Mode = 1
        Logo = My.Resources.AND_logo_Blue

        'Sets mode
        SetType(Mode)

        'Initialize forms
        InitControlValue()
    End Sub

    ''' <summary>
    ''' Runs after the form is visible, so the drive dialog opens over the main window with it as
    ''' owner.
    ''' </summary>
    Private Sub MainForm_Shown(ByVal sender As Object, _
                               ByVal e As EventArgs) Handles Me.Shown
        'Selects disk
        SelectDisk()

        Dim prm As Common.ParamAcc.Parameter
        Dim errorcode As Integer

        'Checks selection result
        If SelectedDisk = String.Empty Then
            Text += " : None"
            ' Disabling the button keeps btnSetting_Click from writing with no drive selected.
            btnSetting.Enabled = False
        Else
            Text += " : " + SelectedDisk
            'Gets parameters and check errno
            errorcode = Common.ParamAcc.GetParameter(SelectedDisk, prm)
            ' On a nonzero code, the defaults from InitControlValue stay in the controls.
            If errorcode = 0 Then
                SetControlValue(prm)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Restores the same defaults InitControlValue sets, without re-adding items; nothing reaches
    ''' the device until the setting button is pressed.
    ''' </summary>
    Private Sub btnFactDef_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles btnFactDef.Click

        Me.dtpickManual.Value = Date.Now

        Me.rbtnTimeAuto.Checked = True
        Me.rbtnTimeManual.Checked = False
        Me.cbBaudrate.SelectedIndex = 2
        Me.cbLenParity.SelectedIndex = 0
        Me.cbMode.SelectedIndex = 0

        Me.cbIntvTime.SelectedIndex = 0

        Me.cbDecimalPoint.SelectedIndex = 2
        Me.cbLineData.SelectedIndex = 0
        Me.cbCalendarType.SelectedIndex = 0
        Me.cbDateOrder.SelectedIndex = 0
        Me.chkbBuzzer.Checked = True
        Me.chkbOtherCompany.Checked = True
        Me.cbRecordingMode.SelectedIndex = 0
        Me.cbShipCountry.SelectedIndex = 0

    End Sub

    Private Sub btnSetting_Click(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles btnSetting.Click

        Dim prm As Common.ParamAcc.Parameter
        ' Each combo index is written as the byte value except decimal point and interval, which
        ' go through conversion helpers.
        prm.BaudRate = CByte(Me.cbBaudrate.SelectedIndex)
        prm.BitParity = CByte(Me.cbLenParity.SelectedIndex)
        prm.DecimalPont = CByte(Common.ParamAcc.ConvertDecimalPoint(Me.cbDecimalPoint.SelectedIndex))
        prm.LineData = CByte(Me.cbLineData.SelectedIndex)
        If (Me.chkbBuzzer.Checked = True) Then
            prm.Buzzer = 0
        Else
            prm.Buzzer = 1
        End If
        prm.Mode = CByte(Me.cbMode.SelectedIndex)
        prm.Interval = CUShort(Common.ParamAcc.ConvertSelectedIndexToIntervalTime(Me.cbIntvTime.SelectedIndex))
        prm.DateTime = CByte(Me.cbCalendarType.SelectedIndex)
        ' DataType has no control and is always sent as 0.
        prm.DataType = 0
        prm.DateOrder = CByte(Me.cbDateOrder.SelectedIndex)
        ' Same inverted flag as the buzzer: checked is written as 0.
        If (Me.chkbOtherCompany.Checked = True) Then
            prm.OtherCompany = 0
        Else
            prm.OtherCompany = 1
        End If
        prm.RecordMode = CByte(Me.cbRecordingMode.SelectedIndex)
        prm.Destination = CByte(Me.cbShipCountry.SelectedIndex)

        Const MIN_YEAR As Integer = 2000
        Const MAX_YEAR As Integer = 2099
        Const BIAS_YEAR As Integer = 2000

        Dim dt As DateTime = Date.Now
        ' The picker value is used only when auto is unchecked; otherwise the clock at the moment
        ' of the click is sent.
        If (Me.rbtnTimeAuto.Checked = False) Then
            dt = Me.dtpickManual.Value
        End If

        ' The year is clamped into the two-digit range 0 to 99: 2024 gives 24, 1999 gives 0, and
        ' 2105 gives 99.
        If dt.Year < MIN_YEAR Then
            prm.Year = 0
        ElseIf dt.Year > MAX_YEAR Then
            prm.Year = 99
        Else
            prm.Year = CByte(dt.Year - BIAS_YEAR)
        End If
        prm.Month = CByte(dt.Month)
        prm.Day = CByte(dt.Day)
        prm.Hour = CByte(dt.Hour)
        prm.Min = CByte(dt.Minute)
        prm.Sec = CByte(dt.Second)

        ' Only a result of 0 counts as success; any other code shows the failure message.
        Dim err As Integer = Common.ParamAcc.SetParameter(SelectedDisk, prm, MaintenanceMode)
        If (err = 0) Then
            MessageBox.Show(My.Resources.MsgComplete, My.Resources.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(My.Resources.MsgFailure, My.Resources.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub picbLogo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picbLogo.Paint
        Using iat As New Imaging.ImageAttributes
            ' The top-left pixel's color is both the low and the high color key, so every pixel of
            ' exactly that color is left undrawn, letting the background show through.
            iat.SetColorKey(Me.Logo.GetPixel(0, 0), Me.Logo.GetPixel(0, 0))
            ' The logo is drawn unscaled at its own size from the box's top-left corner.
            e.Graphics.DrawImage(Me.Logo, New Rectangle(0, 0, Me.Logo.Width, Me.Logo.Height), 0, 0, _
                Me.Logo.Width, Me.Logo.Height, GraphicsUnit.Pixel, iat)
        End Using
    End Sub

    Private Sub btnFmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFmt.Click

        ' The form handle is passed along with the selected drive.
        Dim errno As Integer = DiskFormat(Me.Handle, SelectedDisk)

        ' Only code -12 gets a message; every other result, including success, ends silently.
        If errno = -12 Then
            MessageBox.Show(My.Resources.MsgNoDevice, My.Resources.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
End Class
