Imports System.IO 'reading writing files and directories
Imports App.Resources
Imports SecureDelete.B

Public Class MainForm

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            ' &H20000 is the Win32 CS_DROPSHADOW class style. The form has FormBorderStyle.None,
            ' so this style is what gives the borderless window its shadow.
            Dim cp As CreateParams = MyBase.CreateParams
            'Avoid flicker on form 
            cp.ClassStyle = cp.ClassStyle Or &H20000
            Return cp
        End Get
    End Property
    Sub New()


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Dim eraserAppProc As Process = Nothing 'used as a file shredder process
    Dim eraserAppFile As String = StringTable.EmptyString 'the decrypted helper
    Dim eraserTemplateFile As String = StringTable.EmptyString
    Dim dumpError As String = StringTable.EmptyString
    Dim shutUpEraser As Boolean = False
    Dim currentlyShredding As String = StringTable.EmptyString
    Private tutorialStep As Integer = 1
    Dim eraserBusy As Boolean = False

    ''' <summary>
    ''' Every move of the window saves its position, so the last location survives a restart.
    ''' </summary>
    Private Sub MainForm_Move(sender As Object, e As EventArgs) Handles Me.Move
        AppLogic.SaveFormLocation(Me)

    End Sub
    ''' <summary>
    ''' Closing is refused while a shred run is in progress, because shredCheckedItems still owns
    ''' eraserAppProc and the decrypted helper file.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If eraserBusy = True Then
            MsgBox(AppLogic.Translate(StringTable.Code2015), MsgBoxStyle.Exclamation, AppInfo.Title)
            e.Cancel = True
            Exit Sub
        End If
        AppLogic.reallowedArrowInAnnouncer = 0
        ' The Catch also covers eraserAppProc being Nothing, since shredCheckedItems clears it after
        ' every run.
        Try
            If Not eraserAppProc.HasExited Then
                eraserAppProc.Kill()
                eraserAppProc.WaitForExit(5000)
                AppLogic.LogError(StringTable.ForceStopOnExitOkTwoCode)
            End If
            Application.DoEvents()
        Catch ex As Exception
            AppLogic.LogError(StringTable.ForceStopOnExitFailTwoCode)
        End Try
        ' The helper is killed before its file is deleted, because Windows will not delete the
        ' image of a running process.
        AppLogic.DeleteFile(eraserAppFile)
    End Sub

    Private Sub ReceiveStartupItems(sender As Object, e As EventArgs) Handles Me.Load
        AppLogic.PrepareForm(Me)
        ' A second instance closes immediately without reading the basket file or its command
        ' line. End, because under Mono a Close in Load leaves the message loop running.
        If AppLogic.IsAlreadyRunning() Then
            End
        Else
            AppLogic.StartSession(False, StringTable.EmptyString)
            AppLogic.RegisterPanels(Me, False, dropPanel, New Panel() {dropPanel, settingsPanel, deletingPanel, donePanel, tutorialPanel}, New TabControl() {mainTabControl2}, New ListView() {})
            ' The basket file is the hand-off written by addItemsToList just before a
            ' relaunch. It is read before the command-line arguments, so those items are listed
            ' first. It is deleted afterwards so it is only picked up once.
            If AppLogic.FileExists(AppLogic.Paths.DataFolder + StringTable.BasketFile) Then
                Dim basketContent As String = StringTable.EmptyString
                Try
                    For Each basketLine As String In File.ReadLines(AppLogic.Paths.DataFolder + StringTable.BasketFile)
                        ' Lines of 3 characters or fewer are dropped here, the same cut-off
                        ' addStringRecievedToList applies.
                        If basketLine.Length > 3 Then
                            basketContent = basketContent + basketLine + StringTable.PipeSeparator
                        End If
                    Next
                Catch ex As Exception
                    AppLogic.LogError(StringTable.SwitchBasketCode)
                End Try
                addItemsToList(basketContent)
                AppLogic.DeleteFile(AppLogic.Paths.DataFolder + StringTable.BasketFile)
            End If
            Dim commandArgs() As String = Environment.GetCommandLineArgs()
            ' Index 0 is the executable path, so any count other than 1 means paths were passed,
            ' for example from the Send To shortcut.
            If commandArgs.Count <> 1 Then
                Dim argumentList As String = StringTable.EmptyString
                For argIndex As Integer = 1 To commandArgs.Count - 1
                    argumentList = argumentList + commandArgs(argIndex) + StringTable.PipeSeparator
                Next
                addItemsToList(argumentList)
            End If
        End If
    End Sub

    Private Sub MainForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        AppLogic.LoadTheme()
        AppLogic.ApplyStyle(Me)

        AppLogic.StyleFrameButtons(Me, New Button() {startButton, cancelButton})


        AppLogic.ApplyTranslations(Me, True, True, True)


        AppLogic.BindSetting(levelTrackBar, StringTable.PassesKey)


        AppLogic.BindSetting(shutdownCheckBox, StringTable.CloseIfNoErrorsKey)
        AppLogic.BindSetting(startupCheckBox, StringTable.Add2SendToKey)
        AppLogic.BindSetting(Me.modeOption1, StringTable.AlgorithmOneCode)
        AppLogic.BindSetting(Me.modeOption2, StringTable.AlgorithmTwoCode)
        AppLogic.BindSetting(Me.modeOption3, StringTable.AlgorithmThreeCode)
        AppLogic.BindSetting(Me.modeOption4, StringTable.AlgorithmFourCode)
        AppLogic.BindSetting(Me.modeOption5, StringTable.AlgorithmFiveCode)
        AppLogic.BindSetting(Me.modeOption6, StringTable.AlgorithmSixCode)

        applySavedSettings()

    End Sub

    Private Sub applySavedSettings()
        trackValueLabel.Text = AppLogic.ReadSetting(StringTable.PassesKey)
        If AppLogic.ReadSetting(StringTable.Add2SendToKey) = StringTable.OneValue Then
            toggleSendToShortcut(True)
        Else
            toggleSendToShortcut(False)
        End If

        ' The decrypted helper goes to this path. Any copy left from an earlier run is removed
        ' before the form is used.
        eraserAppFile = AppLogic.Paths.DataFolder + StringTable.TempRandomFileName
        eraserTemplateFile = AppLogic.Paths.ProgramFolder + StringTable.TemplateBinFile
        AppLogic.DeleteFile(eraserAppFile)

        showTutorialStep()
        AppLogic.SetupNewsLink(newsLink)

        Dim tutorialShownAt As Integer = AppLogic.ReadNumberSetting(StringTable.EmptyString, StringTable.TutorialName, 0)
        ' 5184000 seconds is 60 days. The setting defaults to 0, so the tutorial shows on first
        ' start and afterwards at most once every 60 days. The timestamp is written before the
        ' panel is shown.
        If AppLogic.UnixTime() > tutorialShownAt + 5184000 Then
            AppLogic.WriteSetting(StringTable.EmptyString, StringTable.TutorialName, CStr(AppLogic.UnixTime()))
            AppLogic.ShowPanel(tutorialPanel, Me)
        Else
            AppLogic.ShowPanel(dropPanel, Me)
        End If

    End Sub

    ''' <summary>
    ''' Both branches build the same shortcut path in the user's SendTo folder, so turning the
    ''' option off removes exactly the shortcut that turning it on created.
    ''' </summary>
    Private Sub toggleSendToShortcut(ByVal create As Boolean)
        Dim shortcutName As String = StringTable.DeleteSecurelyWithPrefix + AppInfo.Title
        If create Then
            AppLogic.CreateShortcut(AppLogic.Paths.RoamingFolder + StringTable.SendToFolderPath + shortcutName + StringTable.ShortcutExtension, Application.StartupPath, Application.ExecutablePath, StringTable.FirstArgumentVariable)
        Else
            AppLogic.DeleteFile(AppLogic.Paths.RoamingFolder + StringTable.SendToFolderPath + shortcutName + StringTable.ShortcutExtension)
        End If
    End Sub

    ''' <summary>
    ''' The input is a list of paths each followed by a separator. It is split on a literal "|", so
    ''' the callers that join with StringTable.PipeSeparator must keep producing that character. The
    ''' trailing separator leaves an empty last entry, which addStringRecievedToList ignores because
    ''' it is shorter than 4 characters.
    ''' </summary>
    Private Sub addItemsToList(ByVal joinedPaths As String)
        Dim writable() As String = joinedPaths.Split("|")
        ' dumpError collects the paths that could not be locked or renamed in this batch, joined
        ' the same way as the input.
        dumpError = StringTable.EmptyString
        For Each mfx As String In writable
            addStringRecievedToList(mfx)
        Next
        If dumpError.Length = 0 Then
            Exit Sub
        End If
        ' When the process is not elevated, the user may choose to relaunch. The listed items and
        ' the failed items are saved to the basket file and a new instance is started. End then
        ' terminates this instance whether or not the start succeeded.
        If AppLogic.IsElevated() = False Then
            If MsgBox(AppLogic.Translate(StringTable.Code2003), MsgBoxStyle.Information Or MsgBoxStyle.YesNo, AppInfo.Title) = MsgBoxResult.Yes Then
                Try
                    Dim SW As StreamWriter
                    Dim OutPutStream As String
                    SW = My.Computer.FileSystem.OpenTextFileWriter(AppLogic.Paths.DataFolder + StringTable.BasketFile, False)
                    For Each item In fileList.Items
                        SW.WriteLine(item)
                    Next
                    If dumpError.Length > 0 Then
                        For Each mxxj As String In dumpError.Split("|")
                            SW.WriteLine(mxxj)
                        Next
                    End If
                    SW.Close()
                    OutPutStream = AppLogic.StartProgram(Application.ExecutablePath, StringTable.EmptyString, True, False)
                    ' A non-empty result from StartProgram leads to the basket file being deleted
                    ' here, so the new instance will not find it.
                    If OutPutStream.Length > 0 Then
                        AppLogic.DeleteFile(AppLogic.Paths.DataFolder + StringTable.BasketFile)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, AppInfo.Title)
                    AppLogic.LogError(StringTable.RunSwitchBasketCode)
                End Try
                End
            Else
                dumpError = StringTable.EmptyString
            End If
        Else
            ' When the process is already elevated, a relaunch would not help, so the failed paths
            ' are only reported, one per line.
            Dim dumpString As String = AppLogic.Translate(StringTable.Code2004) + StringTable.DoubleNewline + dumpError.Replace(StringTable.PipeSeparator(), StringTable.CrLf())
            MsgBox(dumpString, MsgBoxStyle.Exclamation, AppInfo.Title)
        End If

    End Sub
    Private Sub addStringRecievedToList(ByVal stringRecieved As String)
        ' Strings under 4 characters are skipped. This drops the empty entry left after the final
        ' separator.
        If Len(stringRecieved) < 4 Then Exit Sub
        Try
            ' Duplicates are ignored, whether they are already listed or already recorded as
            ' failed in this batch.
            For Each item In fileList.Items
                If item.ToString = stringRecieved Then Exit Sub
            Next
        Catch ex As Exception
            AppLogic.LogError(StringTable.AifcOneCode)
        End Try
        Dim randomAccessArray() As String = dumpError.Split("|")
        For Each textLine As String In randomAccessArray
            If textLine = stringRecieved Then
                Exit Sub
            End If
        Next
        ' A file is listed only if it can be opened exclusively right now. Otherwise the exception
        ' text marks it as failed.
        If AppLogic.FileExists(stringRecieved) Then
            Dim lockError As String = fileLockError(stringRecieved)
            If lockError.Length > 0 Then
                dumpError = dumpError & stringRecieved & StringTable.PipeSeparator
                Exit Sub
            End If
        End If
        ' A folder is tested by renaming it and renaming it back. If either rename fails, the
        ' folder is recorded as failed.
        If AppLogic.FolderExists(stringRecieved) Then
            Dim renameError As String = folderRenameError(stringRecieved)
            If renameError.Length > 0 Then
                dumpError = dumpError & stringRecieved & StringTable.PipeSeparator
                Exit Sub
            End If
        End If
        If AppLogic.FileExists(stringRecieved) Or AppLogic.FolderExists(stringRecieved) Then
            Try
                fileList.Visible = True
                ' New items are added already checked, so they are shredded unless the user
                ' unticks them.
                fileList.Items.Add(stringRecieved, True)
            Catch ex As Exception
                AppLogic.LogError(StringTable.AifcTwoCode)
            End Try
        End If

    End Sub

    Private Sub dropPanel_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles dropPanel.DragDrop
        Dim droppedPaths As String = StringTable.EmptyString
        Try
            ' GetData returns Nothing for drops that are not files. The loop then throws into the
            ' Catch and nothing is added.
            Dim Files() As String = e.Data.GetData(DataFormats.FileDrop)

            For Each droppedFile As String In Files

                droppedPaths = droppedPaths & droppedFile & StringTable.PipeSeparator
            Next
        Catch ex As Exception
            AppLogic.LogError(StringTable.DragDropPanelOneACode)
        End Try
        addItemsToList(droppedPaths)
        dropStatusLabel.Text = AppLogic.Translate(StringTable.Code2000)
    End Sub

    Private Sub dropPanel_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles dropPanel.DragEnter
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                ' The effect is set only for file drops. Any other drag keeps
                ' DragDropEffects.None, and the drop is refused.
                e.Effect = DragDropEffects.All
            End If
        Catch ex As Exception
            AppLogic.LogError(StringTable.DragDropPanelOneBCode)
        End Try

        dropStatusLabel.Text = AppLogic.Translate(StringTable.Code2001)
    End Sub

    Private Sub dropPanel_DragLeave(ByVal sender As Object, ByVal e As EventArgs) Handles dropPanel.DragLeave
        dropStatusLabel.Text = AppLogic.Translate(StringTable.Code2002)
    End Sub

    ''' <summary>
    ''' Returns an empty string when the file can be opened read/write with FileShare.None.
    ''' Otherwise it returns the exception message, for example when another process holds the file
    ''' open.
    ''' </summary>
    Private Function fileLockError(FilePath As String) As String
        Dim fs As FileStream = Nothing
        Try
            Dim f As New FileInfo(FilePath)
            fs = f.Open(FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            fs.Close()
            fs.Dispose()
            Application.DoEvents()
            fileLockError = StringTable.EmptyString
        Catch ex As Exception
            fileLockError = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty string when the folder can be renamed away and back. Otherwise it returns
    ''' the exception message. The temporary name is the path, without a trailing separator, plus
    ''' the separator and 3 random characters.
    ''' </summary>
    Private Function folderRenameError(ByVal dirPath As String) As String
        Try
            Dim renamed As String = dirPath.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) + StringTable.Underscore + randomString(3)
            Rename(dirPath, renamed)
            Rename(renamed, dirPath)
            folderRenameError = StringTable.EmptyString
        Catch ex As Exception
            folderRenameError = ex.Message
        End Try
    End Function

    Private Function randomString(ByVal length As Integer) As String
        Dim randomLetters As String = StringTable.AlphanumericCharset
        Dim generator As New System.Random
        Dim iterationIndex As Integer
        Dim theString As String = StringTable.EmptyString
        Try
            For iterationIndex = 1 To length
                Dim selectedNumber As Integer = generator.Next(0, 35)
                theString &= randomLetters.Substring(selectedNumber, 1)
            Next
        Catch ex As Exception
            AppLogic.LogError(StringTable.GenerateRandomFilenameCode)
        End Try
        Return theString
    End Function

    Private Sub browseFolderLink_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles browseFolderLink.LinkClicked
        Try
            Dim takefolder As New FolderBrowserDialog()
            takefolder.RootFolder = Environment.SpecialFolder.DesktopDirectory
            takefolder.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            takefolder.Description = AppLogic.Translate(StringTable.Code2005)
            If takefolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
                addItemsToList(takefolder.SelectedPath + StringTable.PipeSeparator)
            End If

        Catch ex As Exception
            AppLogic.LogError(StringTable.AddFolderCode)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, AppInfo.Title)
        End Try
    End Sub

    Private Sub browseFilesLink_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles browseFilesLink.LinkClicked
        Try
            Dim openfile As New OpenFileDialog()
            openfile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            openfile.Filter = StringTable.AllFilesDialogFilter()
            ' FilterIndex is 1-based, so this preselects the second filter pair.
            openfile.FilterIndex = 2
            openfile.RestoreDirectory = True
            openfile.Multiselect = True

            If (openfile.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Dim textbox_text As String = StringTable.EmptyString
                For Each ITEM As String In openfile.FileNames
                    textbox_text = textbox_text & ITEM & StringTable.PipeSeparator
                Next

                addItemsToList(textbox_text)
            End If

        Catch ex As Exception
            AppLogic.LogError(StringTable.AddFilesCode)
        End Try
    End Sub

    Private Sub startButton_Click(sender As Object, e As EventArgs) Handles startButton.Click
        Dim Everything As String = StringTable.EmptyString
        Try
            For Each itemito In fileList.CheckedItems
                Everything = Everything & itemito.ToString & StringTable.CrLf
            Next
        Catch ex As Exception
            AppLogic.LogError(StringTable.Butt1Code)
        End Try

        ' Only checked items count. An unticked list is treated the same as an empty one.
        If Everything.Length = 0 Then
            AppLogic.ShowMessage(Me, Nothing, Nothing, StringTable.EmptyString, AppLogic.Translate(StringTable.Code2006), StringTable.EmptyString, StringTable.EmptyString, True)
            Exit Sub
        End If
        threadCountLabel2.Text = CStr(levelTrackBar.Value) + StringTable.Space + AppLogic.Translate(StringTable.Code2013)
        summaryValueLabel2.Text = threadCountLabel2.Text
        ' The option buttons share one container, so at most one is checked. If none is checked,
        ' the label keeps its previous text.
        If modeOption1.Checked Then
            modeValueLabel.Text = modeOption1.Text
        End If

        If modeOption2.Checked Then
            modeValueLabel.Text = modeOption2.Text
        End If

        If modeOption3.Checked Then
            modeValueLabel.Text = modeOption3.Text
        End If

        If modeOption4.Checked Then
            modeValueLabel.Text = modeOption4.Text
        End If

        If modeOption5.Checked Then
            modeValueLabel.Text = modeOption5.Text
        End If

        If modeOption6.Checked Then
            modeValueLabel.Text = modeOption6.Text
        End If
        ' The summary texts are copied to the done panel here, before the run starts.
        modeSummaryLabel.Text = modeValueLabel.Text
        AppLogic.ResetTransition()
        AppLogic.ShowPanel(deletingPanel, Me)
        shredCheckedItems()

    End Sub

    Private Sub settingsNavButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles settingsNavButton.Click
        AppLogic.ResetTransition()
        AppLogic.ShowPanel(settingsPanel, Me)
    End Sub

    Private Sub saveSettingsButton_Click(sender As Object, e As EventArgs) Handles saveSettingsButton.Click
        If startupCheckBox.Checked = True Then
            toggleSendToShortcut(True)
        Else
            toggleSendToShortcut(False)
        End If
        AppLogic.ResetTransition()
        AppLogic.ShowPanel(dropPanel, Me)

    End Sub

    Private Sub levelTrackBar_Scroll(sender As Object, e As EventArgs) Handles levelTrackBar.Scroll
        trackValueLabel.Text = CStr(levelTrackBar.Value)
    End Sub

    Private Sub tutorialLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles tutorialLink.LinkClicked
        showTutorialStep()
        AppLogic.ResetTransition()
        AppLogic.ShowPanel(tutorialPanel, Me)
    End Sub

    Private Sub shredCheckedItems()
        shutUpEraser = False
        If AppLogic.FileExists(eraserTemplateFile) = False Then
            AppLogic.LogError(StringTable.ContinueSetupStreamOneCode)
            MsgBox(StringTable.IncorrectInstallation3300Message, MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If
        ' The bundled file at eraserTemplateFile is decrypted to eraserAppFile, and that output is the
        ' executable started for each item. Decrypt returns an empty string on success and an
        ' error message on failure.
        Dim decryptError As String = Decrypt(StringTable.SapKey, eraserTemplateFile, eraserAppFile, Nothing)
        If decryptError.Length > 0 Then
            AppLogic.LogError(StringTable.ContinueSetupStreamTwoCode)
            MsgBox(StringTable.DecryptError3303Prefix + decryptError, MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If
        If AppLogic.FileExists(eraserAppFile) = False Then
            AppLogic.LogError(StringTable.ContinueSetupStreamThreeCode)
            MsgBox(StringTable.DecryptUnsaved3304Prefix + decryptError, MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If
        Dim listTemp As CheckedListBox.CheckedItemCollection = Nothing
        Try
            ' The checked items are copied to an array before the loop. DoEvents inside the loop
            ' lets the UI run, and the snapshot keeps the loop independent of later list changes.
            listTemp = fileList.CheckedItems
        Catch ex As Exception
            AppLogic.LogError(StringTable.DpCOneCode)
        End Try
        Dim arrayIt(-1) As String
        Try
            For Each itme In listTemp
                Array.Resize(arrayIt, arrayIt.Length + 1)
                arrayIt(arrayIt.Length - 1) = itme.ToString
            Next
        Catch ma As Exception
            AppLogic.LogError(StringTable.DpCX0Code)
        End Try
        ' While this flag is set, MainForm_FormClosing cancels any attempt to close the form.
        eraserBusy = True
        Dim failedItems As String = StringTable.EmptyString
        For Each s In arrayIt
            subheadingLabel.Text = s
            currentlyShredding = StringTable.EmptyString
            Application.DoEvents()
            ' Once Stop is pressed, each remaining item is recorded as failed and no further
            ' helper is started.
            If shutUpEraser = True Then
                failedItems = failedItems & s & StringTable.CrLf

            Else
                ' One helper process is started per item, with the pass count from the track bar
                ' (1 to 40) and the quoted path.
                Dim definitivePSI As New ProcessStartInfo(eraserAppFile, StringTable.PassesArgumentPrefix + CStr(levelTrackBar.Value) + StringTable.SpaceQuote + s + StringTable.DoubleQuote)
                definitivePSI.CreateNoWindow = True
                definitivePSI.UseShellExecute = False
                definitivePSI.RedirectStandardOutput = True
                definitivePSI.WindowStyle = ProcessWindowStyle.Hidden
                Try
                    eraserAppProc = Process.Start(definitivePSI)
                    ' Output lines arrive on a background thread. The handler only appends to a
                    ' string and does not touch any control.
                    AddHandler eraserAppProc.OutputDataReceived, AddressOf readEraserOutput
                    eraserAppProc.PriorityBoostEnabled = True
                    eraserAppProc.PriorityClass = ProcessPriorityClass.RealTime
                    eraserAppProc.BeginOutputReadLine()
                Catch startError As Exception
                    AppLogic.LogError(StringTable.DeleteProcOneCode)
                    MsgBox(StringTable.Error3305Prefix + startError.Message, MsgBoxStyle.OkOnly, Nothing)
                    ' A start failure sets the stop flag, so the remaining items are skipped and
                    ' listed as failed.
                    shutUpEraser = True
                End Try
                ' The loop polls every 50 ms and pumps messages so the Stop button stays
                ' clickable. When stopped, the helper is killed and given up to 5 seconds to exit.
                Do Until eraserAppProc Is Nothing OrElse eraserAppProc.HasExited
                    If shutUpEraser = True Then
                        Try
                            eraserAppProc.Kill()
                            eraserAppProc.WaitForExit(5000)
                        Catch ex As Exception
                            AppLogic.LogError(StringTable.DeleteProcTwoCode)
                        End Try
                    End If
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(50)
                Loop
                ' Success is judged only by whether the path still exists after the helper exits.
                ' The exit code is not read.
                If AppLogic.FileExists(s) Or AppLogic.FolderExists(s) Then
                    failedItems = failedItems + s + StringTable.CrLf
                End If
            End If
        Next

        eraserBusy = False
        If eraserAppProc IsNot Nothing AndAlso Not eraserAppProc.HasExited Then
            Try
                eraserAppProc.Kill()
                eraserAppProc.WaitForExit(5000)
            Catch ex As Exception
                AppLogic.LogError(StringTable.DeleteProcBbCode)
            End Try
        End If
        Try
            eraserAppProc = Nothing
        Catch ex As Exception
            AppLogic.LogError(StringTable.DeleteProcThreeCode)
        End Try
        ' The decrypted helper is deleted after every run, whatever the outcome.
        AppLogic.DeleteFile(eraserAppFile)
        Application.DoEvents()
        System.Threading.Thread.Sleep(300)
        Application.DoEvents()
        AppLogic.ResetTransition()

        AppLogic.ShowPanel(donePanel, Me)

        If failedItems.Length = 0 Then
            progressPictureBox.Image = Image.FromFile(AppLogic.Paths.ProgramFolder + StringTable.DoneOkayImageFile)
            resultLabel.Text = AppLogic.Translate(StringTable.Code2007)
        Else
            progressPictureBox.Image = Image.FromFile(AppLogic.Paths.ProgramFolder + StringTable.DoneWarnImageFile)
            resultLabel.Text = AppLogic.Translate(StringTable.Code2008) + StringTable.DoubleNewline + failedItems
        End If

        Try
            Me.fileList.Items.Clear()
            Me.fileList.Visible = False
        Catch ex As Exception
            AppLogic.LogError(StringTable.DpCTwoCode)
        End Try

        dumpError = StringTable.EmptyString
        shutUpEraser = False

        currentlyShredding = StringTable.EmptyString
        ' The automatic exit happens only if the option is set and every item is gone. End skips
        ' FormClosing, and eraserBusy is already False at this point.
        If shutdownCheckBox.Checked And failedItems.Length = 0 Then
            Application.DoEvents()
            System.Threading.Thread.Sleep(500)
            End
        End If

    End Sub


    Private Sub readEraserOutput(ByVal sendingProcess As Object, ByVal outLine As System.Diagnostics.DataReceivedEventArgs)
        Try
            currentlyShredding = currentlyShredding & outLine.Data & StringTable.CrLf
        Catch ex As Exception
            AppLogic.LogError(StringTable.SomeOutputReceivedCode)
        End Try
    End Sub

    Private Sub exitButton_Click(sender As Object, e As EventArgs) Handles exitButton.Click
        End
    End Sub

    Private Sub backToStartButton_Click(sender As Object, e As EventArgs) Handles backToStartButton.Click
        AppLogic.ResetTransition()
        AppLogic.ShowPanel(dropPanel, Me)
    End Sub

    Private Sub cancelButton_Click(sender As Object, e As EventArgs) Handles cancelButton.Click
        shutUpEraser = True
    End Sub

    Private Sub openHelpLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles openHelpLink.LinkClicked
        AppLogic.OpenUrl(AppLogic.BuildLink(StringTable.PrevRestKey, StringTable.EmptyString))
    End Sub

    ''' <summary>
    ''' Each character becomes one byte through Asc. The key is the first 32 bytes of the 64-byte
    ''' SHA-512 digest of those bytes.
    ''' </summary>
    Private Function CreateAesKey(ByVal password As String) As Byte()
        Dim bits(31) As Byte
        Try
            Dim keyChars() As Char = password.ToCharArray()
            Dim upperIndex As Integer = keyChars.GetUpperBound(0)
            Dim keyBytes(upperIndex) As Byte
            For charIndex As Integer = 0 To keyChars.GetUpperBound(0)
                keyBytes(charIndex) = CByte(Asc(keyChars(charIndex)))
            Next
            Dim hasher As New System.Security.Cryptography.SHA512Managed
            Dim hashed() As Byte = hasher.ComputeHash(keyBytes)
            For bitIndex As Integer = 0 To 31
                bits(bitIndex) = hashed(bitIndex)
            Next
        Catch ex As Exception
            AppLogic.LogError(StringTable.CreateAesKeyCode)
        End Try
        Return bits
    End Function

    ''' <summary>
    ''' The IV is bytes 32 to 47 of the same SHA-512 digest, so it never overlaps the key bytes 0 to
    ''' 31. Bytes 48 to 63 are unused.
    ''' </summary>
    Private Function CreateAesIv(ByVal password As String) As Byte()
        Dim bits(15) As Byte
        Try
            Dim keyChars() As Char = password.ToCharArray()
            Dim upperIndex As Integer = keyChars.GetUpperBound(0)
            Dim keyBytes(upperIndex) As Byte
            For charIndex As Integer = 0 To keyChars.GetUpperBound(0)
                keyBytes(charIndex) = CByte(Asc(keyChars(charIndex)))
            Next
            Dim hasher As New System.Security.Cryptography.SHA512Managed
            Dim hashed() As Byte = hasher.ComputeHash(keyBytes)
            For bitIndex As Integer = 32 To 47
                bits(bitIndex - 32) = hashed(bitIndex)
            Next
        Catch ex As Exception
            AppLogic.LogError(StringTable.CreateAesIvCode)
        End Try
        Return bits
    End Function

    ''' <summary>
    ''' direction is 1 to encrypt and -1 to decrypt. Any other value leaves cryptoStream Nothing, so
    ''' its next use throws and the error text is returned. The function returns an empty string on
    ''' success.
    ''' </summary>
    Private Function CryptFile(ByVal inputFile As String, ByVal outputFile As String, ByVal bitsCkey() As Byte, ByVal bitsCIV() As Byte, ByVal direction As Integer, ByVal progressBar As System.Windows.Forms.ProgressBar) As String
        Dim result As String = StringTable.EmptyString
        Dim inputStream As FileStream = Nothing
        Dim outputStream As FileStream = Nothing
        Try
            inputStream = New FileStream(inputFile, FileMode.Open, FileAccess.Read)
            outputStream = New FileStream(outputFile, FileMode.OpenOrCreate, FileAccess.Write)
        Catch openError As Exception
            AppLogic.LogError(StringTable.ConvertorHelperOneCode)
            CryptFile = StringTable.CantSetupStreamPrefix + openError.Message + StringTable.CloseParen
            Exit Function
        End Try
        Try
            ' OpenOrCreate keeps any old content, so the file is truncated first. Without this, a
            ' shorter result would leave stale bytes at the end of the file.
            outputStream.SetLength(0)
            Dim buffer(4096) As Byte
            Dim bytesRead As Long = 0
            ' For an empty input the loop is skipped, so the percentage below never divides by
            ' zero.
            Dim totalBytes As Long = inputStream.Length
            Dim cryptoStream As System.Security.Cryptography.CryptoStream = Nothing
            Dim rijndael As New System.Security.Cryptography.RijndaelManaged
            If Not progressBar Is Nothing Then
                progressBar.Value = 0
                progressBar.Maximum = 100
            End If
            Select Case direction
                Case 1
                    cryptoStream = New System.Security.Cryptography.CryptoStream(outputStream, rijndael.CreateEncryptor(bitsCkey, bitsCIV), System.Security.Cryptography.CryptoStreamMode.Write)
                Case -1
                    cryptoStream = New System.Security.Cryptography.CryptoStream(outputStream, rijndael.CreateDecryptor(bitsCkey, bitsCIV), System.Security.Cryptography.CryptoStreamMode.Write)
            End Select
            Do While bytesRead < totalBytes
                Dim readCounter As Integer = inputStream.Read(buffer, 0, 4096)
                cryptoStream.Write(buffer, 0, readCounter)
                bytesRead += readCounter
                If Not progressBar Is Nothing Then
                    ' Example: 8192 of 20000 bytes read gives 40.96, which CInt rounds to 41.
                    progressBar.Value = CInt((bytesRead / totalBytes) * 100)
                End If
            Loop
            ' Closing the CryptoStream writes the final padded block and also closes outputStream. The
            ' later outputStream.Close has no further effect.
            cryptoStream.Close()
            If Not progressBar Is Nothing Then
                progressBar.Value = 0
            End If
            result = StringTable.EmptyString
        Catch mergeError As Exception
            AppLogic.LogError(StringTable.ConvertorHelperTwoCode)
            result = StringTable.ErrorPrefix + mergeError.Message
        End Try
        Try
            inputStream.Close()
            outputStream.Close()
        Catch closeError As Exception
            AppLogic.LogError(StringTable.ConvertorHelperThreeCode)
        End Try
        Return result
    End Function

    Private Function Decrypt(ByVal password As String, ByVal inputFile As String, ByVal outputFile As String, ByVal progressBar As System.Windows.Forms.ProgressBar) As String
        Dim bitsCkey() As Byte = CreateAesKey(password)
        Dim bitsCIV() As Byte = CreateAesIv(password)
        Return CryptFile(inputFile, outputFile, bitsCkey, bitsCIV, -1, progressBar)
    End Function


    Private Sub previousStepButton_Click(sender As Object, e As EventArgs) Handles previousStepButton.Click
        ' Tutorial steps run from 1 to 5. Going back from step 1 stays on 1 and beeps.
        tutorialStep -= 1
        If tutorialStep < 1 Then
            tutorialStep = 1
            Beep()
        End If
        showTutorialStep()
    End Sub

    Private Sub nextStepButton2_Click(sender As Object, e As EventArgs) Handles nextStepButton2.Click
        tutorialStep += 1
        ' Advancing past step 5 wraps back to step 1 and returns to the drop panel without
        ' redrawing the tutorial.
        If tutorialStep = 6 Then
            tutorialStep = 1
            AppLogic.ResetTransition()
            AppLogic.ShowPanel(dropPanel, Me)
            Exit Sub
        End If
        showTutorialStep()
    End Sub

    Private Sub showTutorialStep()
        If tutorialStep = 1 Then
            previousStepButton.Visible = False
        Else
            previousStepButton.Visible = True
        End If

        descriptionLabel.Text = StringTable.EmptyString

        ' Text and image are cleared, then there is a 400 ms pause while messages are pumped, so a
        ' blank frame shows between steps.
        statusPictureBox.Image = Nothing
        Application.DoEvents()
        System.Threading.Thread.Sleep(400)
        Application.DoEvents()
        Try

            If tutorialStep = 1 Then
                tutorialHeadingLabel.Visible = True
                descriptionLabel.Text = AppLogic.Translate(StringTable.Code2009)
                statusPictureBox.Image = Image.FromFile(AppLogic.Paths.ProgramFolder + StringTable.Tutorial1ImageFile)
            End If
            If tutorialStep = 2 Then
                tutorialHeadingLabel.Visible = True
                descriptionLabel.Text = AppLogic.Translate(StringTable.Code2010)
                statusPictureBox.Image = Image.FromFile(AppLogic.Paths.ProgramFolder + StringTable.Tutorial2ImageFile)
            End If
            If tutorialStep = 3 Then
                tutorialHeadingLabel.Visible = True
                descriptionLabel.Text = AppLogic.Translate(StringTable.Code2011)
                statusPictureBox.Image = Image.FromFile(AppLogic.Paths.ProgramFolder + StringTable.Tutorial3ImageFile)
            End If
            If tutorialStep = 4 Then
                tutorialHeadingLabel.Visible = True
                descriptionLabel.Text = AppLogic.Translate(StringTable.Code2012)
                statusPictureBox.Image = Image.FromFile(AppLogic.Paths.ProgramFolder + StringTable.Tutorial4ImageFile)
            End If
            If tutorialStep = 5 Then
                tutorialHeadingLabel.Visible = False
                descriptionLabel.Text = AppLogic.Translate(StringTable.Code2014)
                statusPictureBox.Image = Nothing
            End If
        Catch ex As Exception
            ' A missing tutorial image ends the program. This method also runs at startup from
            ' applySavedSettings, so a missing image stops the app before any panel is shown.
            AppLogic.LogError(StringTable.TutorImageLoadFailedCode)
            MsgBox(StringTable.TutorImageLoadFailedMessage, MsgBoxStyle.Exclamation, AppInfo.Title)
            End
        End Try
    End Sub

End Class
