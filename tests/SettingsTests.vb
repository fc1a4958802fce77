Public Class SettingsTests
    Inherits FormTest

    <Fact>
    Public Sub SettingsAreRememberedAndApplyTogglesTheSendToShortcut()
        Dim form As MainForm = OpenForm()
        form.levelTrackBar.Value = 7
        Raise(form.levelTrackBar, "OnScroll", EventArgs.Empty)
        Assert.Equal("7", form.trackValueLabel.Text)
        form.shutdownCheckBox.Checked = True
        form.startupCheckBox.Checked = True
        form.modeOption4.Checked = True
        form.settingsNavButton.PerformClick()
        form.saveSettingsButton.PerformClick()
        Assert.True(form.dropPanel.Visible)
        Assert.Contains(Application.ExecutablePath, File.ReadAllText(Shortcut))
        form.Close()

        Dim again As MainForm = OpenForm()
        Assert.Equal(7, again.levelTrackBar.Value)
        Assert.Equal("7", again.trackValueLabel.Text)
        Assert.True(again.shutdownCheckBox.Checked)
        Assert.True(again.startupCheckBox.Checked)
        Assert.True(again.modeOption4.Checked)
        Assert.False(again.modeOption1.Checked)

        again.startupCheckBox.Checked = False
        again.settingsNavButton.PerformClick()
        again.saveSettingsButton.PerformClick()
        Assert.False(File.Exists(Shortcut))
    End Sub

End Class
