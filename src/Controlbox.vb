' Declares the WithEvents controls and timers of the Gamehelper form, a structure of two 16-bit
' fields, and user32 imports that identify the foreground window and the process that owns it.
Imports System.Runtime.InteropServices
Imports MaterialSkin
Imports MaterialSkin.Controls
Imports Microsoft.WindowsAPICodePack.Dialogs
Imports Microsoft.WindowsAPICodePack.Shell

Partial Public Class Gamehelper

    Inherits MaterialForm
    Friend WithEvents ThumbsBox As PictureBox
    Friend WithEvents MaterialLabel3 As MaterialLabel
    Friend WithEvents MaterialCard8 As MaterialCard
    Friend WithEvents PicLOGOmaxi As PictureBox
    Friend WithEvents SwitchDullMode As MaterialSwitch
    Friend WithEvents TimerWobble As Timer
    Friend WithEvents Timerpinch As Timer
    Friend WithEvents TimerTickval As Timer
    Friend WithEvents TimerClose As Timer
    Friend WithEvents Splash As Timer
    Friend WithEvents Label1 As Label
    Friend WithEvents ThumbsListViewer As ListView
    Friend WithEvents TextMySavePath As MaterialTextBox
    Friend WithEvents HelpText As RichTextBox
    Friend WithEvents ComboSavePeriod As MaterialComboBox
    Friend WithEvents ComboBoxMaxSaves As MaterialComboBox
    Friend WithEvents labeltime As MaterialLabel
    Friend WithEvents LabelVersionNumber As MaterialLabel
    Friend WithEvents SwitchRemain As MaterialSwitch
    Friend WithEvents MaterialLabel1 As MaterialLabel

    ''' <summary>
    ''' Explicit layout puts LoWord in bytes 0–1 and HiWord in bytes 2–3, the same places as the low
    ''' and high halves of a little-endian 32-bit value; both are signed, so 0xFFFF reads as -1.
    ''' </summary>
    <StructLayout(LayoutKind.Explicit)>
    Private Structure Param
        <FieldOffset(0)>
        Public LoWord As Short
        <FieldOffset(2)>
        Public HiWord As Short
    End Structure
End Class

Public NotInheritable Class NativeMethods
    <DllImport("user32.dll")>
    Public Shared Function GetForegroundWindow() As IntPtr
    End Function

    ''' <summary>
    ''' Returns the thread id and writes the owning process id into lpdwProcessId, so a handle from
    ''' GetForegroundWindow leads to the process behind the active window.
    ''' </summary>
    <DllImport("user32.dll")>
    Public Shared Function GetWindowThreadProcessId(hWnd As IntPtr, ByRef lpdwProcessId As UInteger) As UInteger
    End Function

    ''' <summary>
    ''' The private constructor stops instances of this class, which has only shared members.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
