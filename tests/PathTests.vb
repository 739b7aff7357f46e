Imports System.Reflection

''' <summary>
''' Checks that each browse button puts the path chosen in its dialog into its box, and that a
''' dialog closed without accepting leaves the box as it was.
''' </summary>
Public Class PathTests
    Inherits FormTest

    <TestCase("Button3", "OpenFileDialog1", "TextBox2", "chosen.mdb")>
    <TestCase("Button1", "FolderBrowserDialog1", "TextBox1", "chosen")>
    <TestCase("Button4", "OpenFileDialog1", "TextBox3", "chosen.txt")>
    <TestCase("Button2", "FolderBrowserDialog1", "TextBox6", "chosen")>
    Public Sub TheChosenPathFillsItsBoxAndACancelLeavesIt(ByVal button As String, ByVal dialog As String, ByVal box As String, ByVal name As String)
        Dim chosen As String = Path.Combine(Work, name)
        ' A name with a dot is made as an empty file, and any other name as a folder.
        If name.Contains(".") Then File.WriteAllText(chosen, "") Else Directory.CreateDirectory(chosen)

        Dim form As Form1
        Using New Answerer
            form = Start()
            Dim before As String = Find(form, box).Text
            ' The default Answerer only closes the dialog, which counts as a cancel.
            Click(Find(form, button))
            Assert.That(Find(form, box).Text, [Is].EqualTo(before))
        End Using

        ' The dialogs are non-public properties of Form1, so reflection presets the selection
        ' before the second click.
        Dim selection As Object = GetType(Form1).GetProperty(dialog, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
        selection.GetType().GetProperty(If(name.Contains("."), "FileName", "SelectedPath")).SetValue(selection, chosen)
        ' This time the accept button is pressed, so the preset path comes back.
        Using New Answerer(answerOther:=Sub(d) d.AcceptButton.PerformClick())
            Click(Find(form, button))
        End Using
        Assert.That(Find(form, box).Text, [Is].EqualTo(chosen))
    End Sub

End Class
