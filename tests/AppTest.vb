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
        Open(settings)
        Form.Show()
        Pump(100)
        Return Form
    End Function

    ''' <summary>Stores the settings and creates the main window without showing it.</summary>
    Protected Sub Open(ParamArray settings() As String)
        If settings.Length > 0 Then
            Using key = Registry.CurrentUser.CreateSubKey(KeyPath)
                For i = 0 To settings.Length - 1 Step 2
                    key.SetValue(settings(i), settings(i + 1))
                Next
            End Using
        End If
        Form = Thief_Buddy.My.MyProject.Forms.Gamehelper
    End Sub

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
    ''' Answers the next message dialogs that open by clicking the named buttons in turn; the list
    ''' gets the caption, the message and the background colour of each.
    ''' </summary>
    Protected Shared Function Answer(ParamArray buttons() As String) As List(Of Object)
        Dim seen As New List(Of Object)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso (TypeOf f Is FrmOK OrElse TypeOf f Is FrmYesNo))
                If dialog Is Nothing Then Exit Sub
                seen.AddRange({dialog.Controls("Caption").Text, dialog.Controls("Message").Text, dialog.BackColor})
                If seen.Count = 3 * buttons.Length Then timer.Dispose()
                DirectCast(dialog.Controls(buttons(seen.Count \ 3 - 1)), Button).PerformClick()
            End Sub
        timer.Start()
        Return seen
    End Function

    ''' <summary>Raises a control's event through its protected On... method, as a mouse would.</summary>
    Protected Shared Sub Raise(control As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>An FM folder holding a .mis file, below the test's folder.</summary>
    Protected Function MakeFM(name As String) As String
        Dim folder = Path.Combine(Temp, name)
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "miss1.mis"), "")
        Return folder
    End Function

    ''' <summary>Another process writes quick.sav, as the game does.</summary>
    Protected Sub GameWrites(fm As String)
        Using game = Process.Start("sh", "-c ""date +%N > '" & Path.Combine(Temp, fm, "saves", "quick.sav") & "'""")
            game.WaitForExit()
        End Using
    End Sub

    ''' <summary>Selects the page, so that its controls store what they change.</summary>
    Protected Sub Page(tab As TabPage)
        Form.TABBER.SelectedTab = tab
        Pump(50)
    End Sub

    ''' <summary>Closes the main window; the program's timers outlive it, so they are stopped too.</summary>
    Protected Sub CloseWindow()
        If Form IsNot Nothing Then
            Form.TimerTickval.Stop()
            Form.TimerClose.Stop()
        End If
        Thief_Buddy.My.MyProject.Forms.Gamehelper = Nothing
        Pump(50)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseWindow()
        Try
            Directory.Delete(Temp, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
