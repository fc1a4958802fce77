' Stand-in for the outside shredding helper that the program ships encrypted as template.bin.
' It takes the arguments MainForm.shredCheckedItems builds, -p <passes> "<file or folder>", overwrites
' the file, or every file under the folder, with random bytes for the given number of passes,
' flushing each pass to disk, then deletes the files and the folders. A link under the folder is
' deleted, not followed. It prints a line per file and pass, and exits with 1 when anything is left.
Imports System.IO
Imports System.Security.Cryptography

Module Program

    Function Main(ByVal args() As String) As Integer
        Dim passes As Integer = CInt(args(1))
        Dim target As String = args(2)
        Dim files() As String = {target}
        If Directory.Exists(target) Then files = Directory.GetFiles(target, "*", SearchOption.AllDirectories).Where(Function(f) Not Linked(Path.GetDirectoryName(f), target)).ToArray()
        Dim random As RandomNumberGenerator = RandomNumberGenerator.Create()
        Dim buffer(65535) As Byte
        For Each file As String In files
            Try
                Using stream As New FileStream(file, FileMode.Open, FileAccess.Write, FileShare.None)
                    For pass As Integer = 1 To If(Linked(file, target), 0, passes)
                        stream.Position = 0
                        Dim remaining As Long = stream.Length
                        Do While remaining > 0
                            random.GetBytes(buffer)
                            Dim count As Integer = CInt(Math.Min(remaining, buffer.Length))
                            stream.Write(buffer, 0, count)
                            remaining -= count
                        Loop
                        stream.Flush(True)
                        Console.WriteLine("Pass " & pass & " of " & passes & ": " & file)
                    Next
                End Using
                System.IO.File.Delete(file)
            Catch ex As Exception
                Console.WriteLine("Failed: " & file & " (" & ex.Message & ")")
            End Try
        Next
        If Directory.Exists(target) Then
            ' Deepest folders first; a folder that still holds a file stays.
            For Each folder As String In Directory.GetDirectories(target, "*", SearchOption.AllDirectories).Where(Function(f) Not Linked(Path.GetDirectoryName(f), target)).OrderByDescending(Function(f) f.Length).Concat({target})
                Try
                    Directory.Delete(folder)
                Catch ex As Exception
                    Console.WriteLine("Failed: " & folder & " (" & ex.Message & ")")
                End Try
            Next
        End If
        Return If(System.IO.File.Exists(target) OrElse Directory.Exists(target), 1, 0)
    End Function

    ''' <summary>
    ''' The path, or a folder above it below the target, is a link.
    ''' </summary>
    Function Linked(ByVal path As String, ByVal target As String) As Boolean
        Do While path.Length > target.Length
            If System.IO.File.GetAttributes(path).HasFlag(FileAttributes.ReparsePoint) Then Return True
            path = System.IO.Path.GetDirectoryName(path)
        Loop
        Return False
    End Function

End Module
