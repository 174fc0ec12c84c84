Public Class RestorerTests
    Inherits AppTest

    Private Backups As String

    ''' <summary>An FM with a quick.sav and, in its backup folder, one backup of each given time.</summary>
    Private Function FMWithBackups(ParamArray times() As String) As String
        Dim fm = MakeFM("Mission1")
        Directory.CreateDirectory(Path.Combine(fm, "saves"))
        File.WriteAllText(Path.Combine(fm, "saves", "quick.sav"), "now")
        Backups = Path.Combine(Temp, "backups", "Mission1")
        Directory.CreateDirectory(Backups)
        For Each time In times
            Dim name = Path.Combine(Backups, time & "-quick.sav")
            File.WriteAllText(name, "saved " & time)
            Using picture As New Bitmap(230, 132)
                picture.Save(name & ".jpg")
                picture.Save(name & ".thumb.jpg")
            End Using
        Next
        Return fm
    End Function

    Private Function Captions() As String()
        Return Form.ThumbsListViewer.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub RestorerListsOneCaptionedThumbnailPerBackupInTheSetOrder()
        Dim fm = FMWithBackups("2026-01-02 @ 10.00.00", "2026-01-01 @ 09.00.00")
        Start("MySettingsGamePath", fm, "MySettingsSavePath", Path.Combine(Temp, "backups"))
        Page(Form.Restorerpage)
        Assert.Equal({"2026-01-01 @ 09.00.00-quick.sav", "2026-01-02 @ 10.00.00-quick.sav"}, Captions())
        Assert.Equal(2, Form.ThumbsListViewer.LargeImageList.Images.Count)
        CloseWindow()

        Start("MySettingsGamePath", fm, "MySettingsSavePath", Path.Combine(Temp, "backups"), "MySettingsSortOrderdesc", "True")
        Page(Form.Restorerpage)
        Assert.Equal({"2026-01-02 @ 10.00.00-quick.sav", "2026-01-01 @ 09.00.00-quick.sav"}, Captions())
    End Sub

    ''' <summary>Whether a sound was played since the last call: it opens the file sink of tests/run.sh.</summary>
    Private Function Played() As Boolean
        Dim raw = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "sound.raw")
        Dim opened = WaitFor(Function() File.Exists(raw), 2000)
        File.Delete(raw)
        Return opened
    End Function

    Private Sub PreviewAndRestore()
        Page(Form.Restorerpage)
        Form.ThumbsListViewer.Items(0).Selected = True
        Raise(Form.ThumbsListViewer, "OnDoubleClick", EventArgs.Empty)
        Assert.True(Form.ThumbsBox.Visible)
        Assert.Equal("2026-01-01 @ 09.00.00", Form.labeltime.Text)
        Raise(Form.ThumbsBox, "OnDoubleClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub RestorePutsTheBackupBackWithoutBackingItUpAgain()
        Dim fm = FMWithBackups("2026-01-01 @ 09.00.00")
        Start("MySettingsGamePath", fm, "MySettingsSavePath", Path.Combine(Temp, "backups"), "MySettingsSoundChoice", "NONE")
        Form.ButtonStartMonitoring.PerformClick()
        Played()
        PreviewAndRestore()
        Assert.Equal("saved 2026-01-01 @ 09.00.00", File.ReadAllText(Path.Combine(fm, "saves", "quick.sav")))
        Assert.Equal(New Size(24, 14), Form.ThumbsBox.Image.Size)
        Pump(2000)
        Assert.Equal(3, Directory.GetFiles(Backups).Length)
        Assert.True(Played())

        Raise(Form.ThumbsBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        Assert.False(Form.ThumbsBox.Visible)
        Assert.False(Form.labeltime.Visible)
    End Sub

    <Fact>
    Public Sub RestoreIsSilentWithRestoreSoundOff()
        Dim fm = FMWithBackups("2026-01-01 @ 09.00.00")
        Start("MySettingsGamePath", fm, "MySettingsSavePath", Path.Combine(Temp, "backups"), "MySettingsRestoreSound", "False")
        Played()
        PreviewAndRestore()
        Assert.False(Played())
        Assert.Equal("saved 2026-01-01 @ 09.00.00", File.ReadAllText(Path.Combine(fm, "saves", "quick.sav")))
    End Sub
End Class
