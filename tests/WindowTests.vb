Imports System.Reflection

Public Class WindowTests
    Inherits FormTest

    <Fact>
    Public Sub AMoveIsSavedAndTheNextStartOpensThere()
        Dim form As MainForm = OpenForm()
        form.Location = New Point(123, 145)
        form.Close()
        Assert.Equal(New Point(123, 145), OpenForm().Location)
    End Sub

    <Fact>
    Public Sub ClosingKillsARunningHelperAndDeletesTheDecryptedOne()
        Dim form As MainForm = OpenForm()
        Dim helper As String = AppLogic.Paths.DataFolder + StringTable.TempRandomFileName
        File.WriteAllText(helper, "helper")
        Dim running As Process = Process.Start("sleep", "30")
        GetType(MainForm).GetField("eraserAppProc", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, running)

        form.Close()

        Assert.True(running.HasExited)
        Assert.False(File.Exists(helper))
    End Sub

    <Fact>
    Public Sub TheHelpAndNewsLinksOpenTheirPagesInTheBrowser()
        Dim opened As String = Path.Combine(Work, "opened.txt")
        File.WriteAllText(Path.Combine(Work, "xdg-open"), "#!/bin/sh" + vbLf + "echo ""$1"" >> """ + opened + """" + vbLf)
        Process.Start("chmod", "+x """ + Path.Combine(Work, "xdg-open") + """").WaitForExit()
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Work + ":" + searchPath)
        Try
            Dim form As MainForm = OpenForm()
            ClickLink(form.openHelpLink)
            ClickLink(form.newsLink)
            For wait As Integer = 1 To 100
                If File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 2 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal({AppInfo.HelpSite + StringTable.PrevRestKey, AppInfo.HelpSite + StringTable.NewsLinkKey}, File.ReadAllLines(opened))
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
    End Sub

End Class
