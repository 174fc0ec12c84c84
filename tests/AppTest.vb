Imports System.Threading

''' <summary>
''' Each test gets an empty settings key and its own temporary folder, opens the program's default
''' instance of Gamehelper the way the program does, and closes it at the end.
''' </summary>
Public MustInherit Class AppTest
    Implements IDisposable

    Protected Const KeyPath As String = "Software\IxneZa\Thief Buddy\User Settings"
    Protected ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), "tb-" & Guid.NewGuid().ToString("N"))
    Protected Form As Gamehelper

    Public Sub New()
        Registry.CurrentUser.DeleteSubKeyTree(KeyPath, False)
        Directory.CreateDirectory(Temp)
    End Sub

    ''' <summary>Stores the given name and value pairs as settings, then shows the main window.</summary>
    Protected Function Start(ParamArray settings() As String) As Gamehelper
        If settings.Length > 0 Then
            Using key = Registry.CurrentUser.CreateSubKey(KeyPath)
                For i = 0 To settings.Length - 1 Step 2
                    key.SetValue(settings(i), settings(i + 1))
                Next
            End Using
        End If
        Form = Thief_Buddy.My.MyProject.Forms.Gamehelper
        Form.Show()
        Pump(100)
        Return Form
    End Function

    Protected Shared Function Setting(name As String) As String
        Using key = Registry.CurrentUser.OpenSubKey(KeyPath)
            Return CStr(key.GetValue(name))
        End Using
    End Function

    Protected Shared Sub Pump(ms As Integer)
        WaitFor(Function() False, ms)
    End Sub

    Protected Shared Function WaitFor(condition As Func(Of Boolean), Optional ms As Integer = 5000) As Boolean
        Dim until = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(10)
        Loop While Now < until
        Return False
    End Function

    ''' <summary>
    ''' Clicks the named button of the next message dialog that opens; the list gets its caption
    ''' and message.
    ''' </summary>
    Protected Shared Function Answer(button As String) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Object = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso (TypeOf f Is FrmOK OrElse TypeOf f Is FrmYesNo))
                If dialog Is Nothing Then Exit Sub
                timer.Dispose()
                seen.Add(dialog.Caption.Text)
                seen.Add(dialog.Message.Text)
                dialog.Controls(button).PerformClick()
            End Sub
        timer.Start()
        Return seen
    End Function

    ''' <summary>Selects the page, so that its controls store what they change.</summary>
    Protected Sub Page(tab As TabPage)
        Form.TABBER.SelectedTab = tab
        Pump(50)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Thief_Buddy.My.MyProject.Forms.Gamehelper = Nothing
        Pump(50)
        Try
            Directory.Delete(Temp, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
