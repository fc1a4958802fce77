Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub FirstStartOpensOnTheTutorialThenOnTheDropPanel()
        Dim first As MainForm = OpenForm(tutorialSeen:=False)
        Assert.True(first.tutorialPanel.Visible)
        Assert.False(first.dropPanel.Visible)
        Assert.Equal("Drag files and folders onto the window, or add them with Add files and Add folder.", first.descriptionLabel.Text)
        Assert.Equal(Color.White.ToArgb(), first.Icon.ToBitmap().GetPixel(8, 8).ToArgb())
        first.Close()

        Dim second As MainForm = OpenForm(tutorialSeen:=False)
        Assert.True(second.dropPanel.Visible)
        Assert.False(second.tutorialPanel.Visible)
        Assert.Equal("Drag and drop files and folders here", second.dropStatusLabel.Text)
        Assert.Equal("Settings", second.optionsTabPage.Text)
        Assert.Equal(Color.White, second.BackColor)
    End Sub

    <Fact>
    Public Sub TheTutorialComesBackAfterSixtyDays()
        AppLogic.WriteSetting("", StringTable.TutorialName, CStr(AppLogic.UnixTime() - 5184001))
        Assert.True(OpenForm(tutorialSeen:=False).tutorialPanel.Visible)
    End Sub

    <Fact>
    Public Sub ASecondInstanceClosesAtOnce()
        Dim exe As String = AppLogic.Paths.ProgramFolder + "SecureDelete.exe"
        Dim first As Process = Process.Start("mono", """" + exe + """")
        Try
            Threading.Thread.Sleep(2000)
            Dim second As Process = Process.Start("mono", """" + exe + """")
            Assert.True(second.WaitForExit(15000))
            Assert.Equal(0, second.ExitCode)
            Assert.False(first.HasExited)
        Finally
            first.Kill()
            first.WaitForExit()
        End Try
    End Sub

End Class
