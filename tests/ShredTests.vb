Imports System.Reflection
Imports System.Threading.Tasks

Public Class ShredTests
    Inherits FormTest

    Private ReadOnly helper As String = AppLogic.Paths.DataFolder + StringTable.TempRandomFileName

    <Fact>
    Public Sub DeleteShredsTheTickedItemsAndShowsTheDonePanel()
        Dim folder As String = Path.GetDirectoryName(MakeFile("folder/one.txt"))
        MakeFile("folder/sub/two.txt")
        Dim singleFile As String = MakeFile("singleFile.txt")
        Dim outside As String = MakeFile("outside/kept.txt")
        Process.Start("ln", "-s """ + Path.GetDirectoryName(outside) + """ """ + outside + """ """ + folder + """").WaitForExit()
        Dim form As MainForm = OpenForm()
        Raise(form.dropPanel, "OnDragDrop", DropEvent(folder, singleFile))
        form.levelTrackBar.Value = 3
        form.modeOption2.Checked = True

        form.startButton.PerformClick()

        Assert.False(Directory.Exists(folder))
        Assert.False(File.Exists(singleFile))
        Assert.Equal("secret", File.ReadAllText(outside))
        Assert.True(form.donePanel.Visible)
        Assert.Equal(AppLogic.Translate(StringTable.Code2007), form.resultLabel.Text)
        Assert.Equal("3 " + AppLogic.Translate(StringTable.Code2013), form.threadCountLabel2.Text)
        Assert.Equal(StringTable.Dod522022MMethod, form.modeValueLabel.Text)
        Assert.Equal(0, form.fileList.Items.Count)
        Assert.False(File.Exists(helper))

        form.backToStartButton.PerformClick()
        Assert.True(form.dropPanel.Visible)
    End Sub

    <Fact>
    Public Sub StopKillsTheHelperSkipsTheRestAndTheDonePanelListsWhatIsLeft()
        Dim big As String = MakeFile("big.bin")
        File.WriteAllBytes(big, New Byte(20 * 1024 * 1024 - 1) {})
        Dim nextFile As String = MakeFile("next.txt")
        Dim form As MainForm = OpenForm()
        Raise(form.dropPanel, "OnDragDrop", DropEvent(big, nextFile))
        form.levelTrackBar.Value = 40
        Dim running As FieldInfo = GetType(MainForm).GetField("eraserAppProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        Task.Run(Sub()
                     Do While running.GetValue(form) Is Nothing
                         Threading.Thread.Sleep(10)
                     Loop
                     form.BeginInvoke(New MethodInvoker(AddressOf form.cancelButton.PerformClick))
                 End Sub)

        form.startButton.PerformClick()

        Assert.True(File.Exists(big))
        Assert.True(File.Exists(nextFile))
        Assert.Equal(AppLogic.Translate(StringTable.Code2008) + StringTable.DoubleNewline + big + StringTable.CrLf + nextFile + StringTable.CrLf, form.resultLabel.Text)
        Assert.False(File.Exists(helper))

        form.backToStartButton.PerformClick()
        Dim untouched As String = MakeFile("untouched.txt")
        Raise(form.dropPanel, "OnDragDrop", DropEvent(untouched))
        AddHandler form.subheadingLabel.TextChanged, Sub(sender As Object, e As EventArgs) form.cancelButton.PerformClick()
        form.startButton.PerformClick()

        Assert.True(File.Exists(untouched))
        Assert.Equal(AppLogic.Translate(StringTable.Code2008) + StringTable.DoubleNewline + untouched + StringTable.CrLf, form.resultLabel.Text)
        Assert.False(File.Exists(helper))
    End Sub

End Class
