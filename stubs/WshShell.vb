' Stand-in for the WScript.Shell COM object, which isn't here: CreateObject("WScript.Shell") finds this
' class by its ProgId. Its shortcut is a small text file with the values, one a line.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WshShell
    Public Function CreateShortcut(ByVal path As String) As WshShortcut
        Return New WshShortcut With {.FullName = path}
    End Function
End Class

Public Class WshShortcut
    Public FullName As String
    Public TargetPath As String
    Public WorkingDirectory As String
    Public WindowStyle As Integer
    Public IconLocation As String

    Public Sub Save()
        Directory.CreateDirectory(Path.GetDirectoryName(FullName))
        File.WriteAllLines(FullName, {TargetPath, WorkingDirectory, CStr(WindowStyle), IconLocation})
    End Sub
End Class
