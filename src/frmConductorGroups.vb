Public Class frmConductorGroups
    Private Sub frmConductorGroups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim GroupName As String
        ' Rows are added in collection order, so grid row N matches collection position N on save.
        For Each GroupName In ZalvaReltart.collConductorGroups
            dgGroups.Rows(dgGroups.Rows.Add()).Cells(0).Value = GroupName
        Next

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim r As DataGridViewRow
        Dim newname As String
        Dim oldname As String
        Dim row As Integer
        Dim cond As CYREVIOConductor
        ' Each conductor's group before any rename, so renames that swap names do not mix groups.
        Dim before = ZalvaReltart.collConductors.ToDictionary(Function(c) c, Function(c) c.Group)
        ' Every name is checked before any is applied, so a blank name changes no group.
        For Each r In dgGroups.Rows
            If Not r.IsNewRow AndAlso CStr(r.Cells(0).EditedFormattedValue).Length = 0 Then
                MsgBox("Group name cannot be blank")
                Exit Sub
            End If
        Next
        For Each r In dgGroups.Rows
            If Not r.IsNewRow Then
                newname = r.Cells(0).EditedFormattedValue
                ' A row past the collection's end is a new group; once appended, the comparison
                ' below finds the same name and does nothing.
                If row > ZalvaReltart.collConductorGroups.Count - 1 Then
                    'conductor group added, newname is a string
                    ZalvaReltart.collConductorGroups.Add(newname)
                End If
                If newname <> ZalvaReltart.collConductorGroups(row) Then
                    'CONDUCTOR GROUP NAME HAS CHANGED
                    oldname = ZalvaReltart.collConductorGroups(row)
                    'grpname changed save new name
                    ZalvaReltart.collConductorGroups(row) = newname
                    'update all conductors pointing to old group
                    For Each cond In ZalvaReltart.collConductors
                        ' Conductors are matched by the exact name they had before the save.
                        If before(cond) = oldname Then
                            cond.Group = newname
                        End If
                    Next
                End If
            End If
            row += 1
        Next
        Me.Close()

    End Sub
End Class
