' Copies the documentation files that belong to a list of article numbers, and creates internet
' shortcuts for their web links. The article list is read from a text file into
' Artikelbezeichnungen, matched against partnr in tblPart of a Jet database to fill Liste with
' part ids, and each id then collects up to 20 text_val entries from tblGrid. The entries are
' turned into file copies or .lnk files in the target folder. The steps can be run one by one
' (Button7, Button5, Button6, Button8, in that order, because each reads the fields the one before
' filled) or all at once by Button9, which also applies the checkboxes and the 20-row limit when
' registriert is False. The folder and file paths are kept in isolated storage between runs: the
' Closed handler writes them and Form1_Load reads them back, together with the registration data.
Option Explicit On
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Imports System.IO.IsolatedStorage

Public Class Form1

    ''' <summary>
    ''' Number of filled rows in Liste, and the row the next match is written to. Button5 and
    ''' Button9 reset it and count it up; Button6, Button8 and Button9 loop over rows 0 to z - 1, so
    ''' rows beyond it are ignored even if they still hold data.
    ''' </summary>
    Dim z As Integer = 0        'Zähler für die erkannten Artikelnummern
    ''' <summary>
    ''' Column 1 holds the tblPart id and column 2 the partnr; columns 3 to 22 hold the tblGrid
    ''' text_val entries for that id, and column 0 is never written. The size here is only a
    ''' starting value: Button5 and Button9 ReDim it to one row more than Artikelbezeichnungen has
    ''' entries.
    ''' </summary>
    Dim Liste(100, 22) As String    'Liste der Laufenden nummer, Artikelnummer, und 20 mögliche Dokupunkte
    ''' <summary>
    ''' Cleaned entries of the article file, one per line. It stays empty until Button7 or Button9
    ''' has read a file, so Button5 finds nothing and leaves z at 0 when run before that.
    ''' </summary>
    Dim Artikelbezeichnungen As String() = {}        'Liste der Artikelnummern als Text
    ''' <summary>
    ''' Set in Form1_Load. Form1_Activated reads it to enable the checkboxes, and Button9 reads it
    ''' to limit the run to the first 20 rows of Liste.
    ''' </summary>
    Dim registriert As Boolean = False      'als Vorgabewert initialisiert. Wird durch lizenz_check festgestellt


    ''' <summary>
    ''' Picks the folder that holds the documents. Its path in TextBox1 replaces the $(MD_DOCUMENTS)
    ''' placeholder when Button8 or Button9 builds source paths.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '**********************************************************************
        'Event:         Abfrage des Ordners mit den zu kopieren Dokumenten 
        '               Verzeichnis
        'Datum:         09.03.2010
        '*********************************************************************         

        OpenFileDialog1.Filter = ("Alle(*.*)|*.*|Alle Dateien (*.*)|*.*")

        OpenFileDialog1.RestoreDirectory = False

        Try
            ' On Cancel, TextBox1 keeps its earlier value, which may have come from isolated
            ' storage at load.
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = FolderBrowserDialog1.SelectedPath
            Else
            End If

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Picks the target folder into TextBox6. Copies, the Weblinks subfolder and the shortcut
    ''' working directory are all built from it, and Button10 opens it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '**********************************************************************
        'Event:         Abfrage des Zielordners
        'Datum:         09.03.2010
        '*********************************************************************         

        OpenFileDialog1.Filter = ("Alle(*.*)|*.*|Alle Dateien (*.*)|*.*")

        OpenFileDialog1.RestoreDirectory = False

        Try
            ' On Cancel, TextBox6 keeps its earlier value.
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox6.Text = FolderBrowserDialog1.SelectedPath
            Else
            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Picks the text file with the article numbers into TextBox3, which Button7 and Button9 read.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '**********************************************************************
        'Event:         Abfrage der Datei mit den Artikelnmmern
        'Datum:         09.03.2010
        '*********************************************************************

        OpenFileDialog1.Filter = ("Alle(*.*)|*.*|Alle Dateien (*.*)|*.*")

        OpenFileDialog1.RestoreDirectory = False

        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' An empty file name leaves TextBox3 unchanged instead of clearing it.
                If OpenFileDialog1.FileName = "" Then Exit Sub
                TextBox3.Text = OpenFileDialog1.FileName
            Else
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Picks the database file into TextBox2; Button5, Button6 and Button9 put this path into their
    ''' connection strings.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '**********************************************************************
        'Event:         Abfrage der Datenbank mit Open File Dialog
        'Datum:         09.03.2010
        '*********************************************************************

        OpenFileDialog1.Filter = ("Alle(*.*)|*.*|Alle Dateien (*.*)|*.*")

        OpenFileDialog1.RestoreDirectory = False

        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                If OpenFileDialog1.FileName = "" Then Exit Sub
                TextBox2.Text = OpenFileDialog1.FileName
            Else
                Exit Sub
            End If

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Fills Liste from Artikelbezeichnungen, so Button7 must have run first. Each row written here
    ''' gets only columns 1 and 2; Button6 fills the rest.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '**********************************************************************
        'Event:         Die Artikelnummer welche in der Datei mit deren Derscriptions
        '               werden ermittelt, geprüft ob in Datenabnk vorhanden und
        '               und  in einem Array mit Bezeichungen gespeichert.
        'Datum:         09.03.2010
        '*********************************************************************

        Dim con As New System.Data.OleDb.OleDbConnection

        ' The Jet OLE DB provider opens the file named in TextBox2 exactly as typed; an empty or
        ' wrong path fails at Open below.
        con.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & TextBox2.Text & ";Persist Security Info=False"

        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim ds As System.Data.DataSet
        Dim cmd As System.Data.OleDb.OleDbCommand

        Try
            con.Open()

        Catch ex As Exception

            ' On failure the handler returns before z and Liste are reset, so the results of the
            ' previous run stay in place.
            MessageBox.Show(ex.Message, "Beim Öffnen der Datenbank ist ein Fehler aufgetreten.")
            Exit Sub

        End Try

        cmd = New OleDb.OleDbCommand

        cmd.Connection = con

        ' All of tblPart is loaded at once, and matching is done in memory below instead of one
        ' query per article.
        cmd.CommandText = "select id, partnr from tblPart order by id"

        da = New System.Data.OleDb.OleDbDataAdapter

        da.SelectCommand = cmd

        ds = New DataSet

        da.Fill(ds, "tblPart")
        ' After Fill the connection is closed; the DataSet keeps the rows, and the grid and the
        ' loop below read only that copy.
        con.Close()

        ' The grid only shows the loaded table; the matching below reads ds directly.
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "tblPart"

        ' Resetting z and Liste starts the list anew, with a row for each line of the list, so no
        ' entry of an earlier run is left.
        z = 0
        ReDim Liste(Artikelbezeichnungen.Length, 22)
        Dim a As Integer
        ' Every entry is compared with every row, so an entry whose partnr occurs in two rows
        ' gives two Liste rows, and an entry listed twice in the file is also stored twice.
        For a = 0 To (Artikelbezeichnungen.Length - 1)

            ' Empty entries, such as the one the split leaves after a final line break, fail this
            ' test and are skipped.
            If Artikelbezeichnungen(a).Length > 4 Then     'Nur wenn Artikelbezeichnung mehr als 4 Zeichen aufweist
                Dim i As Integer
                For i = 0 To (ds.Tables(0).Rows.Count - 1)     'Gehe in Datenbank und vergleich Artikelbezeichnung
                    ' The comparison is an exact string match with nothing trimmed here, so it
                    ' relies on the cleaning Button7 did on each entry.
                    If Artikelbezeichnungen(a) = ds.Tables(0).Rows(i)("partnr").ToString Then   'wenn vorhanden dann speichere in Liste
                        Liste(z, 1) = ds.Tables(0).Rows(i)("id").ToString
                        Liste(z, 2) = ds.Tables(0).Rows(i)("partnr").ToString

                        ' The id and partnr of each match are also written to TextBox4 so the user
                        ' can see what was found.
                        TextBox4.AppendText(Liste(z, 1) & "   " & Liste(z, 2) & vbNewLine)

                        z += 1      'Zähler z um einen erhöhen
                    End If
                Next
            End If

        Next

    End Sub

    ''' <summary>
    ''' Adds the tblGrid entries to the rows Button5 found, matching tblGrid id against the tblPart
    ''' id in column 1. Running it twice overwrites the same columns with the same values, but
    ''' TextBox5 then lists them twice.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        '**********************************************************************
        'Event:         Die zu der Artikelnummer gehörigen Dokupunkte werden ermittelt
        'Datum:         09.03.2010
        '*********************************************************************

        If z = 0 Then Exit Sub          'Wenn keine Daten in Liste vorhanden erneut suchen

        Dim con As New System.Data.OleDb.OleDbConnection
        ' Uses the same database file as Button5; if TextBox2 has changed in between, the ids in
        ' Liste come from another file.
        con.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & TextBox2.Text & ";Persist Security Info=False"

        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim ds As System.Data.DataSet
        Dim cmd As System.Data.OleDb.OleDbCommand


        Try
            con.Open()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Beim Öffnen der Datenbank ist ein Fehler aufgetreten.")
            Exit Sub

        End Try

        cmd = New OleDb.OleDbCommand

        cmd.Connection = con

        ' All tblGrid rows are loaded; only id and text_val are used below.
        cmd.CommandText = "select id, propertyid, text_val from tblGrid order by id"

        da = New System.Data.OleDb.OleDbDataAdapter
        da.SelectCommand = cmd

        ds = New DataSet
        ' The DataSet table is given the name tblPart even though it holds tblGrid rows; the code
        ' below reaches it through Tables(0), so the name has no effect there.
        da.Fill(ds, "tblPart")
        con.Close()

        DataGridView2.DataSource = ds
        DataGridView2.DataMember = "tblPart"

        Dim a, b As Integer
        Dim y As Integer
        y = 2
        ' Each row starts again at column 3 and takes at most 20 entries, up to column 22.
        For a = 0 To (z - 1)                                                    ' Durchlaufe Liste mit den gefunden Artikellinummern
            y = 2
            For b = 0 To (ds.Tables(0).Rows.Count - 1)                      ' Durchlaufe Datenbank mit Druckpunkten
                ' Because And evaluates both sides, the id comparison runs for every row. Once y
                ' reaches 22, further matches for this part are skipped. Example: a part with 25
                ' matching rows fills columns 3 to 22 with 20 of them, and the other five are
                ' dropped.
                If Liste(a, 1) = ds.Tables(0).Rows(b)("id").ToString And y < 22 Then     ' wenn beide übereinstimmen
                    y += 1                                              ' hochzählen damit wir immer richtige Spalte abfrage haben
                    Liste(a, y) = ds.Tables(0).Rows(b)("text_val").ToString      ' und aufzeichnen
                    TextBox5.AppendText(Liste(a, y) & vbNewLine)
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Reads the article file named in TextBox3 into Artikelbezeichnungen and cleans each entry so
    ''' Button5 can compare it with partnr.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        '**********************************************************************
        'Event:         Inhalt der Datei mit den Artikelbeschriftungen einlesen und speichern
        'Datum:         09.03.2010
        '*********************************************************************

        Try
            Dim a As Integer
            Dim MyData As String
            Dim myReader As StreamReader
            ' A missing file returns without a message and leaves Artikelbezeichnungen as it was.
            If File.Exists(TextBox3.Text) Then
                Cursor.Current = Cursors.WaitCursor
                ' The whole file is read into one string at once.
                myReader = File.OpenText(TextBox3.Text)
                MyData = myReader.ReadToEnd
                myReader.Close()
            Else
                Exit Sub
            End If

            ' Only spaces at the very start and end of the whole text are removed; spaces inside
            ' or around single entries stay.
            MyData = MyData.TrimStart(" "c)
            MyData = MyData.TrimEnd(" "c)
            ' The string is converted to a Char here, so the text is split on CR only. The LF that
            ' then starts each following entry is trimmed off in the loop.
            Artikelbezeichnungen = MyData.Split(vbCrLf)
            ' Example: the text "A1234" CR LF "B5678" CR LF is split into "A1234", LF "B5678" and
            ' LF. After the trims below these become "A1234", "B5678" and an empty entry, which
            ' Button5 skips by its length rule.
            For a = 0 To (Artikelbezeichnungen.Length - 1)
                ' Each entry is shown in TextBox8 before it is cleaned, so line ends left in it
                ' show up in the box.
                TextBox8.AppendText(Artikelbezeichnungen(a))
                TextBox8.AppendText(vbNewLine)
                ' The four trims remove line end characters at both ends of the entry, whichever
                ' order they come in.
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).TrimEnd(vbLf)
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).TrimEnd(vbCr)
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).TrimStart(vbLf)
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).TrimStart(vbCr)
                ' A leading character with code 14 is removed as well; characters with this code
                ' elsewhere in the entry stay.
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).TrimStart(ChrW(14))
                ' The Replace removes any LF left inside the entry, so the entry can match partnr
                ' exactly.
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).Replace(vbLf, "")
            Next
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            ' Any error while reading or cleaning ends up here; entries processed before the error
            ' stay cleaned in Artikelbezeichnungen.
            MessageBox.Show("Es konnten leider keine Artikelbezeichnungen importiert werden", "Fehler beim importieren", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub


    ''' <summary>
    ''' Goes through columns 3 to 22 of each found row and handles every entry: entries that start
    ''' with "http" become shortcuts in the Weblinks subfolder, and all others are copied as files.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim MyArray() As String
        Dim Path As String
        Dim Path2 As String
        Dim artikelvomweg As String
        For a = 0 To (z - 1)
            For b = 3 To 22
                ' In Visual Basic a String compared to Nothing is also equal when it is empty, so
                ' unfilled columns and empty text_val values are both skipped.
                If Liste(a, b) = Nothing Then Continue For
                If Liste(a, b).StartsWith("http") And Liste(a, b).Length > 1 Then
                    ' The trimmed value is written back into Liste, so later runs see the trimmed
                    ' entry.
                    Liste(a, b) = Liste(a, b).TrimStart(" "c)
                    Liste(a, b) = Liste(a, b).TrimEnd(" "c)
                    ' Only the text before the first line feed is used as the link; any further
                    ' lines of the entry are ignored.
                    MyArray = Liste(a, b).Split(vbLf)
                    MyArray(0) = MyArray(0).Replace(vbLf, "")
                    Path = MyArray(0).Replace("/", "_")
                    Path = Path.Replace(":", "_")
                    For Each Zeichen As Char In IO.Path.GetInvalidFileNameChars : Path = Path.Replace(Zeichen, "_") : Next
                    ' The Weblinks folder is created the first time a link needs it.
                    If Not Directory.Exists(TextBox6.Text & "\Weblinks") Then Directory.CreateDirectory(TextBox6.Text & "\Weblinks")
                    ' The return value of MakeShortcut is not used; a failure only shows its
                    ' message and the loop goes on.
                    MakeShortcut(MyArray(0), TextBox6.Text & "\Weblinks", Path, TextBox6.Text)
                End If
                ' Entries not starting with "http" are taken as file paths. The placeholder is
                ' replaced by the source folder to find the file, and removed to get the relative
                ' part that is appended to the target folder. Example: "$(MD_DOCUMENTS)\pdf\a.pdf"
                ' with source C:\Docs and target D:\Out is copied from C:\Docs\pdf\a.pdf to
                ' D:\Out\pdf\a.pdf.
                If Not Liste(a, b).StartsWith("http") And Liste(a, b).Length > 1 Then
                    MyArray = Liste(a, b).Split(vbLf)
                    MyArray(0) = MyArray(0).Replace(vbLf, "")
                    Path2 = MyArray(0).Replace("$(MD_DOCUMENTS)", TextBox1.Text)
                    artikelvomweg = MyArray(0).Replace("$(MD_DOCUMENTS)", "")
                    ' Files that do not exist are skipped without a message.
                    If File.Exists(Path2) Then
                        ' AllDialogs shows the copy progress and asks before overwriting, and
                        ' DoNothing means a cancel by the user raises no exception.
                        My.Computer.FileSystem.CopyFile(Path2, TextBox6.Text & artikelvomweg, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                    End If
                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Writes a .lnk file named Name in ShortcutFolder that points at File, through the
    ''' WScript.Shell COM object created by late binding.
    ''' </summary>
    Private Function MakeShortcut(ByVal File As String, ByVal ShortcutFolder As String, ByVal Name As String, ByVal WorkDirectory As String)
        Try
            Dim WshShell = CreateObject("WScript.Shell")
            Dim shortcut As Object
            ' CreateShortcut only builds the object in memory; nothing is written until Save is
            ' called.
            shortcut = WshShell.CreateShortcut(ShortcutFolder & "\" & Name & ".lnk")
            shortcut.TargetPath = File
            shortcut.WindowStyle = 1
            ' The icon is taken from the target itself at index 0.
            shortcut.IconLocation = File & ",0"
            shortcut.WorkingDirectory = WorkDirectory
            shortcut.Save()
        Catch ex As Exception
            ' Any COM error, such as a folder that cannot be written to, shows this message and
            ' returns False.
            MsgBox("Der ShortCut konnte nicht erstellt werden.")
            Return (False)
        End Try
    End Function

    ''' <summary>
    ''' Runs the whole job in one step: reads and cleans the article file, matches it against
    ''' tblPart, collects the tblGrid entries, and then copies files and creates shortcuts. All
    ''' messages go to Statusmeldungen. Unlike Button8, it copies only the entries whose checkbox is
    ''' ticked and creates shortcuts only when weblinks is checked.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim a As Integer

        Try
            Dim MyData As String
            Dim myReader As StreamReader
            ' A missing file returns without a message and nothing else runs.
            If File.Exists(TextBox3.Text) Then
                Cursor.Current = Cursors.WaitCursor
                myReader = File.OpenText(TextBox3.Text)
                MyData = myReader.ReadToEnd
                myReader.Close()
            Else
                Exit Sub
            End If

            MyData = MyData.TrimStart(" "c)
            MyData = MyData.TrimEnd(" "c)
            ' The string is converted to a Char here, so the text is split on CR only. The LF that
            ' then starts each following entry is trimmed off in the loop.
            Artikelbezeichnungen = MyData.Split(vbCrLf)
            ' Statusmeldungen is cleared at the start of each run, so it shows only the current
            ' run.
            Statusmeldungen.Clear()
            Statusmeldungen.AppendText("Artikel werden eingelesen:" & vbNewLine)
            For a = 0 To (Artikelbezeichnungen.Length - 1)
                Statusmeldungen.AppendText(Artikelbezeichnungen(a))
                Statusmeldungen.AppendText(vbNewLine)
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).TrimEnd(vbLf)
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).TrimEnd(vbCr)
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).TrimStart(vbLf)
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).TrimStart(vbCr)
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).TrimStart(ChrW(14))
                ' The Replace removes any LF left inside the entry, so the entry can match partnr
                ' exactly.
                Artikelbezeichnungen(a) = Artikelbezeichnungen(a).Replace(vbLf, "")
            Next
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            MessageBox.Show("Es konnten leider keine Artikelbezeichnungen importiert werden", "Fehler beim importieren!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Unlike Button7, a reading error here stops the whole run before the database is
            ' opened.
            Exit Sub
        End Try

        Dim con As New System.Data.OleDb.OleDbConnection
        con.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & TextBox2.Text & ";Persist Security Info=False"

        Try
            con.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Beim Öffnen der Datenbank ist ein Fehler aufgetreten.")
            Exit Sub

        End Try

        Dim cmd As New System.Data.OleDb.OleDbCommand
        cmd.Connection = con
        cmd.CommandText = "select id, partnr from tblPart order by id"

        Dim da As New System.Data.OleDb.OleDbDataAdapter

        da.SelectCommand = cmd
        Dim ds As New DataSet

        da.Fill(ds, "tblPart")
        con.Close()

        ' z and Liste are reset the same way as in Button5, so no row of an earlier run is left.
        z = 0
        ReDim Liste(Artikelbezeichnungen.Length, 22)
        Dim w, i As Integer
        For w = 0 To (Artikelbezeichnungen.Length - 1)

            If Artikelbezeichnungen(w).Length > 4 Then     'Nur wenn Artikelbezeichnung mehr als 4 Zeichen aufweist
                For i = 0 To (ds.Tables(0).Rows.Count - 1)     'Gehe in Datenbank und vergleich Artikelbezeichnung
                    If Artikelbezeichnungen(w) = ds.Tables(0).Rows(i)("partnr").ToString Then   'wenn vorhanden dann speichere in Liste
                        Liste(z, 1) = ds.Tables(0).Rows(i)("id").ToString
                        Liste(z, 2) = ds.Tables(0).Rows(i)("partnr").ToString

                        Statusmeldungen.AppendText(Liste(z, 1) & "   " & Liste(z, 2) & vbNewLine)

                        z += 1      'Zähler z um einen erhöhen
                    End If
                Next
            End If

        Next
        ' When no article matches, the handler returns without the closing message and copies
        ' nothing.
        If z = 0 Then Exit Sub

        ' A second connection is opened for tblGrid after the first was closed; both use the path
        ' in TextBox2.
        Dim con2 As New System.Data.OleDb.OleDbConnection
        con2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & TextBox2.Text & ";Persist Security Info=False"


        Try
            con2.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Beim Öffnen der Datenbank ist ein Fehler aufgetreten.")
            Exit Sub

        End Try

        Dim cmd2 As New System.Data.OleDb.OleDbCommand
        cmd2.Connection = con2
        cmd2.CommandText = "select id, propertyid, text_val from tblGrid order by id"

        Dim da2 As New System.Data.OleDb.OleDbDataAdapter

        da2.SelectCommand = cmd2
        Dim ds2 As New DataSet

        ' The table name passed to Fill has no effect on the code below, which reads the table
        ' through Tables(0).
        da2.Fill(ds2, "tblPart")
        con2.Close()

        Dim c, d As Integer
        Dim y As Integer
        y = 2
        For c = 0 To (z - 1)                                                    ' Durchlaufe Liste mit den gefunden Artikellinummern
            y = 2
            ' Every tblGrid row whose id equals the part id fills the next column, up to column 22.
            ' The first match goes to column 3 because y is raised from 2 before it is used.
            For d = 0 To (ds2.Tables(0).Rows.Count - 1)                      ' Durchlaufe Datenbank mit Druckpunkten
                If Liste(c, 1) = ds2.Tables(0).Rows(d)("id").ToString And y < 22 Then     ' wenn beide übereinstimmen
                    y += 1                                              ' hochzählen damit wir immer richtige Spalte abfrage haben
                    Liste(c, y) = ds2.Tables(0).Rows(d)("text_val").ToString      ' und aufzeichnen
                    Statusmeldungen.AppendText(Liste(c, y) & vbNewLine)
                End If
            Next
        Next

        ' Index k holds the state of checkbox Dokuk for k from 1 to 20; indexes 0, 21 and 22 stay
        ' False.
        Dim Doku(22) As Boolean


        Doku(1) = Doku1.Checked
        Doku(2) = Doku2.Checked
        Doku(3) = Doku3.Checked
        Doku(4) = Doku4.Checked
        Doku(5) = Doku5.Checked
        Doku(6) = Doku6.Checked
        Doku(7) = Doku7.Checked
        Doku(8) = Doku8.Checked
        Doku(9) = Doku9.Checked
        Doku(10) = Doku10.Checked
        Doku(11) = Doku11.Checked
        Doku(12) = Doku12.Checked
        Doku(13) = Doku13.Checked
        Doku(14) = Doku14.Checked
        Doku(15) = Doku15.Checked
        Doku(16) = Doku16.Checked
        Doku(17) = Doku17.Checked
        Doku(18) = Doku18.Checked
        Doku(19) = Doku19.Checked
        Doku(20) = Doku20.Checked


        ' The limit writes to the field z itself, so after an unregistered run Button8 also sees
        ' at most 20 rows. Example: 35 matches are cut to rows 0 to 19.
        If registriert = False And z > 20 Then z = 20

        For a = 0 To (z - 1)
            For b = 3 To 22


                If Liste(a, b) = Nothing Then Continue For
                ' Web links depend only on the weblinks checkbox, not on the Doku checkboxes.
                If Liste(a, b).StartsWith("http") And Liste(a, b).Length > 1 And weblinks.Checked = True Then
                    Dim MyArray() As String
                    Dim Path As String
                    Liste(a, b) = Liste(a, b).TrimStart(" "c)
                    Liste(a, b) = Liste(a, b).TrimEnd(" "c)
                    MyArray = Liste(a, b).Split(vbLf)
                    MyArray(0) = MyArray(0).Replace(vbLf, "")
                    Path = MyArray(0).Replace("/", "_")
                    Path = Path.Replace(":", "_")
                    For Each Zeichen As Char In IO.Path.GetInvalidFileNameChars : Path = Path.Replace(Zeichen, "_") : Next
                    If Not Directory.Exists(TextBox6.Text & "\Weblinks") Then Directory.CreateDirectory(TextBox6.Text & "\Weblinks")
                    MakeShortcut(MyArray(0), TextBox6.Text & "\Weblinks", Path, TextBox6.Text)
                End If
                ' Doku(b - 2) ties each column to a checkbox: column 3, the first tblGrid entry of
                ' a part, belongs to Doku1, and column 22 belongs to Doku20.
                If Not Liste(a, b).StartsWith("http") And Liste(a, b).Length > 1 And Doku(b - 2) = True Then
                    Dim MyArray() As String
                    Dim Path2 As String
                    Dim artikelvomweg As String
                    MyArray = Liste(a, b).Split(vbLf)
                    MyArray(0) = MyArray(0).Replace(vbLf, "")
                    Path2 = MyArray(0).Replace("$(MD_DOCUMENTS)", TextBox1.Text)
                    artikelvomweg = MyArray(0).Replace("$(MD_DOCUMENTS)", "")
                    If File.Exists(Path2) Then
                        ' Same copy as in Button8: progress and overwrite dialogs are shown, and a
                        ' cancel raises no exception.
                        My.Computer.FileSystem.CopyFile(Path2, TextBox6.Text & artikelvomweg, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                    End If
                End If
            Next

        Next
        ' The message is shown whenever the loop ends, even if some files were missing and
        ' skipped.
        MessageBox.Show("Fertig.", "Alles OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' The shell opens the target folder path in TextBox6 in the program Windows uses for
        ' folders.
        Process.Start(TextBox6.Text)
    End Sub
    ''' <summary>
    ''' Writes the four paths to separate files in the user and assembly isolated store, where
    ''' Form1_Load reads them back. Each write has its own Try, so one failure does not stop the
    ''' others.
    ''' </summary>
    Private Sub Form1_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        '**********************************************************************
        'Event:         Schreibt die Einträge der Verzeichnisse
        '               und der Dateiliste ins Arbeitsverzeichnis
        'Datum:         20.04.2010
        '*********************************************************************

        Dim store As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForAssembly

        Try

            ' FileMode.Create replaces an existing file, so only the current value is kept.
            Dim iAFS As New IsolatedStorageFileStream("Datenbank.txt", FileMode.Create, store)

            ' Closing the StreamWriter also flushes and closes the stream below it.
            Dim sw As StreamWriter = New StreamWriter(iAFS)

            sw.Write(TextBox2.Text)

            sw.Close()

        Catch ioe As Exception

            MessageBox.Show(ioe.Message, "Fehler bei Abspeichern der Daten", MessageBoxButtons.OK, MessageBoxIcon.Hand)

        End Try

        Try

            Dim iAFS As New IsolatedStorageFileStream("Dokuverzeichnis.txt", FileMode.Create, store)

            Dim sw As StreamWriter = New StreamWriter(iAFS)

            sw.Write(TextBox1.Text)

            sw.Close()

        Catch ioe As Exception

            MessageBox.Show(ioe.Message, "Fehler bei Abspeichern der Daten", MessageBoxButtons.OK, MessageBoxIcon.Hand)

        End Try

        Try

            ' The article list path goes into the file named Herstellerliste.txt.
            Dim iAFS As New IsolatedStorageFileStream("Herstellerliste.txt", FileMode.Create, store)

            Dim sw As StreamWriter = New StreamWriter(iAFS)

            sw.Write(TextBox3.Text)

            sw.Close()

        Catch ioe As Exception

            MessageBox.Show(ioe.Message, "Fehler bei Abspeichern der Daten", MessageBoxButtons.OK, MessageBoxIcon.Hand)

        End Try

        Try

            Dim iAFS As New IsolatedStorageFileStream("Zielverzeichnis.txt", FileMode.Create, store)

            Dim sw As StreamWriter = New StreamWriter(iAFS)

            sw.Write(TextBox6.Text)

            sw.Close()

        Catch ioe As Exception

            MessageBox.Show(ioe.Message, "Fehler bei Abspeichern der Daten", MessageBoxButtons.OK, MessageBoxIcon.Hand)

        End Try

    End Sub
    ''' <summary>
    ''' Turns each byte into two uppercase hex digits, so the 16 bytes of an MD5 hash give 32
    ''' characters. Example: bytes 10 and 255 give "0AFF".
    ''' </summary>
    Private Function ByteArrayToString(ByVal arrInput As Byte()) As String
        '************************************************************************************
        'Convert byte array to hexadecimal string
        '
        'Datum:       09.2005
        '
        'benötigte Module:  System.IO
        '                   System.Text
        '
        '************************************************************************************
        Dim sb As New StringBuilder(arrInput.Length)
        For i As Integer = 0 To arrInput.Length - 1
            sb.Append(arrInput(i).ToString("X2"))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Enables weblinks and all 20 Doku checkboxes when registriert is True. It runs on every
    ''' activation and never disables them, so a value set in Form1_Load takes effect the first time
    ''' the form is activated.
    ''' </summary>
    Private Sub Form1_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If registriert Then
            weblinks.Enabled = True
            Doku1.Enabled = True
            Doku2.Enabled = True
            Doku3.Enabled = True
            Doku4.Enabled = True
            Doku5.Enabled = True
            Doku6.Enabled = True
            Doku7.Enabled = True
            Doku8.Enabled = True
            Doku9.Enabled = True
            Doku10.Enabled = True
            Doku11.Enabled = True
            Doku12.Enabled = True
            Doku13.Enabled = True
            Doku14.Enabled = True
            Doku15.Enabled = True
            Doku16.Enabled = True
            Doku17.Enabled = True
            Doku18.Enabled = True
            Doku19.Enabled = True
            Doku20.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' First fills the path text boxes from isolated storage, then checks the registration data and
    ''' sets registriert and the window title.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '**********************************************************************
        'Event:         Die Einträge der Datei und Verzeichnisnamen
        '               werden ausgelesen
        'Datum:         20.04.2010
        '*********************************************************************

        Try
            ' Opens the store with the user and assembly scopes, the same kind of store the Closed
            ' handler writes to.
            Dim store As IsolatedStorageFile = IsolatedStorageFile.GetStore((IsolatedStorageScope.User Or IsolatedStorageScope.Assembly), Nothing, Nothing)

            If store.FileExists("Datenbank.txt") Then

                Dim sr As StreamReader = New StreamReader(New IsolatedStorageFileStream("Datenbank.txt", FileMode.Open, store))
                ' Only the first line is read; the Closed handler writes a single value without a
                ' line break.
                TextBox2.Text = sr.ReadLine
                sr.Close()
            End If

            If store.FileExists("Dokuverzeichnis.txt") Then

                Dim sr As StreamReader = New StreamReader(New IsolatedStorageFileStream("Dokuverzeichnis.txt", FileMode.Open, store))
                TextBox1.Text = sr.ReadLine
                sr.Close()
            End If

            If store.FileExists("Herstellerliste.txt") Then

                Dim sr As StreamReader = New StreamReader(New IsolatedStorageFileStream("Herstellerliste.txt", FileMode.Open, store))
                TextBox3.Text = sr.ReadLine
                sr.Close()
            End If

            If store.FileExists("Zielverzeichnis.txt") Then

                Dim sr As StreamReader = New StreamReader(New IsolatedStorageFileStream("Zielverzeichnis.txt", FileMode.Open, store))
                TextBox6.Text = sr.ReadLine
                sr.Close()
            End If

            ' All four reads share one Try, so an error in one file skips the files after it and
            ' also skips this Dispose.
            store.Dispose()


        Catch ex As Exception
            MessageBox.Show("Beim laden der Voreintellungen ist ein Fehler aufgeteten.", "Ladefehler", MessageBoxButtons.OK)
        End Try

        '****************************************** Lizenzkontrolle Anfang *************************************
        Dim registrieren As New Lizenz
        Try
            Dim Reg1 As String = ""
            Dim Reg2 As String = ""
            Dim PruefZahl As String = ""
            ' The store is opened again because the one above was disposed.
            Dim store As IsolatedStorageFile = IsolatedStorageFile.GetStore((IsolatedStorageScope.User Or IsolatedStorageScope.Assembly), Nothing, Nothing)

            If store.FileExists("RegDaten.txt") Then

                Dim sr As StreamReader = New StreamReader(New IsolatedStorageFileStream("RegDaten.txt", FileMode.Open, store))
                ' The file is expected to hold three lines: two registration values and a check
                ' value. Lines that are missing are read as Nothing.
                Reg1 = sr.ReadLine
                Reg2 = sr.ReadLine
                PruefZahl = sr.ReadLine
                sr.Close()
            End If

            If store.FileExists("RegDaten.txt") Then

                ' ************  Registrierungsdaten werden eingelesen und mit PW-Prüfsumme abgeglichen 
                Dim Schnipsel As String
                Dim Buffer As Byte()
                Dim pwÜberprüfung() As Byte
                Dim pwhash As String
                ' The check uses the two registration values joined together with a fixed suffix.
                Schnipsel = Reg1 + Reg2 + "Midatra"
                ' ASCII encoding turns each character outside ASCII into a question mark before
                ' the hash is computed.
                Buffer = Encoding.ASCII.GetBytes(Schnipsel)

                Dim pwPruefung As New MD5CryptoServiceProvider
                pwÜberprüfung = pwPruefung.ComputeHash(Buffer)
                pwhash = ByteArrayToString(pwÜberprüfung)
                Dim pwHashSchnipsel As String
                ' Takes three five-character pieces of the 32-character hex hash, at offsets 2, 12
                ' and 22, and joins them into 15 characters. The stored check value must equal
                ' this exactly, including case, because ByteArrayToString writes uppercase digits.
                pwHashSchnipsel = pwhash.Substring(2, 5) + pwhash.Substring(12, 5) + pwhash.Substring(22, 5)

                If PruefZahl = pwHashSchnipsel Then             '   Passwort stimmt 
                    If PruefZahl.Substring(0, 5) = pwhash.Substring(2, 5) Then
                        registriert = True
                    End If
                    ' The title shows the first registration value.
                    Me.Text = "Midatra dokucopy registriert auf " + Reg1
                Else                                            '   falsches Passwort 
                    ' On a mismatch the program starts in trial mode and shows the Lizenz dialog
                    ' modally.
                    MessageBox.Show("Falsch. Die Passwort Abfrage war nicht erfolgreich !", "Passwort-Abfrage", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    registriert = False
                    Me.Text = "Midatra dokucopy Testversion für max. 20 Artikel"
                    registrieren.ShowDialog()
                    If DialogResult = DialogResult.OK Then
                        registriert = True
                        Me.Text = "Midatra dokucopy registriert auf " + Reg1
                    End If
                    If DialogResult = DialogResult.Abort Then
                        registriert = False
                        Me.Text = "Midatra dokucopy Testversion für max. 20 Artikel"
                    End If

                End If

            End If


            ' Without a registration file the Lizenz dialog is shown, and registriert stays False
            ' unless the OK branch runs.
            If Not store.FileExists("RegDaten.txt") Then ' Noch nichts vorhanden

                registrieren.ShowDialog()
                If DialogResult = DialogResult.OK Then
                    registriert = True
                    Me.Text = "Midatra dokucopy erfolgreich registriert"
                End If
                If DialogResult = DialogResult.Abort Then
                    registriert = False
                    Me.Text = "Midatra dokucopy Testversion für max. 20 Artikel"
                End If

            End If


        Catch ex As Exception
            ' Any error during the check lands here; registriert keeps the value it had before the
            ' error.
            MessageBox.Show("Bei der Lizenzüberprüfung ist ein Fehler aufgeteten. Sie müssen sich neu registrieren.", "Ladefehler", MessageBoxButtons.OK)

        End Try
        '****************************************** Lizenzkontrolle Ende *************************************

    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        ' Closing the form raises the Closed event, and its handler saves the paths.
        Close()
    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        info.Show()
    End Sub

End Class
