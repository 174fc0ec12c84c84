Imports System.Drawing.Imaging
Imports System.IO
Imports System.Media
Imports System.Runtime.InteropServices
Imports WindowsInput
Imports WindowsInput.Native
Imports MaterialSkin
Imports MaterialSkin.Controls
Imports Microsoft.Win32
Imports System.Security.Permissions

Partial Public Class Gamehelper
    Inherits MaterialSkin.Controls.MaterialForm

    Private Sub Gamehelper_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim fvi As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)
        LabelVersionNumber.Text = "A multiple quicksave backup utility for Thief1 / Thief2  (v" + fvi.FileVersion + " - by LandaNia 2023)"
        Splash.Start()
        Dim skinManager As MaterialSkinManager = MaterialSkinManager.Instance
        skinManager.AddFormToManage(Me)
        skinManager.Theme = MaterialSkinManager.Themes.DARK
        skinManager.ColorScheme = New ColorScheme(Primary.Teal700, Primary.Teal700, Primary.Teal700, Accent.Teal700, TextShade.WHITE)

        ' These defaults match the fallbacks passed to GetValue below. They are also the values
        ' written when the settings key does not exist yet.
        MySettingsGamePath = ""
        MySettingsSavePath = ""
        MySettingsSoundChoice = ""
        MySettingsUserSoundPath = ""
        MySettingsFolderDelete = ""
        MySettingsVolBarLevel = 0
        MySettingsTimedSavesPeriod = 1800
        MySettingsGammaAdjust = 1
        MySettingsMaxSavesCount = "50"
        MySettingsTimedSaves = False
        MySettingsSortOrderdesc = False
        MySettingsLockFolder = False
        MySettingsMaxSavesEnabled = False
        MySettingsAlternateBind = False
        MySettingsRestoreSound = True
        MySettingsThemeDark = True
        MySettingsThemeDull = False
        MySettingsRestoreRemain = False

        Dim registrykey As RegistryKey = Nothing
        Try
            If My.Computer.Registry.CurrentUser.OpenSubKey("Software\IxneZa\Thief Buddy\User Settings") IsNot Nothing Then
                registrykey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\IxneZa\Thief Buddy\User Settings", True)
                MySettingsGamePath = CStr(registrykey.GetValue("MySettingsGamePath", ""))
                MySettingsSavePath = CStr(registrykey.GetValue("MySettingsSavePath", ""))
                MySettingsSoundChoice = CStr(registrykey.GetValue("MySettingsSoundChoice", ""))
                MySettingsUserSoundPath = CStr(registrykey.GetValue("MySettingsUserSoundPath", ""))
                MySettingsFolderDelete = CStr(registrykey.GetValue("MySettingsFolderDelete", ""))
                MySettingsVolBarLevel = CInt(registrykey.GetValue("MySettingsVolBarLevel", 0))
                MySettingsTimedSavesPeriod = CInt(registrykey.GetValue("MySettingsTimedSavesPeriod", 1800))
                MySettingsGammaAdjust = CInt(registrykey.GetValue("MySettingsGammaAdjust", 1))
                MySettingsMaxSavesCount = CStr(registrykey.GetValue("MySettingsMaxSavesCount", "50"))
                MySettingsTimedSaves = CBool(registrykey.GetValue("MySettingsTimedSaves", False))
                MySettingsSortOrderdesc = CBool(registrykey.GetValue("MySettingsSortOrderdesc", False))
                MySettingsLockFolder = CBool(registrykey.GetValue("MySettingsLockFolder", False))
                MySettingsMaxSavesEnabled = CBool(registrykey.GetValue("MySettingsMaxSavesEnabled", False))
                MySettingsAlternateBind = CBool(registrykey.GetValue("MySettingsAlternateBind", False))
                MySettingsRestoreSound = CBool(registrykey.GetValue("MySettingsRestoreSound", True))
                MySettingsThemeDark = CBool(registrykey.GetValue("MySettingsThemeDark", True))
                MySettingsThemeDull = CBool(registrykey.GetValue("MySettingsThemeDull", False))
                MySettingsRestoreRemain = CBool(registrykey.GetValue("MySettingsRestoreRemain", False))
            Else
                ' On first run, every setting is stored as a string value. The CInt and CBool
                ' calls above convert them back on later runs.
                registrykey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\IxneZa\Thief Buddy\User Settings", True)
                registrykey.SetValue("MySettingsGamePath", MySettingsGamePath, RegistryValueKind.String)
                registrykey.SetValue("MySettingsSavePath", MySettingsSavePath, RegistryValueKind.String)
                registrykey.SetValue("MySettingsSoundChoice", MySettingsSoundChoice, RegistryValueKind.String)
                registrykey.SetValue("MySettingsUserSoundPath", MySettingsUserSoundPath, RegistryValueKind.String)
                registrykey.SetValue("MySettingsFolderDelete", MySettingsFolderDelete, RegistryValueKind.String)
                registrykey.SetValue("MySettingsVolBarLevel", CStr(MySettingsVolBarLevel), RegistryValueKind.String)
                registrykey.SetValue("MySettingsTimedSavesPeriod", CStr(MySettingsTimedSavesPeriod), RegistryValueKind.String)
                registrykey.SetValue("MySettingsGammaAdjust", CStr(MySettingsGammaAdjust), RegistryValueKind.String)
                registrykey.SetValue("MySettingsMaxSavesCount", MySettingsMaxSavesCount, RegistryValueKind.String)
                registrykey.SetValue("MySettingsTimedSaves", CStr(MySettingsTimedSaves), RegistryValueKind.String)
                registrykey.SetValue("MySettingsSortOrderdesc", CStr(MySettingsSortOrderdesc), RegistryValueKind.String)
                registrykey.SetValue("MySettingsLockFolder", CStr(MySettingsLockFolder), RegistryValueKind.String)
                registrykey.SetValue("MySettingsMaxSavesEnabled", CStr(MySettingsMaxSavesEnabled), RegistryValueKind.String)
                registrykey.SetValue("MySettingsAlternateBind", CStr(MySettingsAlternateBind), RegistryValueKind.String)
                registrykey.SetValue("MySettingsRestoreSound", CStr(MySettingsRestoreSound), RegistryValueKind.String)
                registrykey.SetValue("MySettingsThemeDark", CStr(MySettingsThemeDark), RegistryValueKind.String)
                registrykey.SetValue("MySettingsThemeDull", CStr(MySettingsThemeDull), RegistryValueKind.String)
                registrykey.SetValue("MySettingsRestoreRemain", CStr(MySettingsRestoreRemain), RegistryValueKind.String)
            End If
        Finally
            registrykey?.Close()
        End Try

        SwitchRemain.Checked = MySettingsRestoreRemain

        If Not MySettingsThemeDark Then
            skinManager.Theme = MaterialSkinManager.Themes.LIGHT
            SwitchDarkMode.CheckState = CheckState.Unchecked
        Else
            skinManager.Theme = MaterialSkinManager.Themes.DARK
            SwitchDarkMode.CheckState = CheckState.Checked
        End If

        If Not MySettingsThemeDull Then
            skinManager.ColorScheme = New ColorScheme(Primary.Teal700, Primary.Teal700, Primary.Teal700, Accent.Teal700, TextShade.WHITE)
            SwitchDullMode.CheckState = CheckState.Unchecked
        Else
            skinManager.ColorScheme = New ColorScheme(Primary.Teal700, Primary.Grey800, Primary.Teal700, Accent.Teal700, TextShade.WHITE)
            SwitchDullMode.CheckState = CheckState.Checked
        End If

        MySoundpath.Text = MySettingsUserSoundPath
        VolBar.Value = MySettingsVolBarLevel

        ' An empty sound choice is stored as "BEEP". A value not listed below only checks the
        ' no-sound radio and leaves the other sound controls as designed.
        If MySettingsSoundChoice = "" Then Setreg("MySettingsSoundChoice", "BEEP")

        Select Case MySettingsSoundChoice
            Case "NONE"
                RadioButtonNOSOUND.Checked = True
                BrowseSoundPath.Enabled = False
                TestWinNotifySound.Enabled = False
                MySoundpath.Enabled = False
                VolBar.Enabled = False
            Case "BEEP"
                RadioButtonWINSOUND.Checked = True
                TestWinNotifySound.Enabled = True
                BrowseSoundPath.Enabled = False
                MySoundpath.Enabled = False
                VolBar.Enabled = False
            Case "USER"
                RadioButtonUSERSOUND.Checked = True
                TestWinNotifySound.Enabled = False
                BrowseSoundPath.Enabled = True
                VolBar.Enabled = True
                MySoundpath.Enabled = True
            Case Else
                RadioButtonNOSOUND.Checked = True
        End Select

        Select Case MySettingsRestoreSound
            Case False
                CheckRestoreSound.CheckState = CheckState.Unchecked
            Case True
                CheckRestoreSound.CheckState = CheckState.Checked
        End Select

        ButtonStartMonitoring.Icon = Nothing

        TimedSaves = MySettingsTimedSaves

        If TimedSaves Then
            RadioButtonTimed.Checked = True
        Else
            RadioButtonOnDemand.Checked = True
        End If

        ' Combo items must stay in this order: 15 is index 0 and 1800 is index 8. A stored period
        ' not listed leaves the selection unchanged.
        If MySettingsTimedSavesPeriod <> 0 Then
            Select Case MySettingsTimedSavesPeriod
                Case 15
                    ComboSavePeriod.SelectedIndex = 0
                Case 60
                    ComboSavePeriod.SelectedIndex = 1
                Case 120
                    ComboSavePeriod.SelectedIndex = 2
                Case 180
                    ComboSavePeriod.SelectedIndex = 3
                Case 300
                    ComboSavePeriod.SelectedIndex = 4
                Case 600
                    ComboSavePeriod.SelectedIndex = 5
                Case 900
                    ComboSavePeriod.SelectedIndex = 6
                Case 1200
                    ComboSavePeriod.SelectedIndex = 7
                Case 1800
                    ComboSavePeriod.SelectedIndex = 8
            End Select
        End If

        Desc = MySettingsSortOrderdesc
        If Desc Then
            RadioDESC.Checked = True
        Else
            RadioASC.Checked = True
        End If

        Select Case MySettingsAlternateBind
            Case False
                CheckRCTRL.Checked = False
            Case True
                CheckRCTRL.Checked = True
        End Select

        Select Case MySettingsLockFolder
            Case False
                UserFolderLOCK.Checked = False
                TextMySavePath.Enabled = True
                ButtonBrowseSaveDestination.Enabled = True
            Case True
                UserFolderLOCK.Checked = True
                TextMySavePath.Enabled = False
                ButtonBrowseSaveDestination.Enabled = False
        End Select

        Count = 6
        Tickval = 0

        ' A folder deletion left pending in the settings is carried out at startup by sending it
        ' to the Recycle Bin. The Finally block clears the setting even when the delete fails, so
        ' a failed delete is not retried on the next start.
        If MySettingsFolderDelete <> "" Then
            Try
                Microsoft.VisualBasic.FileIO.FileSystem.DeleteDirectory(MySettingsFolderDelete, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
            Catch ex As Exception

            Finally
                Setreg("MySettingsFolderDelete", "")
            End Try
        End If

        GammaAdjustLevel = MySettingsGammaAdjust

        Select Case MySettingsMaxSavesEnabled
            Case False
                CheckBoxLimitMaxSaves.CheckState = CheckState.Unchecked
            Case True
                CheckBoxLimitMaxSaves.CheckState = CheckState.Checked
        End Select

        ' Values are compared as text, so "050" passes the numeric check but matches no case.
        ' Index order runs 2 to 10 at 0 to 8, then 15, 20, 30 and 50 at 9 to 12.
        If CInt(MySettingsMaxSavesCount) > 0 Then
            Select Case MySettingsMaxSavesCount
                Case "2"
                    ComboBoxMaxSaves.SelectedIndex = 0
                Case "3"
                    ComboBoxMaxSaves.SelectedIndex = 1
                Case "4"
                    ComboBoxMaxSaves.SelectedIndex = 2
                Case "5"
                    ComboBoxMaxSaves.SelectedIndex = 3
                Case "6"
                    ComboBoxMaxSaves.SelectedIndex = 4
                Case "7"
                    ComboBoxMaxSaves.SelectedIndex = 5
                Case "8"
                    ComboBoxMaxSaves.SelectedIndex = 6
                Case "9"
                    ComboBoxMaxSaves.SelectedIndex = 7
                Case "10"
                    ComboBoxMaxSaves.SelectedIndex = 8
                Case "15"
                    ComboBoxMaxSaves.SelectedIndex = 9
                Case "20"
                    ComboBoxMaxSaves.SelectedIndex = 10
                Case "30"
                    ComboBoxMaxSaves.SelectedIndex = 11
                Case "50"
                    ComboBoxMaxSaves.SelectedIndex = 12
            End Select

            ComboBoxMaxSaves.Hide()
            ComboBoxMaxSaves.Show()
        End If

        ' Only levels 1 and 2 map to the checkbox. Any other stored level keeps the checkbox as
        ' designed, but ApplyGamma still receives it.
        Select Case GammaAdjustLevel
            Case 1
                GammaAdjust.CheckState = CheckState.Unchecked
            Case 2
                GammaAdjust.CheckState = CheckState.Checked
        End Select

        Try
            ' argv(0) is taken as the executable, so argv(1) is the mission root. With two
            ' elements only the path is applied. With three, a third "-startwatch" (any case) also
            ' turns on Autostart. Any other length is ignored. A failure prints usage to the
            ' console instead of stopping the load.
            If argv IsNot Nothing Then

                Select Case argv.Length

                    Case 2
                        QuickSave_GamePath = argv(1)
                        TextMissionRootLocation.Text = QuickSave_GamePath
                        Setreg("MySettingsGamePath", QuickSave_GamePath)
                        CheckSavePath()

                    Case 3
                        QuickSave_GamePath = argv(1)
                        TextMissionRootLocation.Text = QuickSave_GamePath
                        Setreg("MySettingsGamePath", QuickSave_GamePath)
                        If LCase(argv(2)) = "-startwatch" Then Autostart = True

                        CheckSavePath()
                End Select
            End If
        Catch argex As Exception
            Console.WriteLine("Usage: " + Chr(34) + "Thief Buddy.exe" + Chr(34) + " " +
              Chr(34) + "<FMrootpath>" + Chr(34) + " <optional:> " +
              "-startwatch " + vbCrLf)
        End Try

        TextMissionRootLocation.Text = MySettingsGamePath
        TextMySavePath.Text = MySettingsSavePath

        ' Autostart clicks the button only after both text boxes are filled, because the click
        ' handler exits when either is empty.
        If Autostart Then ButtonStartMonitoring.PerformClick()

    End Sub
    ''' <summary>
    ''' Saves both text boxes before use. Backups go to a subfolder of the save root named after the
    ''' last folder of the game path. For example, a game path ending in "\FMs\Mission1" gives
    ''' "&lt;save root&gt;\Mission1".
    ''' </summary>
    Private Sub ActivateMonitor()
        Setreg("MySettingsSavePath", TextMySavePath.Text)
        Setreg("MySettingsGamePath", TextMissionRootLocation.Text)
        FMTitle = New DirectoryInfo(MySettingsGamePath).Name
        QuickSave_SavePath = Path.Combine(MySettingsSavePath, FMTitle)

        Try
            Directory.CreateDirectory(QuickSave_SavePath)
            ' When the text box already holds an absolute path, Path.Combine returns that path
            ' unchanged. A relative entry is resolved against the parent folder of the saved path,
            ' or against the saved path itself when it is a drive root, which has no parent.
            TextMySavePath.Text = Path.Combine(If(New FileInfo(MySettingsSavePath).Directory?.FullName, MySettingsSavePath), TextMySavePath.Text)
        Catch messedup As Exception
            ShowMessage("Chosen folder for your saves is not available for writing individual backup folders. Please use another " + Chr(34) + "Backups root folder" + Chr(34) + ".", "Save-folder issue", MessageBoxButtons.OK)
            Exit Sub
        End Try

        ' See if there are any .mis files in the mission folder
        ' selected. If so, it might be a level and we should set up stuff.
        Try
            ' Only a folder holding .mis files gets a "saves" subfolder and an empty quick.sav
            ' when they are missing. Other folders keep QuickSave_GamePath as it was.
            If Directory.GetFiles(MySettingsGamePath, "*.mis").Length > 0 Then
                QuickSave_GamePath = Path.Combine(MySettingsGamePath, "saves")
                Dim quicksave_file As String = QuickSave_GamePath & "\quick.sav"
                Directory.CreateDirectory(QuickSave_GamePath)
                If Not File.Exists(quicksave_file) Then File.Create(quicksave_file).Close()
            End If
        Catch ex As Exception
            ButtonStartMonitoring.Text = "START / STOP QUICKSAVE BACKUP MONITOR"
            TimerTickval.Stop()
            Tickval = 0
            ShowMessage("Game path directory issue", "Bad folder path!", MessageBoxButtons.OK)
            Exit Sub
        End Try

        ButtonStartMonitoring.Text = "QUICKSAVE MONITORING IS ON....."

        ' The timer runs only when timed saves are on and the period is non-zero.
        If MySettingsTimedSaves AndAlso (MySettingsTimedSavesPeriod <> 0) Then
            TimerTickval.Enabled = True
            TimerTickval.Start()
        End If

        ' A watcher failure resets the monitor state and then closes the whole application, not
        ' just monitoring.
        Try
            SaveWatcher()

        Catch watcher_ex As Exception

            ButtonStartMonitoring.Text = "START / STOP QUICKSAVE BACKUP MONITOR"
            TimerTickval.Stop()
            Tickval = 0
            ShowMessage("Saves watcher issue! FM needs to be Thief 1 or Thief 2, or another issue has occurred. Cannot continue! Exiting.", "Path watcher failure", MessageBoxButtons.OK)
            Application.Exit()
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' The start-up image shows for the first second, then the watermark of the colour scheme.
    ''' </summary>
    Private Sub Splash_Tick(sender As Object, e As EventArgs) Handles Splash.Tick
        Splash.Stop()
        PicLOGOmaxi.Image = If(MySettingsThemeDull, My.Resources.TBDWdull, My.Resources.TBDW)
    End Sub

    Private Sub SwitchDarkMode_CheckedChanged(sender As Object, e As EventArgs) Handles SwitchDarkMode.CheckedChanged
        If TABBER.SelectedTab IsNot Settingspage Then
            Exit Sub
        End If
        Setreg("MySettingsThemeDark", SwitchDarkMode.Checked.ToString())
        SkinManager.Theme = If(MySettingsThemeDark, MaterialSkinManager.Themes.DARK, MaterialSkinManager.Themes.LIGHT)
    End Sub

    Private Sub SwitchDullMode_CheckedChanged(sender As Object, e As EventArgs) Handles SwitchDullMode.CheckedChanged
        If TABBER.SelectedTab IsNot Settingspage Then
            Exit Sub
        End If
        Setreg("MySettingsThemeDull", SwitchDullMode.Checked.ToString())
        SkinManager.ColorScheme = New ColorScheme(Primary.Teal700, If(MySettingsThemeDull, Primary.Grey800, Primary.Teal700), Primary.Teal700, Accent.Teal700, TextShade.WHITE)
    End Sub

    Private Sub SwitchRemain_CheckedChanged(sender As Object, e As EventArgs) Handles SwitchRemain.CheckedChanged
        If TABBER.SelectedTab IsNot Restorerpage Then
            Exit Sub
        End If
        Setreg("MySettingsRestoreRemain", SwitchRemain.Checked.ToString())
    End Sub

    Private Sub FolderWarn()
        LabelFolderWarning.Visible = True
    End Sub

    Public Sub ButtonStartMonitoring_Click(sender As Object, e As EventArgs) Handles ButtonStartMonitoring.Click
        If TextMissionRootLocation.Text = "" Or TextMySavePath.Text = "" Then
            FolderWarn()
            Exit Sub
        Else
            LabelFolderWarning.Visible = False
        End If

        ' The button caption doubles as the monitoring state. This exact string must match the
        ' text set when monitoring stops, or the button will never start monitoring again.
        If ButtonStartMonitoring.Text = "START / STOP QUICKSAVE BACKUP MONITOR" Then
            ActivateMonitor()
        Else
            ButtonStartMonitoring.Text = "START / STOP QUICKSAVE BACKUP MONITOR"
            TimerTickval.Stop()
            Tickval = 0
            fsw.EnableRaisingEvents = False
        End If
    End Sub

    ''' <summary>
    ''' Only the primary screen is captured. Gamma is applied before scaling, so both images reflect
    ''' it.
    ''' </summary>
    Public Sub ScreenCopy()

        Dim Screen_Size As Rectangle = Screen.PrimaryScreen.Bounds()
        Dim AppScreen As New Bitmap(Screen_Size.Width, Screen_Size.Height, PixelFormat.Format32bppRgb)
        Dim GrabScreen As Graphics = Graphics.FromImage(AppScreen)

        GrabScreen.CopyFromScreen(0, 0, 0, 0, Screen_Size.Size,
                        CopyPixelOperation.SourceCopy)
        GrabScreen.Dispose()

        Dim current_time As String = TimeNow.ToString()

        ApplyGamma(AppScreen, GammaAdjustLevel, GammaAdjustLevel, GammaAdjustLevel)

        ' Both files share the same timestamp prefix, which pairs the preview, sized to ThumbsBox,
        ' with the fixed 230x132 thumbnail.
        Using preview = AppScreen.GetThumbnailImage(ThumbsBox.Width, ThumbsBox.Height, New Image.GetThumbnailImageAbort(Function() False), IntPtr.Zero)
            preview.Save(Path.Combine(QuickSave_SavePath, current_time + "-quick.sav.jpg"), ImageFormat.Jpeg)
        End Using
        Using thumb = AppScreen.GetThumbnailImage(230, 132, New Image.GetThumbnailImageAbort(Function() False), IntPtr.Zero)
            thumb.Save(Path.Combine(QuickSave_SavePath, current_time + "-quick.sav.thumb.jpg"), ImageFormat.Jpeg)
        End Using
        AppScreen.Dispose()

    End Sub

    ''' <summary>
    ''' Unlike argv at load, newarg(0) is already the mission root. If newarg has only one element,
    ''' reading newarg(1) throws and the method returns silently, after the path has already been
    ''' applied.
    ''' </summary>
    Public Sub NewArgumentsReceived(ByVal newarg() As String)

        Try
            QuickSave_GamePath = newarg(0)
            TextMissionRootLocation.Text = QuickSave_GamePath
            CheckSavePath()
            TextMySavePath.Text = MySettingsSavePath

            If TextMissionRootLocation.Text = "" Or TextMySavePath.Text = "" Then
                FolderWarn()
                Exit Sub
            End If

            If LCase(newarg(1)) = "-startwatch" Then
                ActivateMonitor()
            End If

        Catch argex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' With no save root set, this records "Documents\Thief Buddy Saves" under the user profile,
    ''' unchecks the folder lock and shows Label1. A root that is already set only hides Label1.
    ''' </summary>
    Private Sub CheckSavePath()

        If MySettingsSavePath = "" Then
            UserFolderLOCK.CheckState = CheckState.Unchecked
            Dim userProfileFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
            Dim defaultSavePath As String = Path.Combine(userProfileFolder, "Documents", "Thief Buddy Saves")
            Setreg("MySettingsSavePath", defaultSavePath)
            Label1.Visible = True
        Else
            Label1.Visible = False
        End If
    End Sub

End Class
