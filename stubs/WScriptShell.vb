' Stand-in for the Windows Script Host's WScript.Shell, which CreateObject can't reach without COM.
' CreateShortcut hands out a shortcut whose Save writes its settings as plain text to the .lnk path.
<Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell

    Public Function CreateShortcut(ByVal path As String) As WshShortcut
        Return New WshShortcut With {.FullName = path}
    End Function

End Class

Public Class WshShortcut
    Public FullName As String
    Public TargetPath As String
    Public WindowStyle As Integer
    Public IconLocation As String
    Public WorkingDirectory As String

    Public Sub Save()
        IO.File.WriteAllLines(FullName, {"TargetPath=" & TargetPath, "WindowStyle=" & WindowStyle, "IconLocation=" & IconLocation, "WorkingDirectory=" & WorkingDirectory})
    End Sub
End Class
