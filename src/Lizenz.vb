Imports System.IO.IsolatedStorage

Public Class Lizenz

    ''' <summary>
    ''' The three values are written as the lines of RegDaten.txt in the store that Form1_Load
    ''' reads. Nothing is checked here: Form1_Load compares the check value at the next start.
    ''' </summary>
    Private Sub Registrieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Registrieren.Click
        '**********************************************************************
        'Event:         Schreibt die Registrierungsdaten ins Arbeitsverzeichnis
        '*********************************************************************

        Try
            Dim store As IsolatedStorageFile = IsolatedStorageFile.GetStore((IsolatedStorageScope.User Or IsolatedStorageScope.Assembly), Nothing, Nothing)

            Dim sw As StreamWriter = New StreamWriter(New IsolatedStorageFileStream("RegDaten.txt", FileMode.Create, store))

            sw.WriteLine(Reg1.Text)
            sw.WriteLine(Reg2.Text)
            sw.WriteLine(PruefZahl.Text)

            sw.Close()

        Catch ioe As Exception

            MessageBox.Show(ioe.Message, "Fehler bei Abspeichern der Daten", MessageBoxButtons.OK, MessageBoxIcon.Hand)

        End Try

    End Sub

End Class
