Public Class NotesTests
    Inherits AppTest

    <Fact>
    Public Sub EachTopicButtonShowsItsTopic()
        Start()
        Page(Form.Infopage)
        For Each button In {Form.ButtonGuide, Form.ButtonAutoSaveNotes, Form.ButtonSettingsOptions, Form.ButtonChangeLog, Form.ButtonAbout}
            button.PerformClick()
            Assert.StartsWith(button.Text, Form.HelpText.Text)
        Next
    End Sub
End Class
