Public Class StartTests
    Inherits AppTest

    <Fact>
    Public Sub FirstStartStoresDefaultsAndLaterStartsShowTheStoredSettings()
        Start()
        Assert.Equal({"Start", "Restorer", "Settings", "Notes"}, Form.TABBER.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text))
        Assert.Equal("1800", Setting("MySettingsTimedSavesPeriod"))
        Assert.Equal("50", Setting("MySettingsMaxSavesCount"))
        Assert.Equal("True", Setting("MySettingsThemeDark"))
        Assert.Equal("BEEP", Setting("MySettingsSoundChoice"))
        Assert.Equal(18, Registry.CurrentUser.OpenSubKey(KeyPath).ValueCount)
        Assert.True(Form.RadioButtonWINSOUND.Checked)
        ' The start-up logo, then after a second the bright watermark (blank placeholders of their own sizes).
        Assert.Equal(New Size(20, 12), Form.PicLOGOmaxi.Image.Size)
        Assert.True(WaitFor(Function() Form.PicLOGOmaxi.Image.Size = New Size(30, 18), 3000))
        CloseWindow()

        Start("MySettingsThemeDark", "False", "MySettingsThemeDull", "True", "MySettingsTimedSaves", "True", "MySettingsTimedSavesPeriod", "60", "MySettingsSortOrderdesc", "True")
        Assert.False(Form.SwitchDarkMode.Checked)
        Assert.Equal(MaterialSkin.MaterialSkinManager.Themes.LIGHT, Form.SkinManager.Theme)
        Assert.True(Form.RadioButtonTimed.Checked)
        Assert.Equal(1, Form.ComboSavePeriod.SelectedIndex)
        Assert.True(Form.RadioDESC.Checked)
        Assert.True(WaitFor(Function() Form.PicLOGOmaxi.Image.Size = New Size(31, 18), 3000))
    End Sub
End Class
