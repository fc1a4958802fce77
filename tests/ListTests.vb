Public Class ListTests
    Inherits FormTest

    <Fact>
    Public Sub DroppedFilesAndFoldersAreListedTickedOnceWithTheStatusText()
        Dim file As String = MakeFile("a.txt")
        Dim folder As String = Path.GetDirectoryName(MakeFile("folder/b.txt"))
        Dim slashed As String = Path.GetDirectoryName(MakeFile("other/c.txt")) + Path.DirectorySeparatorChar
        Dim form As MainForm = OpenForm()
        Dim drop As DragEventArgs = DropEvent(file, folder, file, "ab", Path.Combine(Work, "missing.txt"), slashed)

        Raise(form.dropPanel, "OnDragEnter", drop)
        Assert.Equal(DragDropEffects.All, drop.Effect)
        Assert.Equal(AppLogic.Translate(StringTable.Code2001), form.dropStatusLabel.Text)
        Raise(form.dropPanel, "OnDragLeave", EventArgs.Empty)
        Assert.Equal(AppLogic.Translate(StringTable.Code2002), form.dropStatusLabel.Text)
        Raise(form.dropPanel, "OnDragDrop", drop)
        Raise(form.dropPanel, "OnDragDrop", DropEvent(folder))
        Assert.Equal(AppLogic.Translate(StringTable.Code2000), form.dropStatusLabel.Text)

        Assert.Equal({file, folder, slashed}, Listed(form))
        Assert.Equal(3, form.fileList.Items.Count)
        Assert.True(form.fileList.Visible)
    End Sub

    <Fact>
    Public Sub TheBasketFileLeftByARelaunchIsListedAtStartAndRemoved()
        Dim file As String = MakeFile("a.txt")
        Dim folder As String = Path.GetDirectoryName(MakeFile("folder/b.txt"))
        Dim basket As String = AppLogic.Paths.DataFolder + StringTable.BasketFile
        Directory.CreateDirectory(AppLogic.Paths.DataFolder)
        IO.File.WriteAllLines(basket, {file, "ab", folder, file})

        Assert.Equal({file, folder}, Listed(OpenForm()))
        Assert.False(IO.File.Exists(basket))
    End Sub

End Class
