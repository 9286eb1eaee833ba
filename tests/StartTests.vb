Public Class StartTests
    <Fact>
    Sub LoadCountsAnUnregisteredRunAndReadsTheLibrary()
        My.Settings.LicenceAcceptance = True
        My.Settings.RegistrationKey = ""
        My.Settings.TimesRun = 0
        My.Settings.ConductorLibrary = StarterLibrary
        collConductors.Clear()

        Dim f = Open(Of frmZalvaRel)()
        Try
            Assert.EndsWith("Unregistered Version", f.Text)
            Assert.Equal(1, My.Settings.TimesRun)
            Assert.Equal(StarterLibrary, myConductorLibrary)
            Assert.Equal(4, collConductors.Count)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
