''' <summary>
''' Starts the main window under chosen settings and answers its modal windows. With the licence not
''' yet accepted, the first modal window is the agreement. The answer checks that no details file
''' exists yet, then accepts. Afterwards the title ends in "Unregistered Version", TimesRun has gone
''' from 0 to 1, and the library named in settings is read. With TimesRun at 1, the next start
''' offers frmEmail and resets the count to 0. With no conductors loaded, each of the four
''' calculator buttons shows "No Conductor Library loaded" and opens no form.
''' </summary>
Public Class StartTests
    <Fact>
    Sub LoadSendsNothingBeforeTheLicenceIsAcceptedCountsAnUnregisteredRunAndReadsTheLibrary()
        My.Settings.LicenceAcceptance = False
        My.Settings.RegistrationKey = ""
        My.Settings.TimesRun = 0
        My.Settings.ConductorLibrary = StarterLibrary
        collConductors.Clear()
        ' The details file is written in the temp folder before its upload, which fails here.
        Dim details = "*_" & Environment.UserName & "_" & Environment.MachineName & "_V*"
        ' Old details files are deleted first, so only a file written in this run could make the
        ' check true.
        For Each old In IO.Directory.GetFiles(IO.Path.GetTempPath(), details)
            IO.File.Delete(old)
        Next

        ' Starts True, so the assert fails if the licence window never reaches the answer.
        Dim sentBeforeAccepting As Boolean = True
        Dim f As frmZalvaRel = Nothing
        Answering(Sub() f = Open(Of frmZalvaRel)(),
            Sub(d)
                sentBeforeAccepting = IO.Directory.GetFiles(IO.Path.GetTempPath(), details).Any()
                CType(d, frmLicenceAgreement).rbAccept.Checked = True
                CType(d, frmLicenceAgreement).Button1.PerformClick()
            End Sub)
        Try
            Assert.False(sentBeforeAccepting)
            Assert.True(My.Settings.LicenceAcceptance)
            Assert.EndsWith("Unregistered Version", f.Text)
            Assert.Equal(1, My.Settings.TimesRun)
            Assert.Equal(StarterLibrary, myConductorLibrary)
            Assert.Equal(4, collConductors.Count)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class

Public Class MainWindowTests
    <Fact>
    Sub EverySecondUnregisteredStartOffersTheRegistrationEmail()
        My.Settings.LicenceAcceptance = True
        My.Settings.TimesRun = 1
        Dim offered As Boolean
        Dim f As frmZalvaRel = Nothing
        Answering(Sub() f = Open(Of frmZalvaRel)(),
            Sub(d)
                offered = TypeOf d Is frmEmail
                d.Close()
            End Sub)
        f.Dispose()
        Assert.True(offered)
        Assert.Equal(0, My.Settings.TimesRun)
    End Sub

    <Fact>
    Sub TheCalculatorsRefuseWithNoConductorLibraryLoaded()
        My.Settings.LicenceAcceptance = True
        My.Settings.TimesRun = 0
        Dim f = Open(Of frmZalvaRel)()
        Dim before = Application.OpenForms.Count
        collConductors.Clear()
        Dim messages = Answering(
            Sub()
                f.btnFinalTension.PerformClick()
                f.btnInitialTension.PerformClick()
                f.btnTensionSagBlowout.PerformClick()
                f.btnStringingTable.PerformClick()
            End Sub)
        Assert.Equal(Enumerable.Repeat("No Conductor Library loaded", 4), messages)
        ' An equal form count shows that no calculator window stayed open after its refusal.
        Assert.Equal(before, Application.OpenForms.Count)
        f.Dispose()
    End Sub
End Class
