''' <summary>
''' Checks what survives a restart in a fresh store: the four path boxes saved on quitting and the
''' lines Lizenz writes to RegDaten.txt. The second Start reads what the first left in isolated
''' storage, so the two starts must run in this order. It also checks the info window.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Test>
    Public Sub QuittingSavesThePathsAndTheNextStartRestoresThem()
        Dim paths As String() = {"TextBox2", "TextBox1", "TextBox3", "TextBox6"}
        Using New Answerer
            Dim first As Form1 = Start()
            For Each name As String In paths
                Find(first, name).Text = Path.Combine(Work, name)
            Next
            ' Quitting through the Datei menu is what saves the paths that the second Start must
            ' find.
            Click(MenuItem(first, "BeendenToolStripMenuItem"))

            Dim second As Form1 = Start()
            For Each name As String In paths
                Assert.That(Find(second, name).Text, [Is].EqualTo(Path.Combine(Work, name)))
            Next
        End Using
    End Sub

    <Test>
    Public Sub LizenzSavesWhatIsEnteredAndAWrongCheckValueStaysATrial()
        ' This Answerer fills the Lizenz dialog and clicks Registrieren instead of choosing the
        ' trial.
        Using answers As New Answerer(Sub(dialog)
                                          Find(dialog, "Reg1").Text = "Erika Muster"
                                          Find(dialog, "Reg2").Text = "Muster GmbH"
                                          Find(dialog, "PruefZahl").Text = "0123456789ABCDE"
                                          Click(Find(dialog, "Registrieren"))
                                      End Sub)
            Start().Close()
            ' On a new store, only the Lizenz dialog opens.
            Assert.That(answers.Captions, [Is].EqualTo({"Registrierung"}))
            Assert.That(File.ReadAllLines(StoreFile("RegDaten.txt")), [Is].EqualTo({"Erika Muster", "Muster GmbH", "0123456789ABCDE"}))
        End Using

        Using answers As New Answerer
            Dim form As Form1 = Start()
            ' Now that RegDaten.txt exists, a password prompt comes first. The made-up check value
            ' still leaves a trial, so Lizenz opens again.
            Assert.That(answers.Captions, [Is].EqualTo({"Passwort-Abfrage", "Registrierung"}))
            Assert.That(form.Text, Does.Contain("Testversion für max. 20 Artikel"))
        End Using
    End Sub

    <Test>
    Public Sub InfoShowsTheProgramsNameAndVersion()
        Using New Answerer
            Click(MenuItem(Start(), "InfoToolStripMenuItem"))
        End Using
        ' The window is still open after the Answerer is gone, so it was shown modeless; the
        ' Answerer closes modal windows.
        Dim window As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) TypeOf f Is info)
        Assert.That(window.Visible)
        Assert.That(Find(window, "Label1").Text, Does.Contain("easyrenameDK").And.Contain("1.0.0.0"))
    End Sub

End Class
