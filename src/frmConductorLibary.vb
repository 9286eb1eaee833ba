Imports System.ComponentModel

Public Class frmConductorLibary

    Private dontSave As Boolean
    Private Sub frmConductorLibary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Turn on Double Buffering of the dgConductors Data Grid (speeds up redraws when scrolling)
        ZalvaReltart.EnableDoubleBuffered(dgConductors)
        'The following code adds unicode charachter 176 to the Column headers
        dgConductors.Columns(8).HeaderText = dgConductors.Columns(8).HeaderText + " (" + Chr(176) + "C)"
        ' Indexes 8 and 6 are Everyday Temperature and Thermal Expansion in the designer's column
        ' order.
        dgConductors.Columns(6).HeaderText = dgConductors.Columns(6).HeaderText + " (x10^-6/" + Chr(176) + "C)"
        PopulateDGConductors()
        lblLibrary.Text = My.Settings.ConductorLibrary


    End Sub
    Private Sub PopulateDGConductors()
        For Each strGroup As String In ZalvaReltart.collConductorGroups
            cmbGroup.Items.Add(strGroup)
        Next
        ' Setting SelectedIndex raises SelectedIndexChanged, which fills the grid. With no groups
        ' the grid stays empty.
        If ZalvaReltart.collConductorGroups.Count > 0 Then
            cmbGroup.SelectedIndex = 0
        End If
    End Sub

    Private Sub dgConductors_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles dgConductors.UserDeletingRow
        Dim retVal As MsgBoxResult
        Dim c As CYREVIOConductor

        retVal = MsgBox("You are about to delete a Conductor. This operation cannot be undone. Do you wish to proceed?", MsgBoxStyle.YesNo, Nothing)
        If retVal = MsgBoxResult.Yes Then
            ' Removing the conductor from the shared collection keeps it from reappearing when the
            ' group is shown again.
            c = e.Row.Tag
            ZalvaReltart.collConductors.Remove(c)
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub SaveExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveExitToolStripMenuItem.Click

        Dim bIsError As Boolean

        SaveConductorData(bIsError)
        If Not bIsError Then
            ' The form only closes when validation passed. Otherwise it stays open with the error
            ' text shown on the cells.
            dontSave = False
            Me.Close()

        End If

    End Sub

    Private Sub CancelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CancelToolStripMenuItem.Click
        dontSave = True
        Me.Close()
    End Sub

    Private Sub SaveConductorData(ByRef wasErrorSaving As Boolean)
        Dim fs As System.IO.FileStream
        Dim sf As System.IO.BinaryWriter
        Dim objRow As DataGridViewRow
        Dim c As CYREVIOConductor
        Dim X As Integer
        Dim versionNumber As Integer = 2
        Dim v As String
        Dim shown As New List(Of CYREVIOConductor)

        ' Clear flag indicating if there is an unsaved Conductors
        wasErrorSaving = False

        ' Validate the contents of the Data Grid before attempting to save
        For Each objRow In dgConductors.Rows
            If Not objRow.IsNewRow Then

                ' Old error text is cleared first so a cell the user has corrected loses its
                ' marker.
                For X = 0 To objRow.Cells.Count - 1
                    objRow.Cells(X).ErrorText = ""
                    v = CStr(objRow.Cells(X).EditedFormattedValue)
                    ' Columns 0 and 1 (Name, Description) only need a value, while the rest must
                    ' also be numeric.
                    If X < 2 Then
                        If v.Length = 0 Then
                            objRow.Cells(X).ErrorText = "No Value"
                            wasErrorSaving = True
                        End If
                    End If
                    If X > 1 Then
                        If v.Length = 0 Then
                            objRow.Cells(X).ErrorText = "No Value"
                            wasErrorSaving = True
                        Else
                            If Not IsNumeric(v) Then
                                objRow.Cells(X).ErrorText = "Non Numeric Value"
                                wasErrorSaving = True
                            End If

                        End If
                    End If
                Next
            End If
        Next
        ' If the contents of the data grid are invalid (uncomplete) then dont process them
        If wasErrorSaving Then Exit Sub

        ' Save the data into a Conductor Library file
        fs = New IO.FileStream(myConductorLibrary, IO.FileMode.Create, IO.FileAccess.Write)
        sf = New IO.BinaryWriter(fs)
        ' Write the File Indicator(fixed) and File Version (changes if the order of fields in file changes)
        sf.Write("CYREVIOConductorLibrary")
        ' The version number is written straight after the file marker, so a reader can check both
        ' before reading the fields. Any change to the order of fields that Write produces needs a
        ' new number here.
        sf.Write(versionNumber)
        ' Write the Conductor Group Count
        sf.Write(ZalvaReltart.collConductorGroups.Count)
        ' Write each Conductor Group
        For Each strGroup As String In ZalvaReltart.collConductorGroups
            sf.Write(strGroup)
        Next
        ' Copy each currently displayed row into its conductor
        For Each objRow In dgConductors.Rows
            If Not objRow.IsNewRow Then
                ' A row with no Tag was typed in by the user, so a conductor object is created for
                ' it and added to the shared collection.
                c = objRow.Tag
                If c Is Nothing Then
                    c = New CYREVIOConductor
                    ' It belongs to the group on screen.
                    c.Group = cmbGroup.Text
                    collConductors.Add(c)
                End If
                c.Name = objRow.Cells(0).EditedFormattedValue.ToString
                c.Description = objRow.Cells(1).EditedFormattedValue.ToString
                ' These CSng conversions rely on the IsNumeric check above having passed for every
                ' cell from column 2 onward.
                c.ConductorArea = CSng(objRow.Cells(2).EditedFormattedValue.ToString)
                c.SelfWeight = CSng(objRow.Cells(3).EditedFormattedValue.ToString)
                c.Diameter = CSng(objRow.Cells(4).EditedFormattedValue.ToString)
                c.E = CSng(objRow.Cells(5).EditedFormattedValue.ToString)
                c.CTE = CSng(objRow.Cells(6).EditedFormattedValue.ToString)
                c.CBL = CSng(objRow.Cells(7).EditedFormattedValue.ToString)
                c.EverydayTemperature = CSng(objRow.Cells(8).EditedFormattedValue.ToString)
                c.MaxAllowableLoad = CSng(objRow.Cells(9).EditedFormattedValue.ToString)
                c.EveryDayLoad = CSng(objRow.Cells(10).EditedFormattedValue.ToString)
                shown.Add(c)
            End If
        Next
        ' Write the number of conductors, then those of the other groups and the grid's rows, so a
        ' row gone from the grid is not written
        Dim saved = collConductors.Where(Function(d) d.Group <> cmbGroup.Text OrElse shown.Contains(d)).ToList()
        sf.Write(saved.Count)
        For Each c In saved
            c.Write(sf)
        Next
        ' The writer is closed before the stream so its buffered data reaches the file before the
        ' library is read back in.
        sf.Close()
        fs.Close()

        ' Read back in the current library ready for use
        ReadConductorLibrary(myConductorLibrary)


    End Sub

    Private Sub NewConductorLibraryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewConductorLibraryToolStripMenuItem.Click
        If MsgBox("Do you want to create a new Conductor Libray?", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes Then
            sfd1.DefaultExt = "CYREVIO Conductor Library"
            sfd1.Filter = "CYREVIO Conductor Library|*.CYREVIOConductorLibrary"
            sfd1.AddExtension = True
            ' Cancelling the dialog keeps the library that is open.
            If sfd1.ShowDialog() <> DialogResult.OK Then Exit Sub
            ZalvaReltart.collConductors.Clear()
            dgConductors.Rows.Clear()
            myConductorLibrary = sfd1.FileName
            If myConductorLibrary.Length <= 0 Then
                Exit Sub
            End If
            lblLibrary.Text = myConductorLibrary
            My.Settings.ConductorLibrary = myConductorLibrary
            My.Settings.Save()
        End If
    End Sub

    Private Sub LoadConductorLibraryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadConductorLibraryToolStripMenuItem.Click

        'Ask user to specify a load case
        ofd1.DefaultExt = "CYREVIOConductorLibrary"
        ofd1.Filter = "CYREVIO Conductor Library|*.CYREVIOConductorLibrary"
        ofd1.FilterIndex = 1
        If ofd1.ShowDialog() = DialogResult.OK Then
            myConductorLibrary = ofd1.FileName
            ' Both shared collections are emptied first so nothing from the previous library
            ' remains beside what is read.
            ZalvaReltart.collConductorGroups.Clear()
            ZalvaReltart.collConductors.Clear()

            'Open chosen file and read contents
            ReadConductorLibrary(myConductorLibrary)
            ' PopulateDGConductors adds items without clearing, so the combo is emptied first to
            ' avoid duplicate groups.
            cmbGroup.Items.Clear()
            PopulateDGConductors()
            lblLibrary.Text = myConductorLibrary
            My.Settings.ConductorLibrary = myConductorLibrary
            My.Settings.Save()

        End If
    End Sub

    Private Sub dgConductors_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgConductors.CellEnter

        dgConductors.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""

    End Sub

    Private Sub cmbGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGroup.SelectedIndexChanged
        UpdateDataGrid(cmbGroup.SelectedIndex)
    End Sub

    Private Sub UpdateDataGrid(iPick As Integer)
        Dim objRow As DataGridViewRow
        Dim c As CYREVIOConductor


        ' Clearing the combo sets SelectedIndex to -1, which cannot be used to index the group
        ' collection.
        If iPick < 0 Then Exit Sub
        Cursor = Cursors.WaitCursor
        dgConductors.Rows.Clear()
        For Each c In collConductors
            ' The combo index matches the collection index because the combo is always filled from
            ' collConductorGroups in order.
            If c.Group = ZalvaReltart.collConductorGroups(iPick) Then
                objRow = dgConductors.Rows(dgConductors.Rows.Add)
                With c
                    objRow.Cells(0).Value = .Name
                    objRow.Cells(1).Value = .Description
                    objRow.Cells(2).Value = .ConductorArea
                    objRow.Cells(3).Value = .SelfWeight
                    objRow.Cells(4).Value = .Diameter
                    objRow.Cells(5).Value = .E
                    objRow.Cells(6).Value = .CTE
                    objRow.Cells(7).Value = .CBL
                    objRow.Cells(8).Value = .EverydayTemperature
                    objRow.Cells(9).Value = .MaxAllowableLoad
                    objRow.Cells(10).Value = .EveryDayLoad
                    ' Deleting, moving and saving all find the conductor through this Tag.
                    objRow.Tag = c
                End With
            End If
        Next
        Cursor = Cursors.Default
    End Sub

    Private Sub tsMoveGroup_DropDownOpening(sender As Object, e As EventArgs) Handles tsMoveGroup.DropDownOpening
        ' Populate the Group Drop Down menue when opened
        tsMoveGroup.DropDownItems.Clear()
        For Each s As String In collConductorGroups
            tsMoveGroup.DropDownItems.Add(s)
        Next
    End Sub

    Private Sub tsMoveGroup_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles tsMoveGroup.DropDownItemClicked
        ' Move a Conductor to a different Group
        Dim s As String
        s = e.ClickedItem.Text
        ' The row is removed after its group changes because the grid only shows conductors of the
        ' selected group. The new row and rows typed in since the last save have no conductor yet.
        If dgConductors.CurrentRow.Tag Is Nothing Then Exit Sub
        CType(dgConductors.CurrentRow.Tag, CYREVIOConductor).Group = s
        dgConductors.Rows.Remove(dgConductors.CurrentRow)
    End Sub

    Private Sub btnAddGroup_Click(sender As Object, e As EventArgs) Handles btnAddGroup.Click
        Dim frmAddGroup As New frmConductorGroups
        frmAddGroup.ShowDialog()
        ' Groups may have changed in the dialog, so the combo is rebuilt and reset to the first
        ' group, which reloads the grid.
        cmbGroup.Items.Clear()
        For Each strGroup As String In ZalvaReltart.collConductorGroups
            cmbGroup.Items.Add(strGroup)
        Next
        If ZalvaReltart.collConductorGroups.Count > 0 Then
            cmbGroup.SelectedIndex = 0
        End If

    End Sub
End Class
