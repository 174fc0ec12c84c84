Imports System.Reflection

Public Class MonitorTests
    Inherits AppTest

    Private Function Backups(fm As String) As String()
        Dim folder = Path.Combine(Temp, "backups", fm)
        Return If(Directory.Exists(folder), Directory.GetFiles(folder).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n).ToArray(), {})
    End Function

    ''' <summary>Writes quick.sav and waits for its backup's thumbnail, the last of its three files.</summary>
    Private Sub Quicksave(fm As String)
        Dim before = Backups(fm)
        GameWrites(fm)
        WaitFor(Function() Backups(fm).Except(before).Any(Function(n) n.EndsWith(".thumb.jpg")))
    End Sub

    <Fact>
    Public Sub EachQuicksaveIsBackedUpWithItsScreenshots()
        Start("MySettingsGamePath", MakeFM("Mission1"), "MySettingsSavePath", Path.Combine(Temp, "backups"), "MySettingsSoundChoice", "NONE")
        Form.ButtonStartMonitoring.PerformClick()
        Quicksave("Mission1")
        Dim files = Backups("Mission1")
        Assert.Equal(3, files.Length)
        Assert.Matches("^\d{4}-\d\d-\d\d @ \d\d\.\d\d\.\d\d-quick\.sav$", files(0))
        Assert.Equal({files(0) & ".jpg", files(0) & ".thumb.jpg"}, files.Skip(1))
        Using thumb = Image.FromFile(Path.Combine(Temp, "backups", "Mission1", files(2)))
            Assert.Equal(New Size(230, 132), thumb.Size)
        End Using
    End Sub

    <Fact>
    Public Sub LimitKeepsTheNewestFilesAndAMissingSoundIsReported()
        Start("MySettingsGamePath", MakeFM("Mission1"), "MySettingsSavePath", Path.Combine(Temp, "backups"),
              "MySettingsMaxSavesEnabled", "True", "MySettingsMaxSavesCount", "2", "MySettingsSoundChoice", "NONE",
              "MySettingsUserSoundPath", Path.Combine(Temp, "missing.wav"))
        Form.ButtonStartMonitoring.PerformClick()
        Quicksave("Mission1")
        Dim first = Backups("Mission1")(0)
        Pump(1100)
        Quicksave("Mission1")
        Pump(1100)
        Quicksave("Mission1")
        Assert.True(WaitFor(Function() Backups("Mission1").Length = 6 AndAlso Not Backups("Mission1").Contains(first)))

        Page(Form.Settingspage)
        Form.RadioButtonUSERSOUND.Checked = True
        Dim seen = Answer("OK")
        Pump(1100)
        GameWrites("Mission1")
        Assert.True(WaitFor(Function() seen.Count = 3))
        Assert.Equal("Cannot play media file.", seen(1))
    End Sub

    <Fact>
    Public Sub GammaLevelTwoBrightensAndALevelOutOfRangeLeavesThePicture()
        Using picture As New Bitmap(4, 4)
            picture.SetPixel(0, 0, Color.FromArgb(128, 128, 128))
            Gamehelper.ApplyGamma(picture, 6, 6, 6)
            Assert.Equal(128, picture.GetPixel(0, 0).R)
            Gamehelper.ApplyGamma(picture, 2, 2, 2)
            Assert.Equal(181, picture.GetPixel(0, 0).R)
        End Using
        Using dot As New Bitmap(1, 1)
            dot.SetPixel(0, 0, Color.FromArgb(128, 128, 128))
            Gamehelper.ApplyGamma(dot, 2, 2, 2)
            Assert.Equal(181, dot.GetPixel(0, 0).R)
        End Using
    End Sub

    Private Sub StartWith(commandLine As String)
        Open()
        GetType(Gamehelper).GetField("argv", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Form, CommandLineHelper.CreateArgs(commandLine))
        Form.Show()
        Pump(100)
    End Sub

    <Fact>
    Public Sub CommandLineSetsTheGameFolderAndTheDefaultBackupsFolder()
        Dim fm = MakeFM("My Mission")
        StartWith("""Thief Buddy.exe"" """ & fm & """")
        Assert.Equal(fm, Setting("MySettingsGamePath"))
        Assert.Equal(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Documents", "Thief Buddy Saves"), Setting("MySettingsSavePath"))
        Page(Form.Settingspage)
        Assert.True(Form.Label1.Visible)
        Assert.Equal("START / STOP QUICKSAVE BACKUP MONITOR", Form.ButtonStartMonitoring.Text)
        CloseWindow()

        StartWith("""Thief Buddy.exe"" """ & fm & """ -StartWatch")
        Assert.Equal("QUICKSAVE MONITORING IS ON.....", Form.ButtonStartMonitoring.Text)
    End Sub

    <Fact>
    Public Sub CreateArgsSplitsAsTheCommandLineIsWritten()
        Assert.Equal({"a.exe", "C:\Documents and Settings\x", "-startwatch"}, CommandLineHelper.CreateArgs("a.exe  ""C:\Documents and Settings\x""   -startwatch "))
        Assert.Equal({"ab""c", "d"}, CommandLineHelper.CreateArgs("ab""""c d"))
        Assert.Empty(CommandLineHelper.CreateArgs("   "))
        Assert.Equal({"a", "b c d"}, CommandLineHelper.CreateArgs("a ""b c d"))
    End Sub

    <Fact>
    Public Sub SecondLaunchHandsItsArgumentsToTheRunningWindow()
        Start("MySettingsSavePath", Path.Combine(Temp, "backups"))
        Dim fm = MakeFM("Other")
        Form.NewArgumentsReceived({fm})
        Assert.Equal(fm, Form.TextMissionRootLocation.Text)
        Assert.Equal("START / STOP QUICKSAVE BACKUP MONITOR", Form.ButtonStartMonitoring.Text)
        Form.NewArgumentsReceived({MakeFM("Mission1"), "-startwatch"})
        Form.NewArgumentsReceived({fm, "-startwatch"})
        Assert.Equal("QUICKSAVE MONITORING IS ON.....", Form.ButtonStartMonitoring.Text)
        Assert.Equal(fm, Setting("MySettingsGamePath"))
        GameWrites("Mission1")
        Pump(1500)
        Assert.Empty(Directory.GetFiles(Path.Combine(Temp, "backups"), "*", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub TimedSavesTickUntilSwitchedToOnDemandAndReachTheForegroundCheckAtThePeriod()
        Start("MySettingsGamePath", MakeFM("Mission1"), "MySettingsSavePath", Temp, "MySettingsTimedSaves", "True", "MySettingsTimedSavesPeriod", "15")
        Form.ButtonStartMonitoring.PerformClick()
        Assert.True(Form.TimerTickval.Enabled)
        Assert.True(WaitFor(Function() Form.Tickval >= 1, 2500))
        Page(Form.Settingspage)
        Form.RadioButtonOnDemand.Checked = True
        Assert.True(WaitFor(Function() Not Form.TimerTickval.Enabled, 2500))
        Assert.Equal(0, Form.Tickval)

        ' At the period the tick asks user32 for the foreground process, which exists only on Windows.
        Form.RadioButtonTimed.Checked = True
        Assert.True(Form.TimerTickval.Enabled)
        Dim thrown As Exception = Nothing
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(s, e) thrown = e.Exception
        AddHandler Application.ThreadException, handler
        Form.Tickval = 14
        Try
            WaitFor(Function() thrown IsNot Nothing, 2500)
        Catch ex As Exception
            thrown = ex
        End Try
        RemoveHandler Application.ThreadException, handler
        Assert.Contains("GetActiveProcess", thrown.StackTrace)
    End Sub

    <Fact>
    Public Sub BindSendsAltSOrALoneRightCtrl()
        Start()
        Dim keys As New StringWriter()
        Dim console = System.Console.Out
        System.Console.SetOut(keys)
        Dim bind = GetType(Gamehelper).GetMethod("RunInputSimulator", BindingFlags.NonPublic Or BindingFlags.Instance)
        bind.Invoke(Form, Nothing)
        Page(Form.Settingspage)
        Form.CheckRCTRL.Checked = True
        bind.Invoke(Form, Nothing)
        System.Console.SetOut(console)
        Assert.Equal({"KeyDown LMENU", "KeyPress VK_S", "KeyUp LMENU", "KeyDown RCONTROL", "KeyUp RCONTROL"},
                     keys.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
    End Sub
End Class
