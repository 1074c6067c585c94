' One test a job of the main window, each through the handlers behind its buttons, menus and timers.
Public Class JobTests

    ''' <summary>
    ''' Reads the identification through the default device code and software version, then through
    ''' a second version, an unknown device code, a missing module and a missing adapter. Each
    ''' Connect reopens the adapter and FT_Open rereads the settings, so every case starts from a
    ''' freshly opened module.
    ''' </summary>
    <Fact>
    Public Sub Identification_ShowsModuleAndItsBranches()
        ' Connect clears every DALVELIN setting except the ones it is given and lets Timer1 poll
        ' once, so these asserts see the defaults: device code 213 and software 23, shown as
        ' "2300".
        Dim f As Form1 = Connect()
        Assert.Equal("connected", f.TextBoxFTconnect.Text)
        Assert.Equal("PSR-X-T", f.TextBoxAVRconnect.Text)
        Assert.Equal("2300", f.TextBoxSoftwareVer.Text)
        Assert.True(f.StartingRetard.Visible And f.StaticAngle2.Visible)
        Assert.True(f.ButtonRead.Enabled And f.ButtonProgram.Enabled)

        ' Connect returns the same default Form1 instance, so f needs no reassignment and still
        ' reflects the latest poll.
        Connect("DALVELIN_SOFTWARE=21")
        Assert.Equal("2100", f.TextBoxSoftwareVer.Text)
        Assert.False(f.StartingRetard.Visible Or f.StaticAngle2.Visible)

        Connect("DALVELIN_DEVICE=1F5")
        Assert.Equal("not supported", f.TextBoxAVRconnect.Text)
        Assert.False(f.ButtonRead.Enabled Or f.ButtonProgram.Enabled)

        ' With no module the adapter opens, but ModuleOnLine stays false, so CTS never rises and
        ' no write gets an answer.
        Connect("DALVELIN_NO_MODULE=1")
        Assert.Equal("connected", f.TextBoxFTconnect.Text)
        Assert.Equal("not connected", f.TextBoxAVRconnect.Text)

        Connect("DALVELIN_NO_ADAPTER=1")
        Assert.Equal("not connected", f.TextBoxFTconnect.Text)
    End Sub

    ''' <summary>
    ''' The EEPROM file keeps what is programmed across the reconnect below, because FT_Open loads
    ''' it and each 'W' rewrites it.
    ''' </summary>
    <Fact>
    Public Sub ProgramThenRead_BringsTheProgrammedValuesBack()
        Dim eepFile As String = IO.Path.GetTempFileName()
        ' GetTempFileName creates the file. Deleting it makes FT_Open find nothing, so the EEPROM
        ' starts erased at &HFF instead of from an empty file.
        IO.File.Delete(eepFile)
        Dim f As Form1 = Connect("DALVELIN_EEPROM=" & eepFile)
        f.Advance.Value = -2.5D
        f.IgnRpmPoint1Map2.Value = 800
        f.IgnRpmPoint10Map2.Value = 15000
        f.TriggerMode_2.Checked = True
        f.IgnMapSw.Checked = True
        f.ButtonProgram.PerformClick()
        Assert.Equal("ok", f.LabelProgram.Text)

        ' A restart of the module: it keeps what was programmed.
        Connect("DALVELIN_EEPROM=" & eepFile)
        ' Every field is set away from its programmed value, so each assert after the read can
        ' pass only if ButtonRead restored it from the EEPROM.
        f.Advance.Value = 1
        f.IgnRpmPoint1Map2.Value = 500
        f.IgnRpmPoint10Map2.Value = 500
        f.TriggerMode_1.Checked = True
        f.IgnMapSw.Checked = False
        f.ButtonRead.PerformClick()

        Assert.Equal("ok", f.LabelRead.Text)
        Assert.Equal(-2.5D, f.Advance.Value)
        Assert.Equal(800D, f.IgnRpmPoint1Map2.Value)
        Assert.Equal(15000D, f.IgnRpmPoint10Map2.Value)
        Assert.True(f.TriggerMode_2.Checked)
        Assert.True(f.IgnMapSw.Checked)
        IO.File.Delete(eepFile)
    End Sub

    ''' <summary>
    ''' Identification succeeds first. The module is then unplugged, so the read that follows finds
    ''' a module the form still takes as connected.
    ''' </summary>
    <Fact>
    Public Sub Read_ModuleGoneAfterIdentification_ShowsErrorAndKeepsTheForm()
        Dim f As Form1 = Connect()
        f.RevLimit.Value = 9900
        Environment.SetEnvironmentVariable("DALVELIN_NO_MODULE", "1")
        ' This is called directly instead of through Connect, so ftConnectStatus and
        ' avrConnectStatus keep the values from the first poll.
        AVR_FT_Connect()

        f.ButtonRead.PerformClick()

        Assert.Equal("error", f.LabelRead.Text)
        ' A failed read must leave the form's values and its polling timer as they were.
        Assert.Equal(9900D, f.RevLimit.Value)
        Assert.True(f.Timer1.Enabled)
    End Sub

    ''' <summary>
    ''' Tests a round trip of the settings text through a file: CollectData builds avrDataString
    ''' from the form and ShowDataString puts it back.
    ''' </summary>
    <Fact>
    Public Sub SettingsFile_SavedTextOpensToTheSameForm()
        Dim f As Form1 = Connect()
        Dim zeeFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "settings.zee")
        f.StaticAngle.Value = 30.5D
        f.IgnAnglePoint10Map1.Value = 22.4D
        f.NrIgnPoints2.Value = 6
        f.StartRpm.Value = 700
        CollectData()
        IO.File.WriteAllText(zeeFile, avrDataString)

        ' These overwrite the saved values, so the asserts can only pass if ShowDataString set
        ' them from the file text.
        f.StaticAngle.Value = 10
        f.IgnAnglePoint10Map1.Value = 1
        f.NrIgnPoints2.Value = 10
        f.StartRpm.Value = 250
        avrDataString = IO.File.ReadAllText(zeeFile)
        ShowDataString()

        Assert.Equal(30.5D, f.StaticAngle.Value)
        Assert.Equal(22.4D, f.IgnAnglePoint10Map1.Value)
        Assert.Equal(6D, f.NrIgnPoints2.Value)
        Assert.Equal(700D, f.StartRpm.Value)
        IO.File.Delete(zeeFile)
    End Sub

    ''' <summary>
    ''' LiveData takes the map number from EEPROM byte 14 and sets the limiter while rpm is at least
    ''' 100 times EEPROM byte 11. The erased value 255 would put the limit at 25500 rpm. REV LIMIT
    ''' at 4000 rpm therefore requires the program to have stored 40 or less there.
    ''' </summary>
    <Fact>
    Public Sub Monitor_ShowsLiveDataAndExitResumesPolling()
        Dim f As Form1 = Connect("DALVELIN_RPM=4000", "DALVELIN_ANGLE=125")
        f.IgnitionMap.Value = 2
        f.RevLimit.Value = 4000
        f.ButtonProgram.PerformClick()

        f.ConnectToolStripMenuItem.PerformClick()
        Dim m As FormMonitor = My.Forms.FormMonitor
        Assert.False(f.Enabled)
        ' Runs one monitor poll. The angle 125 in tenths is shown as "12.5".
        Tick(m.Timer1)

        Assert.Equal("4000", m.LabelRpm.Text)
        Assert.Equal("12.5", m.LabelIgnAngle.Text)
        Assert.Equal("#2", m.LabelIgnMap.Text)
        Assert.Equal("REV LIMIT", m.LabelRevLimit.Text)

        ' Exit must dispose the monitor and give Form1 back both its input and its polling.
        m.Button_Exit.PerformClick()
        Assert.True(m.IsDisposed)
        Assert.True(f.Enabled And f.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub About_DisablesForm1UntilClosed()
        Dim f As Form1 = Connect()
        f.AboutToolStripMenuItem.PerformClick()
        Dim a As FormAbout = My.Forms.FormAbout
        Assert.False(f.Enabled)
        Assert.Equal(New Drawing.Size(200, 105), a.PictureBox1.Image.Size)

        a.Close()
        Assert.True(f.Enabled)
    End Sub

    ''' <summary>
    ''' The point count enables only that many rpm and angle fields per map. The plus and minus
    ''' buttons shift every angle of one map by 0.1, and the two trigger modes act as a pair.
    ''' </summary>
    <Fact>
    Public Sub MapEditing_PointsShiftsAndTriggerModes()
        Dim f As Form1 = Connect()
        f.NrIgnPoints1.Value = 6
        Assert.True(f.IgnRpmPoint6Map1.Enabled And f.IgnAnglePoint6Map1.Enabled)
        Assert.False(f.IgnRpmPoint7Map1.Enabled Or f.IgnAnglePoint10Map1.Enabled)
        f.NrIgnPoints2.Value = 4
        Assert.False(f.IgnRpmPoint5Map2.Enabled Or f.IgnAnglePoint5Map2.Enabled)
        Assert.True(f.IgnRpmPoint4Map2.Enabled)

        f.IgnAnglePoint1Map1.Value = 12.3D
        f.IgnAnglePoint10Map1.Value = 5D
        f.ButtonPlusIgn1.PerformClick()
        Assert.Equal(12.4D, f.IgnAnglePoint1Map1.Value)
        Assert.Equal(5.1D, f.IgnAnglePoint10Map1.Value)
        f.IgnAnglePoint1Map2.Value = 12.3D
        f.IgnAnglePoint10Map2.Value = 5D
        f.ButtonMinusIgn2.PerformClick()
        Assert.Equal(12.2D, f.IgnAnglePoint1Map2.Value)
        Assert.Equal(4.9D, f.IgnAnglePoint10Map2.Value)

        f.TriggerMode_1.Checked = True
        Assert.False(f.TriggerMode_2.Checked)
        f.TriggerMode_1.Checked = False
        Assert.True(f.TriggerMode_2.Checked)
    End Sub

End Class
