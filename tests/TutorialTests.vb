Public Class TutorialTests
    Inherits FormTest

    <Fact>
    Public Sub NextAndBackWalkTheFiveStepsAndHowToUseOpensThemAgain()
        Dim form As MainForm = OpenForm(tutorialSeen:=False)
        Raise(form.previousStepButton, "OnClick", EventArgs.Empty)
        Assert.Equal(AppLogic.Translate(StringTable.Code2009), form.descriptionLabel.Text)
        Assert.False(form.previousStepButton.Visible)

        For Each stepText As String In {StringTable.Code2010, StringTable.Code2011, StringTable.Code2012}
            form.nextStepButton2.PerformClick()
            Assert.Equal(AppLogic.Translate(stepText), form.descriptionLabel.Text)
            Assert.NotNull(form.statusPictureBox.Image)
            Assert.True(form.previousStepButton.Visible)
        Next
        form.nextStepButton2.PerformClick()
        Assert.Equal(AppLogic.Translate(StringTable.Code2014), form.descriptionLabel.Text)
        Assert.Null(form.statusPictureBox.Image)
        Assert.False(form.tutorialHeadingLabel.Visible)

        form.previousStepButton.PerformClick()
        Assert.Equal(AppLogic.Translate(StringTable.Code2012), form.descriptionLabel.Text)
        form.nextStepButton2.PerformClick()
        form.nextStepButton2.PerformClick()
        Assert.True(form.dropPanel.Visible)
        Assert.False(form.tutorialPanel.Visible)

        form.settingsNavButton.PerformClick()
        ClickLink(form.tutorialLink)
        Assert.True(form.tutorialPanel.Visible)
        Assert.False(form.settingsPanel.Visible)
        Assert.Equal(AppLogic.Translate(StringTable.Code2009), form.descriptionLabel.Text)
        Assert.False(form.previousStepButton.Visible)
    End Sub

End Class
