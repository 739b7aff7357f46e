<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Each test gets its own folder and, through XDG_CONFIG_HOME, its own isolated storage, so the
''' program starts as on a new machine: no saved paths and no RegDaten.txt.
''' </summary>
Public MustInherit Class FormTest

    Protected Work As String

    <SetUp>
    Public Sub NewFolderAndStore()
        Work = Path.Combine(Path.GetTempPath(), "easyrenameDK-tests-" & Guid.NewGuid().ToString())
        Directory.CreateDirectory(Work)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Work, "config"))
    End Sub

    <TearDown>
    Public Sub CloseForms()
        Using New Answerer
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                f.Close()
            Next
        End Using
        Directory.Delete(Work, True)
    End Sub

    Protected Function StoreFile(ByVal name As String) As String
        Return Directory.GetFiles(Path.Combine(Work, "config"), name, SearchOption.AllDirectories).Single()
    End Function

End Class
