' A yes/no dialog that styles itself from the Gamehelper theme settings on load, and returns Yes
' or No through DialogResult.
Imports MaterialSkin
Public Class FrmYesNo
    Private Sub FrmYesNo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SkinManager.AddFormToManage(Me)
        If Not Gamehelper.MySettingsThemeDark Then SkinManager.Theme = MaterialSkinManager.Themes.LIGHT Else SkinManager.Theme = MaterialSkinManager.Themes.DARK
        ' The dull setting changes only the second scheme colour from Teal700 to Grey800.
        If Not Gamehelper.MySettingsThemeDull Then SkinManager.ColorScheme = New ColorScheme(Primary.Teal700, Primary.Teal700, Primary.Teal700, Accent.TealA700, TextShade.WHITE) Else SkinManager.ColorScheme = New ColorScheme(Primary.Teal700, Primary.Grey800, Primary.Teal700, Accent.TealA700, TextShade.WHITE)
    End Sub


    Private Sub Yes_Click(sender As Object, e As EventArgs) Handles Yes.Click
        ' When the form is shown modally, setting DialogResult closes it and hands this value to
        ' the caller.
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub No_Click(sender As Object, e As EventArgs) Handles No.Click
        Me.DialogResult = DialogResult.No
    End Sub
End Class
