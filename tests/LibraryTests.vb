Imports System.IO

Public Class LibraryTests
    ''' <summary>
    ''' A copy of the starter library with a second group "Spare" that holds Mars, loaded as
    ''' Load Conductor Library loads it.
    ''' </summary>
    Private Function TwoGroupLibrary() As String
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".CYREVIOConductorLibrary")
        ' Works on a copy, so saves in these tests never change the shared starter file.
        IO.File.Copy(StarterLibrary, file)
        myConductorLibrary = file
        ReadConductorLibrary(file)
        ' Spare exists only in memory until a save writes it into the copy.
        collConductorGroups.Add("Spare")
        collConductors.Single(Function(c) c.Name = "Mars").Group = "Spare"
        Return file
    End Function

    <Fact>
    Sub SaveKeepsEveryGroupAMovedConductorAndANewRowAndDropsARemovedRow()
        Dim file = TwoGroupLibrary()
        Dim f = Open(Of frmConductorLibary)()
        ' Row 0 (Dog) is made current, and item 1 of Move Group moves it into Spare.
        f.dgConductors.CurrentCell = f.dgConductors.Rows(0).Cells(0)
        f.ctmConductorOperations.Show(f.dgConductors, New Drawing.Point(10, 10))
        f.tsMoveGroup.ShowDropDown()
        f.tsMoveGroup.DropDownItems(1).PerformClick()
        f.ctmConductorOperations.Close()
        ' Switches the grid to Spare before adding Oak, so the new row belongs to that group when
        ' saved.
        f.cmbGroup.SelectedIndex = 1
        f.dgConductors.Rows.Add("Oak", "AAAC 7/4.75", "124", "3.4", "14.25", "59", "23", "36.3", "15", "50", "18")
        ' Mono's Delete key removes the row without raising UserDeletingRow.
        f.dgConductors.Rows.Remove(f.dgConductors.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(0).Value) = "Mars"))
        f.SaveExitToolStripMenuItem.PerformClick()

        ' Rereading the file shows what Save & Exit actually wrote: both groups, Dog and Oak in
        ' Spare, Mars gone, and four conductors in all.
        ReadConductorLibrary(file)
        Assert.Equal({"Standard", "Spare"}, collConductorGroups)
        Assert.Equal(4, collConductors.Count)
        Assert.Equal({"Dog", "Oak"}, collConductors.Where(Function(c) c.Group = "Spare").Select(Function(c) c.Name).OrderBy(Function(n) n))
        ' CBL comes from the eighth grid column, 36.3.
        Assert.Equal(36.3F, collConductors.Single(Function(c) c.Name = "Oak").CBL)
    End Sub

    <Fact>
    Sub DeletedRowsLoseTheirConductorsAndTheNewRowIsNotMoved()
        TwoGroupLibrary()
        Dim f = Open(Of frmConductorLibary)()
        ' With the new row current, Move Group must do nothing. The grid still holds Standard's
        ' three conductors plus its new row.
        f.dgConductors.CurrentCell = f.dgConductors.Rows(f.dgConductors.NewRowIndex).Cells(0)
        f.ctmConductorOperations.Show(f.dgConductors, New Drawing.Point(10, 10))
        f.tsMoveGroup.ShowDropDown()
        f.tsMoveGroup.DropDownItems(1).PerformClick()
        f.ctmConductorOperations.Close()
        Assert.Equal(4, f.dgConductors.Rows.Count)

        ' Dog and ACSR 54/7/3.53 are deleted as Windows' Delete key deletes selected rows, lowest
        ' first; Mono's Delete key raises no UserDeletingRow.
        f.dgConductors.ClearSelection()
        f.dgConductors.Rows(0).Selected = True
        f.dgConductors.Rows(2).Selected = True
        ' OnUserDeletingRow is raised through reflection so the form's deletion handler runs, and
        ' each row is removed after it, as the grid would do.
        Dim deleting = GetType(DataGridView).GetMethod("OnUserDeletingRow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Answering(
            Sub()
                For Each row In f.dgConductors.SelectedRows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.Index).ToList()
                    deleting.Invoke(f.dgConductors, {New DataGridViewRowCancelEventArgs(row)})
                    f.dgConductors.Rows.Remove(row)
                Next
            End Sub)
        ' Switching to Spare and back rebuilds the grid from collConductors, which proves the
        ' deleted conductors left the collection, not just the grid.
        f.cmbGroup.SelectedIndex = 1
        f.cmbGroup.SelectedIndex = 0
        Assert.Equal({"Drake"}, From r In f.dgConductors.Rows.Cast(Of DataGridViewRow) Where Not r.IsNewRow Select CStr(r.Cells(0).Value))
        f.Dispose()
    End Sub

    <Fact>
    Sub CancellingTheNewOrOpenDialogKeepsTheLibrary()
        Dim file = TwoGroupLibrary()
        Dim f = Open(Of frmConductorLibary)()
        ' Cancel in the new-library prompt and Cancel in the open dialog must each leave the path,
        ' groups, conductors and grid as they were.
        Answering(Sub() f.NewConductorLibraryToolStripMenuItem.PerformClick(), Sub(d) Press(d, "Cancel"))
        f.ofd1.FileName = StarterLibrary
        Answering(Sub() f.LoadConductorLibraryToolStripMenuItem.PerformClick(), Sub(d) Press(d, "Cancel"))
        Assert.Equal(file, myConductorLibrary)
        Assert.Equal({"Standard", "Spare"}, collConductorGroups)
        Assert.Equal(4, collConductors.Count)
        Assert.Equal(4, f.dgConductors.Rows.Count)
        f.Dispose()
    End Sub

    <Fact>
    Sub ANewLibraryIsTheOneOpenedAtTheNextStart()
        TwoGroupLibrary()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".CYREVIOConductorLibrary")
        Dim f = Open(Of frmConductorLibary)()
        f.sfd1.FileName = file
        ' The new library's path shows on lblLibrary. Save & Exit then makes it the library the
        ' main window reads at start.
        Answering(Sub() f.NewConductorLibraryToolStripMenuItem.PerformClick(), Sub(d) Press(d, "Save"))
        Assert.Equal(file, f.lblLibrary.Text)
        f.SaveExitToolStripMenuItem.PerformClick()

        My.Settings.LicenceAcceptance = True
        My.Settings.TimesRun = 0
        Dim main = Open(Of frmZalvaRel)()
        main.Dispose()
        Assert.Equal(file, myConductorLibrary)
        Assert.Empty(collConductors)
        ' The new library is empty, so the starter library is reloaded for later tests.
        LoadStarterLibrary()
    End Sub

    <Fact>
    Sub AVersion1FilePutsItsConductorsInGroupStandard()
        Dim file = Path.GetTempFileName()
        ' Writes the header, two Integer 1s and one record: two strings, nine Singles 1 to 9, two
        ' strings and a Single.
        Using k As New BinaryWriter(IO.File.Create(file))
            k.Write("CYREVIOConductorLibrary")
            k.Write(1)
            k.Write(1)
            k.Write("Old") : k.Write("Version 1")
            For i = 1 To 9
                k.Write(CSng(i))
            Next
            k.Write("") : k.Write("") : k.Write(0.0F)
        End Using
        ReadConductorLibrary(file)
        ' The reader puts the conductor in group Standard, and the ninth Single becomes
        ' EveryDayLoad.
        Assert.Equal({"Standard"}, collConductorGroups)
        Assert.Equal("Standard", Assert.Single(collConductors).Group)
        Assert.Equal(9.0F, collConductors(0).EveryDayLoad)
    End Sub

    <Fact>
    Sub AFileWithTheWrongHeaderIsRefusedAndLeavesTheGroups()
        TwoGroupLibrary()
        Dim file = Path.GetTempFileName()
        Using k As New BinaryWriter(IO.File.Create(file))
            ' Another program's header is refused with a message, and the groups loaded before
            ' stay as they were.
            k.Write("CYREVIOCalculatorLoadcaseSet")
            k.Write(2)
        End Using
        Dim messages = Answering(Sub() ReadConductorLibrary(file))
        Assert.Equal({"The selected file is not a CYREVIO Conductor Library"}, messages)
        Assert.Equal({"Standard", "Spare"}, collConductorGroups)
    End Sub
End Class
