Public Class SettingsTests
    Inherits AppTest

    <Fact>
    Public Sub TypedGameFolderIsStoredOnLeavingTheBox()
        Start()
        Form.TextMissionRootLocation.Focus()
        Form.TextMissionRootLocation.Text = "/games/FMs/Mission1"
        Form.ButtonStartMonitoring.Focus()
        Pump(50)
        Assert.Equal("/games/FMs/Mission1", Setting("MySettingsGamePath"))
    End Sub

    <Fact>
    Public Sub TypedBackupsFolderIsStoredAndTheLockGreysItOut()
        Start()
        Page(Form.Settingspage)
        Form.TextMySavePath.Focus()
        Form.TextMySavePath.Text = "/backups"
        Form.ButtonBrowseSaveDestination.Focus()
        Pump(50)
        Assert.Equal("/backups", Setting("MySettingsSavePath"))
        Form.UserFolderLOCK.Checked = True
        Assert.False(Form.TextMySavePath.Enabled)
        Assert.False(Form.ButtonBrowseSaveDestination.Enabled)
        Assert.Equal("True", Setting("MySettingsLockFolder"))
    End Sub

    <Fact>
    Public Sub MonitoringMakesTheFoldersAndASecondClickStopsIt()
        Dim fm = MakeFM("Mission1")
        Start("MySettingsGamePath", fm, "MySettingsSavePath", Path.Combine(Temp, "backups"))
        Form.ButtonStartMonitoring.PerformClick()
        Assert.Equal("QUICKSAVE MONITORING IS ON.....", Form.ButtonStartMonitoring.Text)
        Assert.True(Directory.Exists(Path.Combine(Temp, "backups", "Mission1")))
        Assert.True(File.Exists(Path.Combine(fm, "saves", "quick.sav")))
        Form.ButtonStartMonitoring.PerformClick()
        Assert.Equal("START / STOP QUICKSAVE BACKUP MONITOR", Form.ButtonStartMonitoring.Text)
        GameWrites("Mission1")
        Pump(1500)
        Assert.Empty(Directory.GetFiles(Path.Combine(Temp, "backups", "Mission1")))
    End Sub

    <Fact>
    Public Sub MonitoringWarnsOfAnEmptyFolderAndAnUnusableOne()
        Start()
        Form.ButtonStartMonitoring.PerformClick()
        Assert.True(Form.LabelFolderWarning.Visible)
        Assert.Equal("START / STOP QUICKSAVE BACKUP MONITOR", Form.ButtonStartMonitoring.Text)

        Dim notAFolder = Path.Combine(Temp, "file.txt")
        File.WriteAllText(notAFolder, "")
        Form.TextMissionRootLocation.Text = MakeFM("Mission1")
        Form.TextMySavePath.Text = notAFolder
        Dim seen = Answer("OK")
        Form.ButtonStartMonitoring.PerformClick()
        Assert.Equal("Save-folder issue", seen(0))

        ' A drive root is usable: monitoring starts with no message.
        seen = Answer("OK")
        Form.TextMissionRootLocation.Text = MakeFM(Path.GetFileName(Temp))
        Form.TextMySavePath.Text = "/"
        Form.ButtonStartMonitoring.PerformClick()
        Directory.Delete(Path.Combine("/", Path.GetFileName(Temp)))
        Assert.Equal("QUICKSAVE MONITORING IS ON.....", Form.ButtonStartMonitoring.Text)
        Form.ButtonStartMonitoring.PerformClick()

        Form.TextMissionRootLocation.Text = Path.Combine(Temp, "missing")
        Form.TextMySavePath.Text = Path.Combine(Temp, "backups")
        Form.ButtonStartMonitoring.PerformClick()
        Assert.Equal("Bad folder path!", seen(0))
        Assert.False(Form.LabelFolderWarning.Visible)
        Assert.Equal("START / STOP QUICKSAVE BACKUP MONITOR", Form.ButtonStartMonitoring.Text)
    End Sub

    <Fact>
    Public Sub EachSettingIsStoredAtOnceAndShownAtTheNextStart()
        Dim sound = Path.Combine(Temp, "ding.wav")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ding.wav"), sound)
        Start("MySettingsUserSoundPath", sound)
        Page(Form.Settingspage)
        Form.RadioButtonNOSOUND.Checked = True
        Assert.Equal("NONE", Setting("MySettingsSoundChoice"))
        Assert.False(Form.TestWinNotifySound.Enabled)
        Form.RadioButtonWINSOUND.Checked = True
        Assert.Equal("BEEP", Setting("MySettingsSoundChoice"))
        Form.TestWinNotifySound.PerformClick()
        Form.RadioButtonUSERSOUND.Checked = True
        Assert.Equal("USER", Setting("MySettingsSoundChoice"))
        Assert.True(Form.VolBar.Enabled)
        Form.VolBar.Value = 40
        Raise(Form.VolBar, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("40", Setting("MySettingsVolBarLevel"))
        Form.RadioButtonTimed.Checked = True
        Form.ComboSavePeriod.SelectedIndex = 0
        Form.CheckRCTRL.Checked = True
        Form.CheckBoxLimitMaxSaves.Checked = True
        Form.ComboBoxMaxSaves.SelectedIndex = 0
        Form.CheckRestoreSound.Checked = False
        Form.RadioDESC.Checked = True
        Page(Form.Restorerpage)
        Form.SwitchRemain.Checked = True
        Assert.Equal({"True", "15", "True", "True", "2", "False", "True", "True"},
                     {"MySettingsTimedSaves", "MySettingsTimedSavesPeriod", "MySettingsAlternateBind", "MySettingsMaxSavesEnabled",
                      "MySettingsMaxSavesCount", "MySettingsRestoreSound", "MySettingsSortOrderdesc", "MySettingsRestoreRemain"}.Select(AddressOf Setting))
        CloseWindow()

        Start()
        Assert.True(Form.RadioButtonUSERSOUND.Checked)
        Assert.Equal(40, Form.VolBar.Value)
        Assert.True(Form.RadioButtonTimed.Checked)
        Assert.Equal(0, Form.ComboSavePeriod.SelectedIndex)
        Assert.True(Form.CheckRCTRL.Checked)
        Assert.True(Form.CheckBoxLimitMaxSaves.Checked)
        Assert.Equal(0, Form.ComboBoxMaxSaves.SelectedIndex)
        Assert.False(Form.CheckRestoreSound.Checked)
        Assert.True(Form.RadioDESC.Checked)
        Assert.True(Form.SwitchRemain.Checked)
    End Sub

    <Fact>
    Public Sub SettingChangedWhileItsPageIsNotShowingStoresNothing()
        Start()
        Form.RadioButtonNOSOUND.Checked = True
        Form.SwitchDarkMode.Checked = False
        Form.SwitchRemain.Checked = True
        Assert.Equal("BEEP", Setting("MySettingsSoundChoice"))
        Assert.Equal("True", Setting("MySettingsThemeDark"))
        Assert.Equal("False", Setting("MySettingsRestoreRemain"))
    End Sub

    <Fact>
    Public Sub DarkAndMutedSwitchesApplyAtOnceAndAreStored()
        Start()
        Page(Form.Settingspage)
        Form.SwitchDarkMode.Checked = False
        Assert.Equal("False", Setting("MySettingsThemeDark"))
        Assert.Equal(Color.FromArgb(242, 242, 242), Form.BackColor)
        Form.SwitchDullMode.Checked = True
        Assert.Equal("True", Setting("MySettingsThemeDull"))
        Assert.Equal(Color.FromArgb(&H42, &H42, &H42), Form.SkinManager.ColorScheme.DarkPrimaryColor)
        Form.SwitchDarkMode.Checked = True
        Assert.Equal(Color.FromArgb(50, 50, 50), Form.BackColor)
    End Sub

    <Fact>
    Public Sub CleanFMBackupsAsksThenDeletes()
        Dim fm = MakeFM("Mission1")
        Dim backups = Path.Combine(Temp, "backups")
        Start("MySettingsGamePath", fm, "MySettingsSavePath", backups)
        Page(Form.Settingspage)
        Dim seen = Answer("OK")
        Form.ButtonDeleteBackups.PerformClick()
        Assert.Equal("No quicksave backup folder exists for Mission1.", seen(1))

        Dim backup = Path.Combine(backups, "Mission1", "old-quick.sav")
        Directory.CreateDirectory(Path.GetDirectoryName(backup))
        File.WriteAllText(backup, "")
        seen = Answer("No")
        Form.ButtonDeleteBackups.PerformClick()
        Assert.True(File.Exists(backup))
        seen = Answer("Yes", "OK")
        Form.ButtonDeleteBackups.PerformClick()
        Assert.Equal("Backups folder deletion", seen(0))
        Assert.Equal("Deleted successfully", seen(4))
        Assert.False(File.Exists(backup))

        ' With monitoring on, cleaning from this page switches it off and on again, which makes
        ' the folder anew for the next quicksave.
        Page(Form.Homepage)
        Form.ButtonStartMonitoring.PerformClick()
        Page(Form.Settingspage)
        seen = Answer("Yes", "OK", "No")
        Form.ButtonDeleteBackups.PerformClick()
        GameWrites("Mission1")
        Dim folder = Path.GetDirectoryName(backup)
        Assert.True(WaitFor(Function() Directory.Exists(folder) AndAlso Directory.GetFiles(folder).Length = 3))
        ' The next message is the next question, so the quicksave raised none.
        Form.ButtonDeleteBackups.PerformClick()
        Assert.Equal("Backups folder deletion", seen(6))
    End Sub

    <Fact>
    Public Sub FolderLeftToDeleteIsDeletedAtTheNextStart()
        Dim leftOver = Path.Combine(Temp, "backups", "Mission1")
        Directory.CreateDirectory(leftOver)
        Start("MySettingsFolderDelete", leftOver)
        Assert.False(Directory.Exists(leftOver))
        Assert.Equal("", Setting("MySettingsFolderDelete"))
    End Sub

    <Fact>
    Public Sub ExitClosesAtOnceWhenNotMonitoring()
        Start()
        Form.ButtonExitApp.PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitWhileMonitoringCountsDownAndASecondClickCloses()
        Start("MySettingsGamePath", MakeFM("Mission1"), "MySettingsSavePath", Temp)
        Form.ButtonStartMonitoring.PerformClick()
        Form.ButtonExitApp.PerformClick()
        Assert.False(Form.IsDisposed)
        Assert.True(WaitFor(Function() Form.ButtonExitApp.Text = "Exit Now! 5"))
        Form.ButtonExitApp.PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitCountdownThatRunsOutResetsTheButton()
        Start("MySettingsGamePath", MakeFM("Mission1"), "MySettingsSavePath", Temp)
        Form.ButtonStartMonitoring.PerformClick()
        Form.ButtonExitApp.PerformClick()
        Assert.True(WaitFor(Function() Form.ButtonExitApp.Text = "Exit Now! 1"))
        Assert.True(WaitFor(Function() Form.ButtonExitApp.Text = "Exit"))
        Assert.False(Form.TimerClose.Enabled)
        Form.ButtonExitApp.PerformClick()
        Assert.False(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClickingTheSmallLogoShowsTheAuthorsMessage()
        Start()
        Dim seen = Answer("OK")
        Raise(Form.PicLOGO, "OnClick", EventArgs.Empty)
        Assert.Equal("Message from QuietPilot", seen(0))
    End Sub

    <Fact>
    Public Sub ShowMessageReturnsTheAnswerInTheStoredTheme()
        Start("MySettingsThemeDark", "False", "MySettingsThemeDull", "True")
        Dim seen = Answer("No")
        Assert.Equal(DialogResult.No, Form.ShowMessage("Sure?", "Question", MessageBoxButtons.YesNo))
        Assert.Equal({"Question", "Sure?", Color.FromArgb(242, 242, 242)}, seen)
        Assert.Equal(Color.FromArgb(&H42, &H42, &H42), Form.SkinManager.ColorScheme.DarkPrimaryColor)
        Answer("Yes")
        Assert.Equal(DialogResult.Yes, Form.ShowMessage("Sure?", "Question", MessageBoxButtons.YesNo))
    End Sub
End Class
