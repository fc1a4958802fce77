' Stand-in for Windows' shell object WScript.Shell, which has no COM server here. It is compiled
' into the program, and CreateObject("WScript.Shell") makes it by its ProgId. Only the members
' AppLogic.CreateShortcut calls are here; Save writes the shortcut as a text file of its target,
' arguments and working folder instead of Windows' binary .lnk.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WScriptShell

    Public Function CreateShortcut(ByVal link As String) As WScriptShortcut
        Return New WScriptShortcut(link)
    End Function

End Class

Public Class WScriptShortcut

    Public TargetPath As String = ""
    Public WorkingDirectory As String = ""
    Public Arguments As String = ""
    Private ReadOnly link As String

    Public Sub New(ByVal link As String)
        Me.link = link
    End Sub

    ''' <summary>
    ''' Creates the folder that Windows always has, then writes the shortcut.
    ''' </summary>
    Public Sub Save()
        Directory.CreateDirectory(Path.GetDirectoryName(link))
        File.WriteAllLines(link, {TargetPath, Arguments, WorkingDirectory})
    End Sub

End Class
