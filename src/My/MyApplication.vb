' When a later instance of the app is launched, its command-line arguments are handed to the
' running main form, but only when that form is a Gamehelper.
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_StartupNextInstance(sender As Object, e As StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            Dim frm As Form = My.Application.MainForm
            ' This compares exact types, so a subclass of Gamehelper would not match.
            If frm.GetType() Is GetType(Global.Thief_Buddy.Gamehelper) Then
                DirectCast(frm, Global.Thief_Buddy.Gamehelper).NewArgumentsReceived(e.CommandLine.ToArray())
            End If
        End Sub
    End Class
End Namespace
