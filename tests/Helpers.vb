Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Closes the modal windows that the program opens while a test runs, from a Windows Forms timer
''' that ticks inside their message loop. The Lizenz dialog and the others get the test's answers
''' (by default the trial button, and closing), and the caption of each is kept in Captions.
''' </summary>
Friend Class Answerer
    Implements IDisposable

    Public ReadOnly Captions As New List(Of String)
    Private ReadOnly answerLizenz, answerOther As Action(Of Form)
    Private ReadOnly answered As New List(Of Form)
    Private WithEvents Timer As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal answerLizenz As Action(Of Form) = Nothing, Optional ByVal answerOther As Action(Of Form) = Nothing)
        Me.answerLizenz = If(answerLizenz, Sub(dialog) Helpers.Click(Helpers.Find(dialog, "Testversion")))
        Me.answerOther = If(answerOther, Sub(dialog) dialog.Close())
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse answered.Contains(f) Then Continue For
            answered.Add(f)
            Captions.Add(f.Text)
            If TypeOf f Is Lizenz Then answerLizenz(f) Else answerOther(f)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub
End Class

Friend Module Helpers

    ''' <summary>Starts Form1 as the program does; an Answerer must run for what its Load opens.</summary>
    Friend Function Start() As Form1
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Friend Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>An item of the menu Datei.</summary>
    Friend Function MenuItem(ByVal form As Form, ByVal name As String) As ToolStripItem
        Return DirectCast(DirectCast(Find(form, "MenuStrip1"), MenuStrip).Items("Datei"), ToolStripMenuItem).DropDownItems(name)
    End Function

    ''' <summary>Raises Click as the user's click does, also on the buttons the designer hides.</summary>
    Friend Sub Click(ByVal item As Object)
        item.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Makes a database from stubs/schema.sql with one part a row of parts (partnr, text_val...),
    ''' numbered from 1, and the document files its entries name under docs.
    ''' </summary>
    Friend Function MakeDatabase(ByVal folder As String, ByVal ParamArray parts As String()()) As String
        Dim path As String = IO.Path.Combine(folder, "parts.mdb")
        Using con As New SqliteConnection("Data Source=" & path)
            con.Open()
            Using schema As New SqliteCommand(File.ReadAllText(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "schema.sql")), con)
                schema.ExecuteNonQuery()
            End Using
            For id As Integer = 1 To parts.Length
                Insert(con, "insert into tblPart (id, partnr) values (@id, @v)", id, parts(id - 1)(0))
                For Each entry As String In parts(id - 1).Skip(1)
                    Insert(con, "insert into tblGrid (id, propertyid, text_val) values (@id, 1, @v)", id, entry)
                    If entry.StartsWith("$(MD_DOCUMENTS)") Then
                        Dim doc As String = IO.Path.Combine(folder, "docs" & entry.Substring(15).Replace("\", "/"))
                        Directory.CreateDirectory(IO.Path.GetDirectoryName(doc))
                        File.WriteAllText(doc, entry)
                    End If
                Next
            Next
        End Using
        Return path
    End Function

    Private Sub Insert(ByVal con As SqliteConnection, ByVal sql As String, ByVal id As Integer, ByVal value As String)
        Using cmd As New SqliteCommand(sql, con)
            cmd.Parameters.AddWithValue("@id", id)
            cmd.Parameters.AddWithValue("@v", value)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Module
