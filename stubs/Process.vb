' Stand-in for the Windows shell opening a folder: Mono's Process.Start throws "Cannot find the
' specified file" for a folder and never runs xdg-open. Start hands the path to xdg-open, which
' opens it in the desktop's file manager. Only the member that Form1 calls.
Friend Class Process

    Public Shared Function Start(ByVal fileName As String) As Global.System.Diagnostics.Process
        Return Global.System.Diagnostics.Process.Start(New Global.System.Diagnostics.ProcessStartInfo("xdg-open", """" & fileName & """") With {.UseShellExecute = False})
    End Function

End Class
