Imports System.Reflection
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts on a clean profile (no settings, data folder or Send To shortcut) and leaves
''' one behind; the forms it opens are closed.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Private ReadOnly forms As New List(Of MainForm)
    Protected ReadOnly Work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly Shortcut As String = AppLogic.Paths.RoamingFolder + StringTable.SendToFolderPath + StringTable.DeleteSecurelyWithPrefix + AppInfo.Title + StringTable.ShortcutExtension

    Protected Sub New()
        CleanProfile()
        Directory.CreateDirectory(Work)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As MainForm In forms
            form.Close()
            form.Dispose()
        Next
        CleanProfile()
        Directory.Delete(Work, True)
    End Sub

    Private Sub CleanProfile()
        Registry.CurrentUser.DeleteSubKeyTree("Software\" + AppInfo.Title, False)
        If Directory.Exists(AppLogic.Paths.DataFolder) Then Directory.Delete(AppLogic.Paths.DataFolder, True)
        File.Delete(Shortcut)
    End Sub

    ''' <summary>
    ''' Shows a MainForm as the program does; with tutorialSeen the tutorial time is stored first,
    ''' so it opens on the drop panel.
    ''' </summary>
    Protected Function OpenForm(Optional ByVal tutorialSeen As Boolean = True) As MainForm
        If tutorialSeen Then AppLogic.WriteSetting("", StringTable.TutorialName, CStr(AppLogic.UnixTime()))
        Dim form As New MainForm()
        forms.Add(form)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Protected Function MakeFile(ByVal name As String) As String
        Dim file As String = Path.Combine(Work, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, "secret")
        Return file
    End Function

    ''' <summary>
    ''' Calls a control's protected On... method, as a user's action does.
    ''' </summary>
    Protected Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Presses and releases the mouse at the start of the link's text, so only a link whose text
    ''' can be hit is clicked.
    ''' </summary>
    Protected Shared Sub ClickLink(ByVal link As LinkLabel)
        Dim textStart As New MouseEventArgs(MouseButtons.Left, 1, 3, link.Font.Height \ 2, 0)
        Raise(link, "OnMouseDown", textStart)
        Raise(link, "OnMouseUp", textStart)
    End Sub

    Protected Shared Function DropEvent(ByVal ParamArray paths() As String) As DragEventArgs
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, paths), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
    End Function

    Protected Shared Function Listed(ByVal form As MainForm) As String()
        Return form.fileList.CheckedItems.Cast(Of String)().ToArray()
    End Function

End Class
