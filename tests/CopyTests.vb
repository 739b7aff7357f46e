''' <summary>
''' Drives Form1's copy buttons against a SQLite parts database built by MakeDatabase, with a list
''' file, a docs folder and an empty target folder for each test. StartOn fills the four path boxes,
''' and each button is clicked through Helpers.Click. Copied then lists what landed under the
''' target. An Answerer closes the dialogs the form opens and records their captions, which several
''' tests check.
''' </summary>
Public Class CopyTests
    Inherits FormTest

    ''' <summary>
    ''' StartOn sets this field and Copied reads it, so StartOn must run before any call to Copied.
    ''' </summary>
    Private Target As String

    ''' <summary>
    ''' Starts the program on a database that MakeDatabase makes from parts, a list file of the
    ''' given lines (CRLF), the document folder and an empty target folder.
    ''' </summary>
    Private Function StartOn(ByVal list As String(), ByVal ParamArray parts As String()()) As Form1
        Target = Path.Combine(Work, "target")
        Directory.CreateDirectory(Target)
        ' Every line ends in CRLF, including the last: {"A", "B"} gives A, CRLF, B, CRLF.
        File.WriteAllText(Path.Combine(Work, "list.txt"), String.Join(vbCrLf, list) & vbCrLf)
        ' Start comes before the boxes are filled, so whatever Load puts in them is overwritten.
        ' An Answerer must already be running for the dialogs that Load opens.
        Dim form As Form1 = Start()
        ' MakeDatabase writes parts.mdb in Work and the document files under Work/docs, which is
        ' the folder TextBox1 is given next.
        Find(form, "TextBox2").Text = MakeDatabase(Work, parts)
        Find(form, "TextBox1").Text = Path.Combine(Work, "docs")
        Find(form, "TextBox3").Text = Path.Combine(Work, "list.txt")
        Find(form, "TextBox6").Text = Target
        Return form
    End Function

    Private Function Copied() As String()
        ' Lists every file under Target, recursively, relative to it. Target.Length + 1 drops the
        ' folder and its separator, so Target/Daten/a.pdf becomes Daten/a.pdf.
        Return Directory.GetFiles(Target, "*", SearchOption.AllDirectories).Select(Function(f) f.Substring(Target.Length + 1)).ToArray()
    End Function

    <Test>
    Public Sub Button9CopiesTheListedPartsFilesAndMakesTheirWebLinks()
        Using answers As New Answerer
            ' PART-0001 and PART-0002 are listed and have documents. ABCD is listed as well.
            ' PART-9999 has no part, and PART-0003 has a part but is not listed. The expected
            ' result holds only the first two parts' documents plus one web link, and the n/a
            ' entry leaves no file.
            Dim form As Form1 = StartOn({"PART-0001", "PART-0002", "ABCD", "PART-9999"},
                                        {"PART-0001", "$(MD_DOCUMENTS)\Daten\a.pdf", "http://example.com/a", "n/a"},
                                        {"PART-0002", "$(MD_DOCUMENTS)\Daten\Tief\b.pdf"},
                                        {"ABCD", "$(MD_DOCUMENTS)\d.pdf"},
                                        {"PART-0003", "$(MD_DOCUMENTS)\c.pdf"})
            Click(Find(form, "Button9"))

            Assert.That(answers.Captions.Last(), [Is].EqualTo("Alles OK"))
            Assert.That(Copied(), [Is].EquivalentTo({"Daten/Tief/b.pdf", "Daten/a.pdf", "Weblinks/http___example.com_a.lnk"}))
            ' MakeDatabase wrote each entry as its own file's content, so this shows the copy came
            ' from the matching source, with the subfolder Daten\Tief kept.
            Assert.That(File.ReadAllText(Path.Combine(Target, "Daten/Tief/b.pdf")), [Is].EqualTo("$(MD_DOCUMENTS)\Daten\Tief\b.pdf"))
            ' The .lnk holds the text that WshShortcut.Save writes, one setting per line.
            Assert.That(File.ReadAllLines(Path.Combine(Target, "Weblinks/http___example.com_a.lnk")), Has.Member("TargetPath=http://example.com/a"))
        End Using
    End Sub

    <Test>
    Public Sub TheTrialStopsAfterTwentyMatchedParts()
        ' More parts than the 101 rows that Liste first holds.
        Dim parts As String()() = Enumerable.Range(1, 102).Select(Function(n) {"PART-" & n.ToString("0000"), "$(MD_DOCUMENTS)\" & n.ToString("000") & ".pdf"}).ToArray()
        Using New Answerer
            ' Every part is listed and matched, yet only 001.pdf to 020.pdf are expected. With no
            ' RegDaten.txt the program runs as a trial, which the default Answerer keeps by
            ' clicking Testversion.
            Dim form As Form1 = StartOn(parts.Select(Function(p) p(0)).ToArray(), parts)
            Click(Find(form, "Button9"))
        End Using
        Assert.That(Copied(), [Is].EquivalentTo(Enumerable.Range(1, 20).Select(Function(n) n.ToString("000") & ".pdf")))
    End Sub

    <Test>
    Public Sub EachRunKeepsTwentyEntriesOfItsOwnParts()
        ' Twenty-one entries for a single part, 01.pdf to 21.pdf.
        Dim entries As String() = Enumerable.Range(1, 21).Select(Function(n) "$(MD_DOCUMENTS)\" & n.ToString("00") & ".pdf").ToArray()
        Using answers As New Answerer
            ' PART-0002 is in the database but not in this first list.
            Dim form As Form1 = StartOn({"PART-0001"}, {"PART-0001"}.Concat(entries).ToArray(), {"PART-0002", "$(MD_DOCUMENTS)\Neu\c.pdf"})
            Click(Find(form, "Button9"))
            Assert.That(Copied(), Has.Length.EqualTo(20))

            ' The target is deleted and the list replaced, so the second click on the same form
            ' runs with only PART-0002. Copied needs the target folder back, so that run must
            ' create it again.
            Directory.Delete(Target, True)
            File.WriteAllText(Path.Combine(Work, "list.txt"), "PART-0002" & vbCrLf)
            Click(Find(form, "Button9"))
            ' Only PART-0002's single document is expected, so nothing from the first run may
            ' carry over.
            Assert.That(Copied(), [Is].EqualTo({"Neu/c.pdf"}))
            Assert.That(answers.Captions.Last(), [Is].EqualTo("Alles OK"))
        End Using
    End Sub

    <Test>
    Public Sub AMissingDatabaseShowsTheErrorAndCopiesNothing()
        Using answers As New Answerer
            Dim form As Form1 = StartOn({"PART-0001"}, {"PART-0001", "$(MD_DOCUMENTS)\a.pdf"})
            ' The box now names a file that was never made.
            Find(form, "TextBox2").Text = Path.Combine(Work, "missing.mdb")
            Click(Find(form, "Button9"))

            Assert.That(answers.Captions.Last(), [Is].EqualTo("Beim Öffnen der Datenbank ist ein Fehler aufgetreten."))
            Assert.That(Copied(), [Is].Empty)
            ' The open must not create the file: OleDbConnection sets FailIfMissing, so SQLite
            ' reports the missing file instead of making an empty database.
            Assert.That(File.Exists(Path.Combine(Work, "missing.mdb")), [Is].False)
        End Using
    End Sub

    <Test>
    Public Sub Button7ReadsTheList()
        Using New Answerer
            Dim form As Form1 = StartOn({"PART-0001", "PART-0002"}, {"PART-0001"})
            Click(Find(form, "Button7"))
            Assert.That(Find(form, "TextBox8").Text, Does.Contain("PART-0001").And.Contain("PART-0002"))
        End Using
    End Sub

    <Test>
    Public Sub Button5MatchesThePartsAndButton6CollectsTheirEntries()
        Using New Answerer
            Dim form As Form1 = StartOn({"PART-0002", "PART-9999"},
                                        {"PART-0001", "$(MD_DOCUMENTS)\a.pdf"},
                                        {"PART-0002", "$(MD_DOCUMENTS)\b.pdf", "http://example.com/b"})
            ' Only the second Button5 click follows Button7's read of the list. Afterwards
            ' TextBox4 must hold exactly one line.
            Click(Find(form, "Button5"))
            Click(Find(form, "Button7"))
            Click(Find(form, "Button5"))
            ' The line is the part's id, three spaces and its number. PART-0002 is the second row
            ' MakeDatabase inserts, so its id is 2. PART-9999 has no part and gives no line.
            Assert.That(Find(form, "TextBox4").Text, [Is].EqualTo("2   PART-0002" & vbCrLf))
            Click(Find(form, "Button6"))
            ' Only PART-0002's entries are expected, in insertion order, one per CRLF line.
            Assert.That(Find(form, "TextBox5").Text, [Is].EqualTo("$(MD_DOCUMENTS)\b.pdf" & vbCrLf & "http://example.com/b" & vbCrLf))
        End Using
    End Sub

    <Test>
    Public Sub Button5AndButton6ShowAMissingDatabaseAndStop()
        Using answers As New Answerer
            Dim form As Form1 = StartOn({"PART-0001"}, {"PART-0001", "$(MD_DOCUMENTS)\a.pdf"})
            Click(Find(form, "Button7"))
            Click(Find(form, "Button5"))
            Find(form, "TextBox2").Text = Path.Combine(Work, "missing.mdb")
            Click(Find(form, "Button5"))
            Click(Find(form, "Button6"))
            ' The second Button5 click and the Button6 click each show the open error once, giving
            ' two captions in all.
            Assert.That(answers.Captions, Has.Exactly(2).EqualTo("Beim Öffnen der Datenbank ist ein Fehler aufgetreten."))
        End Using
    End Sub

    <Test>
    Public Sub Button8CopiesEveryEntry()
        Using New Answerer
            Dim form As Form1 = StartOn({"PART-0001"}, {"PART-0001", "$(MD_DOCUMENTS)\Daten\a.pdf", "http://example.com/a", "n/a"})
            ' The steps run in order: read the list, match the parts, collect the entries, then
            ' copy them.
            For Each button As String In {"Button7", "Button5", "Button6", "Button8"}
                Click(Find(form, button))
            Next
        End Using
        Assert.That(Copied(), [Is].EquivalentTo({"Daten/a.pdf", "Weblinks/http___example.com_a.lnk"}))
    End Sub

    <Test>
    Public Sub Button10HandsTheTargetFolderToXdgOpen()
        Dim opened As String = Path.Combine(Work, "opened")
        ' This shell script writes its first argument to the file named by opened. Putting Work
        ' first on PATH makes it the xdg-open that Process.Start runs.
        File.WriteAllText(Path.Combine(Work, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > '" & opened & "'" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & Path.Combine(Work, "xdg-open")).WaitForExit()
        Dim given As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Work & ":" & given)
        Try
            Using New Answerer
                Dim form As Form1 = Start()
                ' The folder name contains a space, so it must reach xdg-open as a single
                ' argument, which the quotes added in Process.Start provide.
                Dim folder As String = Path.Combine(Work, "Ziel Ordner")
                Directory.CreateDirectory(folder)
                Find(form, "TextBox6").Text = folder
                Click(Find(form, "Button10"))

                ' xdg-open runs as a separate process, so the test polls up to 100 times at 50 ms,
                ' five seconds in all.
                For wait As Integer = 1 To 100
                    If File.Exists(opened) Then Exit For
                    Threading.Thread.Sleep(50)
                Next
                Assert.That(File.ReadAllText(opened), [Is].EqualTo(folder & vbLf))
                ' The form must still be open after the click.
                Assert.That(Application.OpenForms.Cast(Of Form), Has.Member(form))
            End Using
        Finally
            ' PATH is restored even when an assertion fails, so later tests find the real
            ' xdg-open.
            Environment.SetEnvironmentVariable("PATH", given)
        End Try
    End Sub

End Class
