' Keeps the working state of a save-game helper window: game and save paths, a file watcher, a
' media player, an input simulator, registry-backed settings and the tab controls built by the
' designer. Settings are stored as string values under one per-user registry key, and Setreg
' writes one value and then reloads every setting into the MySettings fields. ShowMessage shows a
' modal dialog from any thread by moving the call onto the UI thread. SetListviewIconSpacing sends
' a raw Win32 message to change how far apart a ListView's icons sit.
Imports System.Runtime.InteropServices
Imports WMPLib 'For "Playback of highlight sound "
Imports MaterialSkin
Imports MaterialSkin.Controls
Imports WindowsInput
Imports WindowsInput.Native
Imports Microsoft.WindowsAPICodePack.Shell
Imports Microsoft.WindowsAPICodePack.Shell.PropertySystem
Imports System.Security.Principal
Imports System.Threading
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Gamehelper
    Inherits MaterialSkin.Controls.MaterialForm

    Dim TimeNow As String
    Dim QuickSave_GamePath As String
    Dim QuickSave_SavePath As String
    Dim fsw As IO.FileSystemWatcher

    Dim WithEvents Player As WindowsMediaPlayer
    Dim FMTitle As String
    Dim Autostart As Boolean
    Dim selected As String 'used to store the name of the subfolder of restore location
    Dim MySavePath As String
    Dim holdoff As Boolean = False
    Dim Count As Integer
    Dim ExitButtonChosen As Boolean
    Dim isim As New InputSimulator()
    Dim GammaAdjustLevel As Integer ' Autosave gamma tweak
    Public Tickval As Integer
    Dim TimedSaves As Boolean
    Dim Desc As Boolean
    ''' <summary>
    ''' Field initializers run before the constructor body, so the argument array is built from the
    ''' full command line once for each form instance, before InitializeComponent.
    ''' </summary>
    Dim argv As String() = CommandLineHelper.CreateArgs(Environment.CommandLine)
    'Variables to host the settings read from the registry
    Dim MySettingsGamePath As String
    ''' <summary>
    ''' These fields change only inside Setreg. Until Setreg first runs they keep the type defaults
    ''' (Nothing, 0 or False), not the registry defaults used there.
    ''' </summary>
    Dim MySettingsSavePath As String
    Dim MySettingsSoundChoice As String
    Dim MySettingsUserSoundPath As String
    Dim MySettingsFolderDelete As String
    Dim MySettingsVolBarLevel As Integer
    Dim MySettingsTimedSavesPeriod As Integer
    Dim MySettingsGammaAdjust As Integer
    ''' <summary>
    ''' Unlike the other numeric settings this one stays a String, read with the default "50".
    ''' </summary>
    Dim MySettingsMaxSavesCount As String
    Dim MySettingsTimedSaves As Boolean
    Dim MySettingsSortOrderdesc As Boolean
    Dim MySettingsLockFolder As Boolean
    Dim MySettingsMaxSavesEnabled As Boolean
    Dim MySettingsAlternateBind As Boolean
    Dim MySettingsRestoreSound As Boolean
    Dim MySettingsRestoreRemain As Boolean

    ''' <summary>
    ''' Declared Friend, unlike the other settings, so code elsewhere in the assembly can read the
    ''' two theme flags.
    ''' </summary>
    Friend MySettingsThemeDark As Boolean
    Friend MySettingsThemeDull As Boolean

    Private Const LVM_FIRST As Integer = &H1000
    ''' <summary>
    ''' LVM_FIRST is &amp;H1000, so the message number is &amp;H1000 + 53 = &amp;H1035.
    ''' </summary>
    Private Const LVM_SETICONSPACING As Integer = LVM_FIRST + 53

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TABBER As MaterialSkin.Controls.MaterialTabControl
    Friend WithEvents Homepage As TabPage
    Friend WithEvents ButtonStartMonitoring As MaterialSkin.Controls.MaterialButton
    Friend WithEvents PicLOGO As PictureBox
    Friend WithEvents TextMissionRootLocation As MaterialSkin.Controls.MaterialTextBox
    Friend WithEvents ButtonBrowseSaveSource As MaterialSkin.Controls.MaterialButton
    Friend WithEvents Restorerpage As TabPage
    Friend WithEvents IconsList As ImageList
    Friend WithEvents Settingspage As TabPage
    Friend WithEvents Infopage As TabPage
    Friend WithEvents ButtonExitApp As MaterialSkin.Controls.MaterialButton
    Friend WithEvents UserFolderLOCK As MaterialSkin.Controls.MaterialSwitch
    Friend WithEvents ButtonBrowseSaveDestination As MaterialSkin.Controls.MaterialButton
    Friend WithEvents SwitchDarkMode As MaterialSkin.Controls.MaterialSwitch
    Friend WithEvents MaterialCard1 As MaterialSkin.Controls.MaterialCard
    Friend WithEvents MaterialCard2 As MaterialSkin.Controls.MaterialCard
    Friend WithEvents RadioButtonUSERSOUND As MaterialSkin.Controls.MaterialRadioButton
    Friend WithEvents RadioButtonWINSOUND As MaterialSkin.Controls.MaterialRadioButton
    Friend WithEvents RadioButtonNOSOUND As MaterialSkin.Controls.MaterialRadioButton
    Friend WithEvents MaterialCard3 As MaterialSkin.Controls.MaterialCard
    Friend WithEvents BrowseSoundPath As MaterialSkin.Controls.MaterialButton
    Friend WithEvents MySoundpath As MaterialSkin.Controls.MaterialTextBox
    Friend WithEvents TestWinNotifySound As MaterialSkin.Controls.MaterialButton
    Friend WithEvents VolBar As MaterialSkin.Controls.MaterialSlider
    Friend WithEvents MaterialCard4 As MaterialSkin.Controls.MaterialCard
    Friend WithEvents RadioButtonTimed As MaterialSkin.Controls.MaterialRadioButton
    Friend WithEvents RadioButtonOnDemand As MaterialSkin.Controls.MaterialRadioButton
    Friend WithEvents CheckBoxLimitMaxSaves As MaterialSkin.Controls.MaterialSwitch
    Friend WithEvents MaterialCard5 As MaterialSkin.Controls.MaterialCard
    Friend WithEvents CheckRCTRL As MaterialSkin.Controls.MaterialSwitch
    Friend WithEvents CheckRestoreSound As MaterialSkin.Controls.MaterialSwitch
    Friend WithEvents MaterialCard7 As MaterialSkin.Controls.MaterialCard
    Friend WithEvents RadioDESC As MaterialSkin.Controls.MaterialRadioButton
    Friend WithEvents RadioASC As MaterialSkin.Controls.MaterialRadioButton
    Friend WithEvents MaterialCard6 As MaterialSkin.Controls.MaterialCard
    Friend WithEvents MaterialLabel5 As MaterialSkin.Controls.MaterialLabel
    Friend WithEvents ButtonDeleteBackups As MaterialSkin.Controls.MaterialButton
    Friend WithEvents MaterialLabel6 As MaterialSkin.Controls.MaterialLabel
    Friend WithEvents ButtonChangeLog As MaterialSkin.Controls.MaterialButton
    Friend WithEvents ButtonAbout As MaterialSkin.Controls.MaterialButton
    Friend WithEvents ButtonSettingsOptions As MaterialSkin.Controls.MaterialButton
    Friend WithEvents ButtonAutoSaveNotes As MaterialSkin.Controls.MaterialButton
    Friend WithEvents ButtonGuide As MaterialSkin.Controls.MaterialButton
    Friend WithEvents GammaAdjust As MaterialSkin.Controls.MaterialSwitch
    Friend WithEvents LabelFolderWarning As Label

    ''' <summary>
    ''' lParam is typed as Param, a value type with LoWord and HiWord fields, so the marshaller
    ''' passes its packed pair of words as the message's lParam.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto)>
    Private Shared Function SendMessage(
       hwnd As IntPtr,
       wMsg As Integer,
       wParam As Integer,
       lParam As Param) _
          As Integer
    End Function

    ''' <summary>
    ''' Shows FrmOK or FrmYesNo modally over this window, from whichever thread asks, and returns
    ''' the answer.
    ''' </summary>
    Public Function ShowMessage(message As String, caption As String, buttons As MessageBoxButtons) As DialogResult
        ' On a worker thread the call re-enters itself through Invoke, which blocks until the UI
        ' thread has closed the dialog. Invoke returns Object, which is converted back to
        ' DialogResult on return.
        If InvokeRequired Then Return Invoke(New Func(Of DialogResult)(Function() ShowMessage(message, caption, buttons)))
        ' Only YesNo selects FrmYesNo. Every other MessageBoxButtons value, OKCancel included,
        ' gets the single-button FrmOK. Using disposes the dialog once ShowDialog returns.
        Using dialog As Form = If(buttons = MessageBoxButtons.YesNo, New FrmYesNo(), CType(New FrmOK(), Form))
            ' Both dialog forms must have direct child controls named exactly "Caption" and
            ' "Message". The name lookup returns Nothing for any other layout, and setting Text on
            ' it then throws.
            dialog.Controls("Caption").Text = caption
            dialog.Controls("Message").Text = message
            ' Passing Me makes this form the owner, so the dialog stays above it while it is open.
            Return dialog.ShowDialog(Me)
        End Using
    End Function

    ''' <summary>
    ''' cx becomes the low word and cy the high word of lParam. For example, cx=100 and cy=80 packs
    ''' to &amp;H00500064. Reading listView.Handle creates the control's window if it does not exist
    ''' yet.
    ''' </summary>
    Private Sub SetListviewIconSpacing(listView As ListView, cx As Short, cy As Short)
        SendMessage(listView.Handle, LVM_SETICONSPACING, 0, New Param With {.LoWord = cx, .HiWord = cy})
    End Sub

    ''' <summary>
    ''' Only the designer controls are built here. No settings are read, so the MySettings fields
    ''' keep their type defaults until Setreg is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every value is written as a REG_SZ string, whatever setting it holds. The reload that
    ''' follows lets the fields pick up the new value at once, without a separate read step.
    ''' </summary>
    Public Overloads Sub Setreg(ParamName As String, ParamValue As String)

        'Set named registry key to hold setting strings

        ' Open the named registry key to save multiple values
        Dim RegKeyMult As Microsoft.Win32.RegistryKey = Nothing
        ' The empty Catch swallows every failure: a registry access error, or a CInt or CBool that
        ' cannot parse a stored string. Fields assigned before the failing line keep their new
        ' values, and the rest keep their old ones.
        Try
            ' CreateSubKey opens the key for writing, and makes it again when it has gone missing.
            RegKeyMult = My.Computer.Registry.CurrentUser.CreateSubKey("Software\IxneZa\Thief Buddy\User Settings")

            'Then save values into registry one by one.
            'Remember Registry values stored as strings until extracted/parsed into other types

            RegKeyMult.SetValue(ParamName, ParamValue, Microsoft.Win32.RegistryValueKind.String)

            'Retrieve the values again from the registry including newly saved ones and set the respective variables that shadow the UI containers
            MySettingsGamePath = RegKeyMult.GetValue("MySettingsGamePath", "")
            MySettingsSavePath = RegKeyMult.GetValue("MySettingsSavePath", "")
            MySettingsSoundChoice = RegKeyMult.GetValue("MySettingsSoundChoice", "")
            MySettingsUserSoundPath = RegKeyMult.GetValue("MySettingsUserSoundPath", "")
            MySettingsFolderDelete = RegKeyMult.GetValue("MySettingsFolderDelete", "")
            ' CInt parses the stored string, for example "1800" gives 1800. A non-numeric string
            ' throws, which stops the reload at this line. Defaults are 0 for volume, 1800 for the
            ' period and 1 for gamma.
            MySettingsVolBarLevel = CInt(RegKeyMult.GetValue("MySettingsVolBarLevel", 0))
            MySettingsTimedSavesPeriod = CInt(RegKeyMult.GetValue("MySettingsTimedSavesPeriod", 1800))
            MySettingsGammaAdjust = CInt(RegKeyMult.GetValue("MySettingsGammaAdjust", 1))
            MySettingsMaxSavesCount = RegKeyMult.GetValue("MySettingsMaxSavesCount", "50")
            ' CBool turns the stored "True" or "False" text back into a Boolean. Note that
            ' RestoreSound, ThemeDark and ThemeDull default to True when missing, while the others
            ' default to False.
            MySettingsTimedSaves = CBool(RegKeyMult.GetValue("MySettingsTimedSaves", False))
            MySettingsSortOrderdesc = CBool(RegKeyMult.GetValue("MySettingsSortOrderdesc", False))
            MySettingsLockFolder = CBool(RegKeyMult.GetValue("MySettingsLockFolder", False))
            MySettingsMaxSavesEnabled = CBool(RegKeyMult.GetValue("MySettingsMaxSavesEnabled", False))
            MySettingsAlternateBind = CBool(RegKeyMult.GetValue("MySettingsAlternateBind", False))
            MySettingsRestoreSound = CBool(RegKeyMult.GetValue("MySettingsRestoreSound", True))
            MySettingsThemeDark = CBool(RegKeyMult.GetValue("MySettingsThemeDark", True))
            MySettingsThemeDull = CBool(RegKeyMult.GetValue("MySettingsThemeDull", True))
            MySettingsRestoreRemain = CBool(RegKeyMult.GetValue("MySettingsRestoreRemain", False))
        Catch ex As Exception
        Finally
            ' The null-conditional call covers CreateSubKey throwing before RegKeyMult was
            ' assigned, which leaves it Nothing.
            RegKeyMult?.Close()
        End Try
    End Sub


End Class
