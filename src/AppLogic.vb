Imports System.IO
Imports System.Security.Principal
Imports Microsoft.Win32

Namespace B

    ''' <summary>
    ''' What the form shares with the rest of the program: folders, the error log, settings in
    ''' HKCU\Software\Title, the window, its panels, theme and translations, files, processes and
    ''' links.
    ''' </summary>
    Public NotInheritable Class AppLogic

        Public Shared reallowedArrowInAnnouncer As Integer = 0

        Private Shared homeLocation As Point
        Private Shared registeredPanels() As Panel = {}
        Private Shared registeredTabControls() As TabControl = {}
        Private Shared transitionArmed As Boolean = False
        Private Shared dragStart As Point
        Private Shared backColour, foreColour, accentColour As Color

        ''' <summary>
        ''' Every folder ends with the system's separator, so a file name can be appended directly.
        ''' </summary>
        Public NotInheritable Class Paths

            Public Shared ReadOnly Property ProgramFolder As String
                Get
                    Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar) + Path.DirectorySeparatorChar
                End Get
            End Property

            Public Shared ReadOnly Property DataFolder As String
                Get
                    Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), AppInfo.Title) + Path.DirectorySeparatorChar
                End Get
            End Property

            Public Shared ReadOnly Property RoamingFolder As String
                Get
                    Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + Path.DirectorySeparatorChar
                End Get
            End Property

        End Class

        Public Shared Sub StartSession(ByVal portable As Boolean, ByVal sessionName As String)
            Directory.CreateDirectory(Paths.DataFolder)
        End Sub

        ''' <summary>
        ''' Another process of this program runs. Under Mono another program shows as the runtime
        ''' that runs it, so there the runtime's processes are searched for this program's exe in
        ''' their command line.
        ''' </summary>
        Public Shared Function IsAlreadyRunning() As Boolean
            Dim current As Process = Process.GetCurrentProcess()
            If Process.GetProcessesByName(current.ProcessName).Any(Function(other) other.Id <> current.Id) Then Return True
            Dim exeName As String = Path.GetFileName(Application.ExecutablePath)
            For Each other As Process In Process.GetProcessesByName(Path.GetFileNameWithoutExtension(current.MainModule.FileName))
                Try
                    If other.Id <> current.Id AndAlso File.ReadAllText("/proc/" & other.Id & "/cmdline").Split(ChrW(0)).Any(Function(arg) Path.GetFileName(arg) = exeName) Then Return True
                Catch ex As Exception
                End Try
            Next
            Return False
        End Function

        Public Shared Sub LogError(ByVal code As String)
            Try
                File.AppendAllText(Paths.DataFolder + "errors.log", DateTime.Now.ToString("s") + " " + code + vbCrLf)
            Catch ex As Exception
            End Try
        End Sub

        ' Settings: a section is a subkey of HKCU\Software\Title, "" is the key itself.

        Private Shared Function SettingsKey(ByVal section As String) As RegistryKey
            Dim keyPath As String = "Software\" + AppInfo.Title
            If section.Length > 0 Then keyPath = keyPath + "\" + section
            Return Registry.CurrentUser.CreateSubKey(keyPath)
        End Function

        Public Shared Function ReadSetting(ByVal name As String) As String
            Using key As RegistryKey = SettingsKey("")
                Return CStr(key.GetValue(name, ""))
            End Using
        End Function

        Public Shared Function ReadNumberSetting(ByVal section As String, ByVal name As String, ByVal defaultValue As Integer) As Integer
            Using key As RegistryKey = SettingsKey(section)
                Dim value As String = CStr(key.GetValue(name, ""))
                If IsNumeric(value) Then Return CInt(value)
                Return defaultValue
            End Using
        End Function

        Public Shared Sub WriteSetting(ByVal section As String, ByVal name As String, ByVal value As String)
            Using key As RegistryKey = SettingsKey(section)
                key.SetValue(name, value)
            End Using
        End Sub

        ''' <summary>
        ''' Ties a TrackBar's value, or a CheckBox's or RadioButton's checked state ("1"/"0"), to a
        ''' setting: a saved value goes into the control, else the control's value is saved; every
        ''' later change is saved.
        ''' </summary>
        Public Shared Sub BindSetting(ByVal control As Object, ByVal name As String)
            Dim saved As String = ReadSetting(name)
            If saved.Length = 0 Then
                WriteSetting("", name, ControlValue(control))
            ElseIf TypeOf control Is TrackBar Then
                control.Value = CInt(saved)
            Else
                control.Checked = (saved = "1")
            End If
            Dim save As EventHandler = Sub(sender As Object, e As EventArgs) WriteSetting("", name, ControlValue(control))
            If TypeOf control Is TrackBar Then
                AddHandler DirectCast(control, TrackBar).ValueChanged, save
            ElseIf TypeOf control Is CheckBox Then
                AddHandler DirectCast(control, CheckBox).CheckedChanged, save
            Else
                AddHandler DirectCast(control, RadioButton).CheckedChanged, save
            End If
        End Sub

        Private Shared Function ControlValue(ByVal control As Object) As String
            If TypeOf control Is TrackBar Then Return CStr(control.Value)
            Return If(control.Checked, "1", "0")
        End Function

        ' The window

        ''' <summary>
        ''' Sets the icon, puts the window where SaveFormLocation last saved it, and lets the
        ''' borderless window be dragged by its panels.
        ''' </summary>
        Public Shared Sub PrepareForm(ByVal form As Form)
            form.Icon = My.Resources.Icon
            Dim top As Integer = ReadNumberSetting(form.Name, "Top", Integer.MinValue)
            If top <> Integer.MinValue Then
                form.StartPosition = FormStartPosition.Manual
                form.Location = New Point(ReadNumberSetting(form.Name, "Left", 0), top)
            End If
            For Each panel As Panel In form.Controls.OfType(Of Panel)()
                AddHandler panel.MouseDown, Sub(sender As Object, e As MouseEventArgs) dragStart = e.Location
                AddHandler panel.MouseMove, Sub(sender As Object, e As MouseEventArgs)
                                                If e.Button = MouseButtons.Left Then form.Location += New Size(e.X - dragStart.X, e.Y - dragStart.Y)
                                            End Sub
            Next
        End Sub

        ''' <summary>
        ''' A form not yet created has no place on screen: the moves while its window is made are
        ''' not saved, else they would overwrite the place PrepareForm restores.
        ''' </summary>
        Public Shared Sub SaveFormLocation(ByVal form As Form)
            If Not form.Created Then Exit Sub
            WriteSetting(form.Name, "Left", CStr(form.Left))
            WriteSetting(form.Name, "Top", CStr(form.Top))
        End Sub

        ' Translations

        ''' <summary>
        ''' The text of the resource named code, or code itself where there is none.
        ''' </summary>
        Public Shared Function Translate(ByVal code As String) As String
            Return If(My.Resources.ResourceManager.GetString(code, My.Resources.Culture), code)
        End Function

        ''' <summary>
        ''' Replaces the form's Text and every control's Text that names a resource.
        ''' </summary>
        Public Shared Sub ApplyTranslations(ByVal form As Form, ByVal title As Boolean, ByVal controls As Boolean, ByVal tabPages As Boolean)
            form.Text = Translate(form.Text)
            TranslateControls(form)
        End Sub

        Private Shared Sub TranslateControls(ByVal parent As Control)
            For Each control As Control In parent.Controls
                control.Text = Translate(control.Text)
                TranslateControls(control)
            Next
        End Sub

        ' Theme

        Public Shared Sub LoadTheme()
            backColour = Color.White
            foreColour = Color.FromArgb(64, 64, 64)
            accentColour = Color.FromArgb(0, 120, 215)
        End Sub

        Public Shared Sub ApplyStyle(ByVal form As Form)
            form.BackColor = backColour
            form.ForeColor = foreColour
            StyleControls(form)
            For Each tabControl As TabControl In registeredTabControls
                For Each page As TabPage In tabControl.TabPages
                    page.UseVisualStyleBackColor = False
                Next
            Next
        End Sub

        Private Shared Sub StyleControls(ByVal parent As Control)
            For Each control As Control In parent.Controls
                control.BackColor = backColour
                control.ForeColor = foreColour
                If TypeOf control Is LinkLabel Then
                    DirectCast(control, LinkLabel).LinkColor = accentColour
                    ' Mono draws and hit-tests a LinkLabel's text only where it is aligned top-left.
                    If Environment.OSVersion.Platform = PlatformID.Unix Then DirectCast(control, LinkLabel).TextAlign = ContentAlignment.TopLeft
                ElseIf TypeOf control Is CheckedListBox AndAlso Environment.OSVersion.Platform = PlatformID.Unix Then
                    ' Mono does not redraw the box of an item added ticked to a list already shown.
                    AddHandler DirectCast(control, CheckedListBox).ItemCheck, Sub(sender As Object, e As ItemCheckEventArgs) DirectCast(sender, Control).Invalidate()
                End If
                StyleControls(control)
            Next
        End Sub

        Public Shared Sub StyleFrameButtons(ByVal form As Form, ByVal buttons() As Button)
            For Each button As Button In buttons
                button.FlatStyle = FlatStyle.Flat
                button.FlatAppearance.BorderSize = 0
                button.BackColor = accentColour
                button.ForeColor = Color.White
            Next
        End Sub

        ' Panels

        Public Shared Sub RegisterPanels(ByVal form As Form, ByVal slideAlways As Boolean, ByVal home As Panel, ByVal panels() As Panel, ByVal tabControls() As TabControl, ByVal listViews() As ListView)
            homeLocation = home.Location
            registeredPanels = panels
            registeredTabControls = tabControls
        End Sub

        ''' <summary>
        ''' Arms a short slide-in for the next ShowPanel.
        ''' </summary>
        Public Shared Sub ResetTransition()
            transitionArmed = True
        End Sub

        ''' <summary>
        ''' Shows the panel at the home panel's place and hides the other registered panels.
        ''' </summary>
        Public Shared Sub ShowPanel(ByVal panel As Panel, ByVal form As Form)
            For Each other As Panel In registeredPanels
                If other IsNot panel Then other.Visible = False
            Next
            panel.Location = homeLocation
            panel.Visible = True
            panel.BringToFront()
            If transitionArmed Then
                transitionArmed = False
                For offset As Integer = 40 To 0 Step -8
                    panel.Left = homeLocation.X + offset
                    panel.Refresh()
                    System.Threading.Thread.Sleep(10)
                Next
            End If
        End Sub

        Public Shared Sub ShowMessage(ByVal owner As IWin32Window, ByVal icon As Image, ByVal sound As Media.SystemSound, ByVal title As String, ByVal text As String, ByVal detail As String, ByVal footer As String, ByVal modal As Boolean)
            If title.Length = 0 Then title = AppInfo.Title
            MessageBox.Show(owner, text, title)
        End Sub

        ' Files and processes

        Public Shared Function FileExists(ByVal path As String) As Boolean
            Return File.Exists(path)
        End Function

        Public Shared Function FolderExists(ByVal path As String) As Boolean
            Return Directory.Exists(path)
        End Function

        ''' <summary>
        ''' Silent when the file is missing or locked.
        ''' </summary>
        Public Shared Sub DeleteFile(ByVal path As String)
            Try
                File.Delete(path)
            Catch ex As Exception
            End Try
        End Sub

        Public Shared Function UnixTime() As Long
            Return DateTimeOffset.UtcNow.ToUnixTimeSeconds()
        End Function

        Public Shared Function IsElevated() As Boolean
            Return New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator)
        End Function

        ''' <summary>
        ''' Returns "" when the program started, else the error text.
        ''' </summary>
        Public Shared Function StartProgram(ByVal fileName As String, ByVal arguments As String, ByVal elevated As Boolean, ByVal wait As Boolean) As String
            Try
                Dim info As New ProcessStartInfo(fileName, arguments)
                If elevated Then info.Verb = "runas"
                Dim started As Process = Process.Start(info)
                If wait Then started.WaitForExit()
                Return ""
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

        ''' <summary>
        ''' Makes the shortcut as a Windows program does, through the shell object WScript.Shell.
        ''' </summary>
        Public Shared Sub CreateShortcut(ByVal link As String, ByVal workingFolder As String, ByVal target As String, ByVal arguments As String)
            Dim shell As Object = CreateObject("WScript.Shell")
            Dim shortcut As Object = shell.CreateShortcut(link)
            shortcut.TargetPath = target
            shortcut.WorkingDirectory = workingFolder
            shortcut.Arguments = arguments
            shortcut.Save()
        End Sub

        ' Links

        Public Shared Function BuildLink(ByVal page As String, ByVal query As String) As String
            If query.Length > 0 Then Return AppInfo.HelpSite + page + "?" + query
            Return AppInfo.HelpSite + page
        End Function

        ''' <summary>
        ''' Opens the address in the browser. Mono does not hand an address to the desktop's
        ''' opener itself, so on Unix xdg-open is started with it.
        ''' </summary>
        Public Shared Sub OpenUrl(ByVal url As String)
            Try
                If Environment.OSVersion.Platform = PlatformID.Unix Then
                    Process.Start("xdg-open", """" + url + """")
                Else
                    Process.Start(url)
                End If
            Catch ex As Exception
                LogError("OpenUrl")
            End Try
        End Sub

        ''' <summary>
        ''' The news link's name is the help site's page it opens.
        ''' </summary>
        Public Shared Sub SetupNewsLink(ByVal link As LinkLabel)
            AddHandler link.LinkClicked, Sub(sender As Object, e As LinkLabelLinkClickedEventArgs) OpenUrl(BuildLink(link.Name, ""))
        End Sub

    End Class

End Namespace
