''' <summary>
''' Shows the application title and version in Label1 once the window loads.
''' </summary>
Public Class info

    Private Sub info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.Title & "   Version " & My.Application.Info.Version.ToString
    End Sub

End Class
