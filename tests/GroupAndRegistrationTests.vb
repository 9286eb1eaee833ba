''' <summary>
''' Saving the group grid renames groups by row position. Renaming row 0 renames that group in
''' collConductorGroups and in every conductor's Group, while a blank name is refused with a message
''' and changes nothing. When two rows swap names, each group's conductors follow their row, so Mars
''' moves from Spare into Main. An empty or wrong registration code shows a message, leaves
''' RegistrationKey empty and keeps the form open.
''' </summary>
Public Class GroupAndRegistrationTests
    <Fact>
    Sub ARenamedGroupRenamesItsConductorsAndABlankNameIsRefused()
        LoadStarterLibrary()
        Dim f = Open(Of frmConductorGroups)()
        f.dgGroups.Rows(0).Cells(0).Value = "Main"
        f.btnSave.PerformClick()
        Assert.Equal({"Main"}, collConductorGroups)
        Assert.All(collConductors, Sub(c) Assert.Equal("Main", c.Group))

        f = Open(Of frmConductorGroups)()
        f.dgGroups.Rows(0).Cells(0).Value = ""
        Dim messages = Answering(Sub() f.btnSave.PerformClick())
        Assert.Equal({"Group name cannot be blank"}, messages)
        Assert.Equal({"Main"}, collConductorGroups)
        f.Dispose()

        collConductorGroups.Add("Spare")
        collConductors.Single(Function(c) c.Name = "Mars").Group = "Spare"
        f = Open(Of frmConductorGroups)()
        f.dgGroups.Rows(0).Cells(0).Value = "Spare"
        f.dgGroups.Rows(1).Cells(0).Value = "Main"
        f.btnSave.PerformClick()
        Assert.Equal({"Spare", "Main"}, collConductorGroups)
        Assert.Equal({"Mars"}, collConductors.Where(Function(c) c.Group = "Main").Select(Function(c) c.Name))
    End Sub

    <Fact>
    Sub NoCodeOrAWrongCodeLeavesTheProductUnregistered()
        My.Settings.RegistrationKey = ""
        Dim f = Open(Of frmEnterRegistration)()
        Dim messages = Answering(
            Sub()
                f.Button1.PerformClick()
                f.txtRego.Text = "ABCD-1234"
                f.Button1.PerformClick()
            End Sub)
        Assert.Equal({"Nothing Entered", "Wrong code entered"}, messages)
        Assert.Equal("", My.Settings.RegistrationKey)
        Assert.True(f.Visible)
        f.Dispose()
    End Sub
End Class
