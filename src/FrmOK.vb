' Registers this dialog with the MaterialSkin manager on load and sets its theme and color scheme
' from two shared Gamehelper settings (dark, dull); the OK button only closes it.
Imports MaterialSkin

Public Class FrmOK
    Private Sub FrmOK_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SkinManager.AddFormToManage(Me)
        If Gamehelper.MySettingsThemeDark = False Then
            Me.SkinManager.Theme = MaterialSkinManager.Themes.LIGHT
        Else
            Me.SkinManager.Theme = MaterialSkinManager.Themes.DARK
        End If

        If Gamehelper.MySettingsThemeDull = False Then
            Me.SkinManager.ColorScheme = New ColorScheme(Primary.Teal700, Primary.Teal700, Primary.Teal700, Accent.TealA700, TextShade.WHITE)
        Else
            ' The dull scheme differs from the default only in its second color, Grey800 instead
            ' of Teal700.
            Me.SkinManager.ColorScheme = New ColorScheme(Primary.Teal700, Primary.Grey800, Primary.Teal700, Accent.TealA700, TextShade.WHITE)
        End If
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Me.Close()
    End Sub
End Class
