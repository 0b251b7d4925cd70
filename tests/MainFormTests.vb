''' <summary>
''' Tests MainForm through its controls, reaching its private methods and fields by reflection.
''' Settings written with SetParameter are read back and passed to SetControlValue. The
''' factory-default button is checked against the indexes InitControlValue sets. The command line is
''' replaced to see which argument sets MaintenanceMode.
''' </summary>
Public Class MainFormTests

    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    Private Shared Sub CallPrivate(ByVal Form As MainForm, ByVal Name As String, ByVal ParamArray Args As Object())
        ' GetMethod returns Nothing for an unknown name, so Invoke would then throw
        ' NullReferenceException.
        GetType(MainForm).GetMethod(Name, Hidden).Invoke(Form, Args)
    End Sub

    Private Shared Function Combos(ByVal Form As MainForm) As ComboBox()
        ' This order fixes the order of every index array compared below.
        Return {Form.cbBaudrate, Form.cbLenParity, Form.cbDecimalPoint, Form.cbLineData, Form.cbMode, Form.cbIntvTime, _
                Form.cbCalendarType, Form.cbDateOrder, Form.cbRecordingMode, Form.cbShipCountry}
    End Function

    Private Shared Function Indexes(ByVal Form As MainForm) As Integer()
        Return Combos(Form).Select(Function(c) c.SelectedIndex).ToArray()
    End Function

    <Fact>
    Public Sub WrittenSettingsShowInTheForm()
        Dim Drive As String = NewDrive()
        Dim Prm As Common.ParamAcc.Parameter
        Prm.BaudRate = 4 : Prm.BitParity = 2 : Prm.DecimalPont = 1 : Prm.LineData = 3 : Prm.Buzzer = 1 : Prm.Mode = 1
        Prm.Interval = 3600 : Prm.DateTime = 1 : Prm.DateOrder = 2 : Prm.OtherCompany = 1 : Prm.RecordMode = 1 : Prm.Destination = 1
        Prm.Year = 30 : Prm.Month = 6 : Prm.Day = 7 : Prm.Hour = 8 : Prm.Min = 9 : Prm.Sec = 10
        ' In the expected bytes, 3600 = &H0E10 appears low byte first as &H10 then &HE.
        Assert.Equal(0, Common.ParamAcc.SetParameter(Drive, Prm, 1))
        ' The logger's layout: Interval is 2 bytes, little-endian, after Mode.
        Assert.Equal(New Byte() {4, 2, 1, 3, 1, 1, &H10, &HE, 1, 0, 2, 1, 1, 1, 30, 6, 7, 8, 9, 10}, _
                     File.ReadAllBytes(Path.Combine(Drive, "PARAM.DAT")))

        Dim Read As Common.ParamAcc.Parameter
        Assert.Equal(0, Common.ParamAcc.GetParameter(Drive, Read))
        Using Form As New MainForm
            Form.InitControlValue()
            CallPrivate(Form, "SetControlValue", Read)

            ' Each index equals its stored byte except cbIntvTime, where 3600 seconds maps to list
            ' index 14.
            Assert.Equal({4, 2, 1, 3, 1, 14, 1, 2, 1, 1}, Indexes(Form))
            ' A stored Buzzer and OtherCompany of 1 are expected to show as unchecked boxes.
            Assert.False(Form.chkbBuzzer.Checked)
            Assert.False(Form.chkbOtherCompany.Checked)
            ' A stored Year of 30 is expected to show as 2030.
            Assert.Equal(New DateTime(2030, 6, 7, 8, 9, 10), Form.dtpickManual.Value)
        End Using
    End Sub

    <Fact>
    Public Sub FactoryDefaultResetsTheForm()
        Using Form As New MainForm
            Form.InitControlValue()
            Dim Defaults As Integer() = Indexes(Form)
            For Each Combo As ComboBox In Combos(Form)
                ' Mirrors each selection (index i becomes Count-1-i), moving it off its default
                ' unless that sits mid-list.
                Combo.SelectedIndex = Combo.Items.Count - 1 - Combo.SelectedIndex
            Next
            Form.rbtnTimeManual.Checked = True
            Form.chkbBuzzer.Checked = False
            Form.chkbOtherCompany.Checked = False

            CallPrivate(Form, "btnFactDef_Click", Form.btnFactDef, EventArgs.Empty)

            Assert.Equal({2, 0, 2, 0, 0, 0, 0, 0, 0, 0}, Indexes(Form))
            ' Ties the button's result to the indexes InitControlValue chose.
            Assert.Equal(Defaults, Indexes(Form))
            Assert.True(Form.rbtnTimeAuto.Checked)
            Assert.True(Form.chkbBuzzer.Checked)
            Assert.True(Form.chkbOtherCompany.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub MaintenanceArgumentStartsMaintenanceMode()
        ' InternalCommandLine is not public; setting it lets MainForm_Load see the chosen
        ' arguments.
        Dim CommandLine As Reflection.PropertyInfo = GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden)
        For Each Mode As Integer In {0, 1}
            Dim Args As String() = If(Mode = 1, {"/maintenance"}, {"/other"})
            CommandLine.SetValue(Global.SOLTAVEX.My.MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)(Args))
            Using Form As New MainForm
                CallPrivate(Form, "MainForm_Load", Form, EventArgs.Empty)
                ' Only /maintenance is expected to give 1; any other argument leaves 0.
                Assert.Equal(Mode, GetType(MainForm).GetField("MaintenanceMode", Hidden).GetValue(Form))
            End Using
        Next
    End Sub

End Class
