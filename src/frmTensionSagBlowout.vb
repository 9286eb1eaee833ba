' Windows form that takes a conductor picked from a group, an everyday tension given as a
' percentage of breaking load, an everyday temperature, MES and span. For each grid row of
' temperature and wind pressure, it solves a cubic tension state equation by Newton iteration and
' fills in tension, percent of breaking load, sag and blowout. Picking a conductor copies its
' properties into myDesign, which the calculation, the tension validator and the printout all
' read. Load cases are saved to and read from a binary file with a fixed field order. Printing
' pages through the grid using CurrentRow and PageNumber, which BeginPrint resets and each
' PrintPage call advances. Entering an input box or changing the conductor blanks the computed
' columns, so results never sit beside inputs they weren't computed from.
Option Explicit On

Imports System.IO
Imports System.Drawing.Printing


Public Class frmTensionSagBlowout


    ''' <summary>
    ''' The conductor last picked in cmbConductor. Its values are copied into myDesign rather than
    ''' used directly by the calculation.
    ''' </summary>
    Dim PickedConductor As CYREVIOConductor
    ''' <summary>
    ''' Working design object shared by the calculation, the start-tension label and the printout.
    ''' It holds whatever conductor was picked last, plus the everyday load written by
    ''' btnCalculate_Click.
    ''' </summary>
    Dim myDesign As New CYREVIOConductorDesignData

    ''' <summary>
    ''' Index of the next grid row to print. It carries the position from one PrintPage call to the
    ''' next so a long table continues on the following page.
    ''' </summary>
    Dim CurrentRow As Integer
    ''' <summary>
    ''' Page counter drawn in each page header. It is reset together with CurrentRow before a print
    ''' run.
    ''' </summary>
    Dim PageNumber As Integer
    ''' <summary>
    ''' Conductors of the selected group, kept in the same order as the text entries in cmbConductor
    ''' so that a combo index can be used directly as a list index.
    ''' </summary>
    Dim collConductorsInGroup As New List(Of CYREVIOConductor)

    ''' <summary>
    ''' Setting cmbGroup.SelectedIndex here raises cmbGroup_SelectedIndexChanged, which rebuilds the
    ''' conductor list and reselects iConductor. In that way the previous group and conductor come
    ''' back when the form is opened again.
    ''' </summary>
    Private Sub frmTensionSagBlowout_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim myGroup As String

        For Each myGroup In collConductorGroups
            cmbGroup.Items.Add(myGroup)
        Next

        ' A saved MES of zero is treated as "nothing saved", so the box keeps its designer text.
        If SavedMES <> 0.0F Then
            txtMES.Text = SavedMES.ToString(fmString)    '2.3
        End If
        If iGroup <> -1 Then
            cmbGroup.SelectedIndex = iGroup
        End If

        ' Chr(176) is the degree sign. It is appended at run time to the everyday temperature
        ' label and to the temperature column header (column 1).
        lblTempEveryday.Text &= " (" & Chr(176) & "C)"    '2.3
        dgCases.Columns.Item(1).HeaderText &= " (" & Chr(176) & "C)"


    End Sub





    ''' <summary>
    ''' Validates every input and every grid cell first, so all errors show at once. It then derives
    ''' the starting tension, the everyday sag and, for each row, the tension, percent of breaking
    ''' load, sag and blowout. Results go into grid columns 3 to 6.
    ''' </summary>
    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click

        ' bAnyInputInvalid is set True by any failed check. The calculation below runs only while
        ' it stays False.
        Dim bAnyInputInvalid As Boolean
        Dim SEverydayTension As Single
        Dim SEverydayTemp As Single

        Dim SWind As Single

        Dim SSpan As Single
        Dim SMES As Single
        Dim SSagEveryday As Single
        Dim SDeadTension As Single
        Dim TempLoad As Single
        Dim STemp As Single
        Dim TempTension As Single
        Dim A1 As Single
        Dim A2 As Single
        Dim drow As DataGridViewRow


        ' Error markers set here are not cleared when the input becomes valid again. Only the
        ' Validating and TextChanged handlers and the conductor change clear them.
        If cmbConductor.SelectedIndex = -1 Then
            Me.ErrorProvider1.SetError(cmbConductor, "No Conductor selected")
            bAnyInputInvalid = True
        End If

        If Not IsNumeric(txtStringing.Text) Then
            ErrorProvider1.SetError(txtStringing, "Invalid Character")
            bAnyInputInvalid = True
        End If

        If Not IsNumeric(txtMES.Text) Then
            ErrorProvider1.SetError(txtMES, "Invalid Character")
            bAnyInputInvalid = True
        End If

        If Not IsNumeric(txtSTemperature.Text) Then
            ErrorProvider1.SetError(txtSTemperature, "Invalid Character")
            bAnyInputInvalid = True
        End If

        If Not IsNumeric(txtSpan.Text) Then
            Me.ErrorProvider1.SetError(txtSpan, "Invalid Character")
            bAnyInputInvalid = True
        End If

        ' EditedFormattedValue is read so that a cell still being edited is checked with its typed
        ' text. A blank cell fails IsNumeric and blocks the whole calculation.
        For Each drow In dgCases.Rows
            If Not drow.IsNewRow Then
                If Not IsNumeric(CStr(drow.Cells(1).EditedFormattedValue)) Then
                    Me.ErrorProvider1.SetError(dgCases, "Invalid Character")
                    bAnyInputInvalid = True
                End If
                If Not IsNumeric(CStr(drow.Cells(2).EditedFormattedValue)) Then
                    Me.ErrorProvider1.SetError(dgCases, "Invalid Character")
                    bAnyInputInvalid = True
                End If

            End If
        Next

        If Not bAnyInputInvalid Then
            ' Option Strict is off, so these assignments convert the box text to Single
            ' implicitly. They only run after IsNumeric has passed for every box.
            SEverydayTemp = txtSTemperature.Text
            SEverydayTension = txtStringing.Text
            SSpan = txtSpan.Text
            SMES = txtMES.Text

            ' Stores the typed percentage in myDesign so the design matches what CalcStartTension
            ' receives below.
            myDesign.EveryDayLoad = SEverydayTension

            ' SDeadTension is the tension at everyday conditions. It is the denominator of the
            ' everyday sag and the first guess for every row's Newton iteration.
            SDeadTension = CalcStartTension(SMES, myDesign, SEverydayTension)

            ' Parabolic sag w·L²/(8T). For example, weight 10, span 100 and tension 20000 give
            ' 10·10000/160000 = 0.625, shown as "0.63".
            SSagEveryday = myDesign.SISelfWeight * SSpan ^ 2 / (8.0F * SDeadTension)
            lblSagEveryDay.Text = SSagEveryday.ToString("0.00")

            'Loop through all datagrid rows

            For Each drow In dgCases.Rows
                ' The grid's blank entry row is skipped here, as it was in the validation loop
                ' above.
                If Not drow.IsNewRow Then

                    ' Column 1 is the row temperature. Column 2 (Wind (Pa)) goes into
                    ' SWind and is multiplied by SIDiameter to give the horizontal
                    ' load per length used in TempLoad and blowout.
                    STemp = drow.Cells(1).EditedFormattedValue
                    ' Like the validated cells, this uses the edited text and converts it
                    ' implicitly, so the values used are the ones that just passed IsNumeric.
                    SWind = drow.Cells(2).EditedFormattedValue    '2.3

                    ' The design's own wind pressure is zeroed before ConductorCalculations. The
                    ' row's wind enters this row's results only through SWind in TempLoad and
                    ' SBlowOut.
                    myDesign.WindPressure = 0.0F
                    myDesign.ConductorCalculations()

                    'Catenary load  - weight plus wind
                    TempLoad = Math.Sqrt(myDesign.SISelfWeight ^ 2 + (SWind * myDesign.SIDiameter) ^ 2)

                    'Cubic curve constants for a conductor using the catenary states equation
                    'T^2*(T +A1) = A2
                    'Where A1 = C1 & A2 = C2
                    'For a maximum temeperature loadcase
                    '          C1 = sMES * DeadTension / (r*C) = MES*DeadTension / (DeadTension^2 -Tension^2)
                    '          C2 = C1^2 * TempLoad^2


                    'Use constants to calculate new tension 
                    'see Tension state cubic curve euation above

                    'Initial start point for calculating here is the ever-day tension
                    'Denominator of the catenary constant (DeadTension^2-LoadTension^2
                    A1 = Math.Pow(myDesign.CatenaryConstant1 * myDesign.SelfWeight * SMES / SDeadTension, 2) - SDeadTension + myDesign.CatenaryConstant2 * (STemp - SEverydayTemp)
                    ' A2 is the right-hand constant of the cubic, (CatenaryConstant1 × TempLoad
                    ' × MES)², so it grows with the square of this row's combined load.
                    A2 = (myDesign.CatenaryConstant1 * TempLoad * SMES) ^ 2
                    ' The cubic is solved starting from the everyday tension, which the Newton
                    ' steps below refine.
                    TempTension = SDeadTension
                    Dim Correction As Single
                    Do
                        ' Newton step for the state equation f(T) = T²(T + A1) − A2, whose
                        ' derivative is 3T² + 2T·A1 = T(3T + 2A1). Iteration starts at the
                        ' everyday tension and stops once a step is no larger than 1 in the
                        ' tension's own unit.
                        Correction = (TempTension ^ 2 * (TempTension + A1) - A2) / (TempTension * (3.0F * TempTension + 2.0F * A1))
                        ' Worked step: with A1 = 0 and A2 = 8e12, starting from T = 20000 gives f
                        ' = 8e12 − 8e12 = 0. The correction is 0, so the loop ends at once with
                        ' 20000.
                        TempTension -= Correction
                    Loop Until System.Math.Abs(Correction) <= 1

                    ' Column 3 shows tension divided by 1000 to three decimals, so 20000 becomes
                    ' "20.000".
                    drow.Cells(3).Value = (TempTension / 1000.0F).ToString("0.000")   '11/12/2017 convert now to kN for the entire program

                    'calculate pecentage

                    Dim SPercentTension As Single = TempTension / myDesign.SIBreakingLoad * 100.0F
                    drow.Cells(4).Value = SPercentTension.ToString("0.00")
                    ' MaxAllowableLoad is compared as a percentage. Exceeding it puts an error
                    ' icon on the cell, and a later pass within the limit clears that icon.
                    If SPercentTension > myDesign.MaxAllowableLoad Then
                        drow.Cells(4).ErrorText = "Max allowable exceeded"
                    Else

                        drow.Cells(4).ErrorText = ""

                    End If

                    'Calculate Sag

                    Dim SSag As Single = myDesign.SISelfWeight * SSpan ^ 2 / (8.0F * TempTension)

                    'calculat blowout

                    Dim SBlowOut As Single = SWind * myDesign.SIDiameter * SSpan ^ 2 / (8.0F * TempTension)

                    drow.Cells(5).Value = SSag.ToString("0.00")
                    drow.Cells(6).Value = SBlowOut.ToString("0.00")

                End If
            Next

        End If


    End Sub

    ''' <summary>
    ''' Blanks all computed results before anything else, because they belonged to the previous
    ''' conductor.
    ''' </summary>
    Private Sub cmbConductor_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbConductor.SelectedIndexChanged

        Call ClearPage()
        ErrorProvider1.SetError(cmbConductor, "")

        ' Relies on cmbConductor items and collConductorsInGroup being filled in the same order by
        ' UpdateConductorList.
        ' Clearing the items leaves no conductor selected.
        If cmbConductor.SelectedIndex = -1 Then Exit Sub
        ' An index outside collConductorsInGroup would throw here. That is why the two lists must
        ' always be rebuilt together.
        PickedConductor = collConductorsInGroup.Item(cmbConductor.SelectedIndex)
        ' iConductor is read back by cmbGroup_SelectedIndexChanged, so the same position is
        ' reselected after the group is restored.
        iConductor = cmbConductor.SelectedIndex    'ADD IN VERSION 4

        ' Every conductor property is copied before ConductorCalculations runs. SIBreakingLoad is
        ' read only after that call, further down.
        With myDesign
            .EveryDayLoad = PickedConductor.EveryDayLoad
            .EveryDayTemperature = PickedConductor.EverydayTemperature
            .ConductorName = PickedConductor.Name
            .ConductorDescription = PickedConductor.Description
            .Diameter = PickedConductor.Diameter
            .CBL = PickedConductor.CBL
            .ConductorArea = PickedConductor.ConductorArea
            .CTE = PickedConductor.CTE
            .E = PickedConductor.E
            .VeltatecConductorTag = PickedConductor.VeltatecConductorTag
            .MaxAllowableLoad = PickedConductor.MaxAllowableLoad
            .PartNumber = PickedConductor.PartNumber
            .SelfWeight = PickedConductor.SelfWeight
            .UnitCost = PickedConductor.UnitCost

            .ConductorCalculations()

        End With

        lblCBL.Text = PickedConductor.CBL.ToString("N3")

        txtStringing.Text = myDesign.EveryDayLoad.ToString("N1")
        ' Start tension in kN is the breaking load times the percentage over 100, divided by 1000.
        ' For example, 80000 · 20 / 100 / 1000 gives "16.000".
        lblStartTension.Text = (myDesign.SIBreakingLoad * myDesign.EveryDayLoad / 100.0F / 1000.0F).ToString("N3")



        ErrorProvider1.SetError(txtStringing, "")
        ' Filling the box programmatically does not run its Validating handler, so the error
        ' marker for txtStringing is cleared by hand just above.
        txtSTemperature.Text = PickedConductor.EverydayTemperature
        ' Moving focus to the MES box raises its Enter handler, which runs ClearPage again.
        txtMES.Focus()


    End Sub


    ''' <summary>
    ''' Only sets or clears the error marker. e.Cancel is never set, so focus can leave a box that
    ''' holds invalid text.
    ''' </summary>
    Private Sub txtSTemperature_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtSTemperature.Validating

        If Not IsNumeric(txtSTemperature.Text) Then
            ErrorProvider1.SetError(txtSTemperature, "Invalid Character")
            Return
        Else
            ErrorProvider1.SetError(txtSTemperature, "")
        End If

    End Sub

    ''' <summary>
    ''' Besides validating, this recomputes the start tension label from the typed percentage. The
    ''' label therefore follows edits without a full calculation.
    ''' </summary>
    Private Sub txtStringing_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtStringing.Validating

        Dim stension As Single
        Dim dStartTension As Single

        If Not IsNumeric(txtStringing.Text) Then
            ErrorProvider1.SetError(txtStringing, "Invalid Character")
            Exit Sub
        Else
            ErrorProvider1.SetError(txtStringing, "")
        End If


        stension = txtStringing.Text
        ' The breaking load is scaled by the percentage over 100. With 80000 and 20 this gives
        ' 16000, displayed below as "16.000".
        dStartTension = myDesign.SIBreakingLoad * stension / 100.0F    '25.11.2020 add /100

        lblStartTension.Text = (dStartTension / 1000.0F).ToString("N3")    '02.05.2019 kN

    End Sub

    ''' <summary>
    ''' A valid MES is copied to SavedMES, which frmTensionSagBlowout_Load uses to refill the box
    ''' next time.
    ''' </summary>
    Private Sub txtMES_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtMES.Validating

        If Not IsNumeric(txtMES.Text) Then
            ErrorProvider1.SetError(txtMES, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtMES, "")
            SavedMES = CSng(txtMES.Text)    '20.06.2018

        End If

    End Sub

    ''' <summary>
    ''' Uses TextChanged rather than Validating, so the error marker updates on every keystroke in
    ''' the span box.
    ''' </summary>
    Private Sub txtSpan_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSpan.TextChanged

        If Not IsNumeric(txtSpan.Text) Then
            Me.ErrorProvider1.SetError(txtSpan, "Invalid Character")
            Exit Sub
        Else
            ErrorProvider1.SetError(txtSpan, "")
        End If

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes a length-prefixed header string, an Int32 version, an Int32 row count, then, for each
    ''' row, its ID string and temperature and wind Singles. btnOpenLoadcase_Click reads the fields
    ''' back in exactly this order, so the two must change together.
    ''' </summary>
    Private Sub btnSaveLoadcase_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveLoadcase.Click

        Dim filepathname As String
        Dim fileversion As Integer = 1
        Dim sTemp As Single
        Dim sWind As Single
        Dim drow As DataGridViewRow
        Dim sLoadCaseID As String

        'loop through all the datagrid rows

        sfd1.DefaultExt = "CYREVIOLoadcaseSet"
        sfd1.Filter = "CYREVIO Loadcase Set|*.CYREVIOLoadcaseSet"
        sfd1.AddExtension = True
        ' Cancelling the dialog leaves without creating a file.
        If sfd1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        filepathname = sfd1.FileName

        If filepathname.Length > 0 Then

            ' FileMode.Create replaces any existing file of that name.
            Dim datastream As New FileStream(filepathname, FileMode.Create)
            Dim filesavestream As New BinaryWriter(datastream)

            'Write out a header information record at the beginning of the file

            filesavestream.Write("CYREVIOCalculatorLoadcaseSet")
            filesavestream.Write(fileversion)
            ' Rows.Count includes the grid's blank entry row, so one is subtracted to match the
            ' rows written by the loop below.
            filesavestream.Write(dgCases.Rows.Count - 1)

            For Each drow In dgCases.Rows
                If Not drow.IsNewRow Then
                    ' Temperature and wind are converted implicitly from the cell text without an
                    ' IsNumeric check, unlike in btnCalculate_Click.
                    sTemp = drow.Cells(1).EditedFormattedValue
                    sWind = drow.Cells(2).EditedFormattedValue
                    sLoadCaseID = drow.Cells(0).EditedFormattedValue
                    filesavestream.Write(sLoadCaseID)
                    filesavestream.Write(sTemp)
                    filesavestream.Write(sWind)

                End If
            Next
            filesavestream.Close()
            datastream.Close()
            MsgBox("Loadcase saved")

        End If
    End Sub

    ''' <summary>
    ''' Reads the layout written by btnSaveLoadcase_Click: header string, version, row count, then
    ''' ID, temperature and wind for each row. It rebuilds the grid's load-case columns and leaves
    ''' the result columns empty.
    ''' </summary>
    Private Sub btnOpenLoadcase_Click(sender As System.Object, e As System.EventArgs) Handles btnOpenLoadcase.Click

        Dim sTemp As Single
        Dim sWind As Single
        Dim ir As Integer
        Dim sFileVersion As Integer
        Dim filepathname As String
        Dim sLoadCaseID As String

        ofd1.DefaultExt = "CYREVIOLoadcaseSet"
        ofd1.Filter = "CYREVIO Loadcase Set|*.CYREVIOLoadcaseSet"
        ofd1.FilterIndex = 1
        If ofd1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        filepathname = ofd1.FileName

        If filepathname.Length > 0 Then

            Dim datastream As New FileStream(filepathname, FileMode.Open)
            Dim filereadstream As New BinaryReader(datastream)
            ' The grid is cleared before the header is checked, so opening a file of the wrong
            ' type or version leaves an empty grid.
            dgCases.Rows.Clear()

            If filereadstream.ReadString = "CYREVIOCalculatorLoadcaseSet" Then
                sFileVersion = filereadstream.ReadInt32    'read file version number

                ' Version 1 is the only layout accepted, matching the version number the save
                ' routine writes.
                If sFileVersion = 1 Then
                    Dim drow As DataGridViewRow
                    Dim MaxRow As Integer = filereadstream.ReadInt32
                    ' MaxRow comes from the file. A count larger than the records actually stored
                    ' makes ReadString or ReadSingle hit the end of the stream.
                    For ir = 1 To MaxRow
                        'read in loadcase ID

                        sLoadCaseID = filereadstream.ReadString

                        sTemp = filereadstream.ReadSingle
                        sWind = filereadstream.ReadSingle

                        drow = New DataGridViewRow

                        ' CreateCells gives the new row one cell per grid column, so indexes 0 to
                        ' 2 line up with ID, temperature and wind.
                        drow.CreateCells(dgCases)
                        drow.Cells(0).Value = sLoadCaseID
                        drow.Cells(1).Value = sTemp
                        drow.Cells(2).Value = sWind

                        dgCases.Rows.Add(drow)

                    Next
                Else
                    MsgBox("File version numvwer incorrect")
                End If
            Else
                MsgBox("File is not the correct type")
            End If
            filereadstream.Close()
            datastream.Close()

        End If
    End Sub

    ''' <summary>
    ''' Blanks result columns 3 to 6 and the everyday sag on every row, including the blank entry
    ''' row. It also clears the over-limit icon in column 4.
    ''' </summary>
    Private Sub ClearPage()

        lblSagEveryDay.Text = ""
        Dim drow As DataGridViewRow
        For Each drow In dgCases.Rows
            drow.Cells(3).Value = ""
            drow.Cells(4).Value = ""
            drow.Cells(5).Value = ""
            drow.Cells(6).Value = ""

            drow.Cells(4).ErrorText = ""

        Next

    End Sub

    ''' <summary>
    ''' Blanks the results of one row only. The caller must pass an index that exists in
    ''' dgCases.Rows.
    ''' </summary>
    Private Sub ClearRow(ByVal ir As Integer)

        Dim drow As DataGridViewRow
        drow = dgCases.Rows(ir)
        drow.Cells(3).Value = ""
        drow.Cells(4).Value = ""
        drow.Cells(5).Value = ""
        drow.Cells(6).Value = ""

        drow.Cells(4).ErrorText = ""

    End Sub

    ''' <summary>
    ''' Each of the four input boxes blanks every result on entry, because any change there affects
    ''' all rows.
    ''' </summary>
    Private Sub txtSTemperature_Enter(sender As Object, e As System.EventArgs) Handles txtSTemperature.Enter
        Call ClearPage()
    End Sub

    Private Sub txtStringing_Enter(sender As Object, e As System.EventArgs) Handles txtStringing.Enter
        Call ClearPage()
    End Sub

    Private Sub txtMES_Enter(sender As Object, e As System.EventArgs) Handles txtMES.Enter
        Call ClearPage()
    End Sub

    Private Sub txtSpan_Enter(sender As Object, e As System.EventArgs) Handles txtSpan.Enter
        Call ClearPage()
    End Sub

    ''' <summary>
    ''' Blanks a row's results when a different cell of the current, non-blank row is entered.
    ''' Re-entering the current cell does nothing.
    ''' </summary>
    Private Sub dgCases_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCases.CellEnter

        If dgCases.CurrentRow IsNot Nothing Then
            If e.RowIndex = dgCases.CurrentCell.RowIndex And e.ColumnIndex = dgCases.CurrentCell.ColumnIndex Then
                'do nothing
            Else
                If Not dgCases.CurrentRow.IsNewRow Then
                    If e.RowIndex = dgCases.CurrentRow.Index Then
                        Call ClearRow(e.RowIndex)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Blanks the results of a row being entered when the new cell is temperature (column 1) or
    ''' wind (column 2). Only rows other than the current one and other than the last row are
    ''' affected.
    ''' </summary>
    Private Sub dgCases_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCases.RowEnter

        If dgCases.CurrentRow IsNot Nothing Then
            If e.RowIndex < dgCases.Rows.Count - 1 Then
                If e.RowIndex <> dgCases.CurrentRow.Index Then
                    If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Then
                        ClearRow(e.RowIndex)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Restores the last paper by name, shows page setup forced to landscape and saves the chosen
    ''' paper name. It then shows the print dialog and, if accepted, opens a preview sized to this
    ''' form that renders pDoc.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim PrintPrev As PrintPreviewDialog
        Dim lastPaperSize As PaperSize


        ' Only the paper name is stored in settings, and the printer's paper of that name is used.
        ' The rest of the page setup comes from the document defaults.
        If My.Settings.LastPrintPaperSize.Length > 0 Then
            ' Only a paper whose name matches exactly on the current printer is applied. If none
            ' matches, the document default is kept.
            For Each lastPaperSize In pDoc.PrinterSettings.PaperSizes
                If lastPaperSize.PaperName = My.Settings.LastPrintPaperSize Then pDoc.DefaultPageSettings.PaperSize = lastPaperSize
            Next
        End If

        pageSet.PageSettings = pDoc.DefaultPageSettings
        ' Landscape is set before the dialog opens, so it is the preselected orientation. The user
        ' can still change it.
        pageSet.PageSettings.Landscape = True
        If pageSet.ShowDialog() = DialogResult.OK Then
            pDoc.DefaultPageSettings = pageSet.PageSettings

            ' Deal with print, print preview
            My.Settings.LastPrintPaperSize = pDoc.DefaultPageSettings.PaperSize.PaperName
            My.Settings.Save()

            PrintDialog1.AllowSomePages = True
            PrintDialog1.PrintToFile = False

            PrintDialog1.Document = pDoc
            If (PrintDialog1.ShowDialog() = DialogResult.OK) Then

                PrintPrev = New PrintPreviewDialog
                ' The counters are reset here as well as in pDoc_BeginPrint, so paging restarts
                ' from the first row.
                CurrentRow = 0
                PageNumber = 0
                PrintPrev.Document = pDoc
                PrintPrev.SetDesktopBounds(Me.Left, Me.Top, Me.Width, Me.Height)
                PrintPrev.Show()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs before each rendering of the document, including each preview or print from the preview
    ''' window. Without this reset, a second run would start at the row where the last one stopped.
    ''' </summary>
    Private Sub pDoc_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles pDoc.BeginPrint

        CurrentRow = 0
        PageNumber = 0

    End Sub

    ''' <summary>
    ''' Draws one page: page number, footer text, date, title, the conductor's properties and the
    ''' everyday and span inputs, then grid rows from CurrentRow until the bottom margin is passed.
    ''' It updates CurrentRow and HasMorePages for the next call.
    ''' </summary>
    Private Sub pDoc_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles pDoc.PrintPage

        Dim PrintString As String
        Dim lMargin As Single
        Dim tMargin As Single
        Dim xMargin As Single
        Dim yMargin As Single
        Dim colMargin As Single
        Dim sText As String = ""
        Dim HdrHt As Single = 0.0F
        Dim MyFmt As System.Drawing.StringFormat = New StringFormat()
        Dim MyMeasure As SizeF
        Dim rowcount As Integer
        Dim columncount As Integer
        Dim drewTopBorder As Boolean
        Dim faceCaption As Font
        Dim faceTable As Font
        Dim faceMetric As Font
        Dim MyFont As Font
        Dim CellAlign As DataGridViewContentAlignment

        PrintString = "Tensions, Sags, Blowout"

        colMargin = e.MarginBounds.Left
        tMargin = e.MarginBounds.Top
        lMargin = e.MarginBounds.Left
        yMargin = e.MarginBounds.Top

        sText = ""
        HdrHt = 0.0F

        faceCaption = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
        faceMetric = New Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point)
        faceTable = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)

        MyFmt.Alignment = StringAlignment.Far
        'Page counter
        PageNumber += 1
        sText = "Page " & PageNumber.ToString
        ' With far alignment, the x coordinate is the right edge, so the page number sits against
        ' the right margin.
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, e.MarginBounds.Right, yMargin, MyFmt)
        'measure the size of the text to be drawn
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        'increment the Height Factor by the size of the drawn text
        yMargin = yMargin + MyMeasure.Height
        'line footer
        sText = "Generated by ZalvaRel"
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, colMargin, yMargin)

        'print date and time
        MyFmt.Alignment = StringAlignment.Far
        sText = "Printed " & Now.Date.ToShortDateString & " at " & Now.ToShortTimeString
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, e.MarginBounds.Right, yMargin, MyFmt)

        'measure the size of the text to be drawn
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        'increment the Height Factor by the size of the drawn text
        yMargin = yMargin + MyMeasure.Height

        'Make Title
        MyFmt.Alignment = StringAlignment.Center
        MyMeasure = e.Graphics.MeasureString(PrintString, faceCaption)
        ' Center alignment treats x as the midpoint, so the title is centred within the margin
        ' width.
        xMargin = lMargin + (e.MarginBounds.Width) / 2
        e.Graphics.DrawString(PrintString, faceCaption, Brushes.Black, xMargin, yMargin, MyFmt)

        yMargin = yMargin + (MyMeasure.Height * 1.5)

        sText = "Conductor: " & myDesign.ConductorName & " " & myDesign.ConductorDescription
        MyFmt.Alignment = StringAlignment.Near
        MyMeasure = e.Graphics.MeasureString(sText, faceMetric)
        xMargin = e.MarginBounds.Left
        e.Graphics.DrawString(sText, faceMetric, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height

        ' The leading tab together with the extra 20 units of indent sets the detail lines in from
        ' their section headings.
        sText = vbTab & "Diameter (mm): " & myDesign.Diameter
        'Diameter
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height

        'Area
        sText = vbTab & "Total Cross Sectional Area (mm2): " & myDesign.ConductorArea
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height

        'Breaking Load
        sText = vbTab & "Calculated Breaking Load (kN): " & myDesign.CBL
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height

        'Self Weight
        sText = vbTab & "Self Weight (kN/km): " & myDesign.SelfWeight
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height

        'e
        sText = vbTab & "Modulus of Elasticity (GPa): " & myDesign.E
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height

        'CTE
        sText = vbTab & "Co-Efficent of Linear Expansion (" & Chr(176) & "/x10 -6): " & myDesign.CTE
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height * 1.25

        'Report Conditions
        sText = "Everyday Conditions"
        MyMeasure = e.Graphics.MeasureString(sText, faceMetric)
        xMargin = e.MarginBounds.Left
        e.Graphics.DrawString(sText, faceMetric, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height

        'Temperature
        sText = vbTab & "Temperature (" & Chr(176) & ")C:" & txtSTemperature.Text    '2.3
        MyFmt.Alignment = StringAlignment.Near
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height


        'Tension Level
        sText = vbTab & "Tension (%CBL): " & txtStringing.Text
        MyFmt.Alignment = StringAlignment.Near
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height

        'Tension kN

        sText = vbTab & "Tension (kN):" & lblStartTension.Text
        MyFmt.Alignment = StringAlignment.Near
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height


        'MES
        sText = vbTab & "MES (m):" & txtMES.Text
        MyFmt.Alignment = StringAlignment.Near
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height * 1.25

        'Span level
        'Report Conditions
        sText = "Span Detail"
        MyMeasure = e.Graphics.MeasureString(sText, faceMetric)
        xMargin = e.MarginBounds.Left
        e.Graphics.DrawString(sText, faceMetric, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height

        'Span
        sText = vbTab & "Span (m):" & txtSpan.Text
        MyFmt.Alignment = StringAlignment.Near
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height

        'SAg Readouts for everyday

        sText = vbTab & "Sag (m):" & lblSagEveryDay.Text
        MyFmt.Alignment = StringAlignment.Near
        MyMeasure = e.Graphics.MeasureString(sText, faceTable)
        xMargin = e.MarginBounds.Left + 20
        e.Graphics.DrawString(sText, faceTable, Brushes.Black, xMargin, yMargin, MyFmt)
        yMargin = yMargin + MyMeasure.Height * 2.0

        'remember y position
        tMargin = yMargin
        ' yMargin is left at the top of the table. The vertical column lines drawn at the end run
        ' from this point.
        xMargin = colMargin

        'determine col name length
        rowcount = 0
        HdrHt = 0.0F

        colMargin = e.MarginBounds.Left
        For columncount = 0 To dgCases.Columns.Count - 1

            'get header caption height
            MyMeasure = e.Graphics.MeasureString(dgCases.Columns(columncount).HeaderText, faceMetric)

            ' Each pass overwrites HdrHt rather than keeping the largest value, so the height
            ' below the headers comes from the last column.
            HdrHt = Math.Max(MyMeasure.Height, dgCases.ColumnHeadersHeight)


            MyFmt.Alignment = StringAlignment.Far
            ' Headers are right-aligned to each column's right edge. Column x positions come from
            ' the on-screen grid widths.
            xMargin = colMargin + dgCases.Columns.Item(columncount).Width

            'Print the column headers
            e.Graphics.DrawString(dgCases.Columns(columncount).HeaderText, faceMetric, Brushes.Black,
                                  xMargin, tMargin, MyFmt)

            colMargin = colMargin + dgCases.Columns.Item(columncount).Width

        Next
        'print a horizontal line under the captions
        e.Graphics.DrawLine(Pens.Gray, lMargin, tMargin, colMargin, tMargin)


        'Move down after printing caption
        tMargin = tMargin + HdrHt
        MyFont = faceTable
        colMargin = e.MarginBounds.Left

        ' Starts at CurrentRow so a continued page picks up after the rows already printed. The
        ' loop includes the blank entry row.
        For rowcount = CurrentRow To dgCases.Rows.Count - 1
            HdrHt = 0.0F
            colMargin = e.MarginBounds.Left

            For columncount = 0 To dgCases.Columns.Count - 1

                ' The font is taken from the cell style, then the row default, then the column
                ' default, and finally the page table font.
                MyFont = dgCases.Rows(rowcount).Cells(columncount).Style.Font
                If MyFont Is Nothing Then
                    MyFont = dgCases.Rows(rowcount).DefaultCellStyle.Font
                End If
                If MyFont Is Nothing Then
                    MyFont = dgCases.Columns(columncount).DefaultCellStyle.Font
                End If
                If MyFont Is Nothing Then
                    MyFont = faceTable
                End If

                'measure our piece of text with our selected font
                If dgCases.Rows(rowcount).Cells(columncount).FormattedValue IsNot Nothing Then

                    MyMeasure = e.Graphics.MeasureString(CStr(dgCases.Rows(rowcount).Cells(columncount).FormattedValue), MyFont)

                    ' Overwritten for each column, so the row advance below uses the height
                    ' measured for the last non-empty cell.
                    HdrHt = Math.Max(MyMeasure.Height, dgCases.Rows(rowcount).Height)    'highest line
                    'find out if column text is left, center, or right aligned

                    CellAlign = dgCases.Rows(rowcount).Cells(columncount).Style.Alignment
                    If CellAlign = DataGridViewContentAlignment.NotSet Then CellAlign = dgCases.Columns(columncount).DefaultCellStyle.Alignment

                    ' Only the three middle alignments are recognised. Every other setting,
                    ' including top and bottom ones, prints right-aligned.
                    Select Case CellAlign
                        Case DataGridViewContentAlignment.MiddleLeft
                            MyFmt.Alignment = StringAlignment.Near
                            xMargin = colMargin

                        Case DataGridViewContentAlignment.MiddleCenter
                            MyFmt.Alignment = StringAlignment.Center
                            xMargin = colMargin + dgCases.Columns.Item(columncount).Width / 2

                        Case DataGridViewContentAlignment.MiddleRight
                            MyFmt.Alignment = StringAlignment.Far
                            xMargin = colMargin + dgCases.Columns.Item(columncount).Width

                        Case Else
                            MyFmt.Alignment = StringAlignment.Far
                            xMargin = colMargin + dgCases.Columns.Item(columncount).Width

                    End Select

                    'draw the text onto the Graphics context
                    e.Graphics.DrawString(CStr(dgCases.Rows(rowcount).Cells(columncount).FormattedValue), MyFont,
                                          Brushes.Black, xMargin, tMargin, MyFmt)

                End If

                'check column boundaries
                colMargin = colMargin + dgCases.Columns.Item(columncount).Width

            Next

            ' drewTopBorder is local, so the line above the first row is drawn once on each
            ' page.
            If Not drewTopBorder Then
                e.Graphics.DrawLine(Pens.Gray, lMargin, tMargin, colMargin, tMargin)
                drewTopBorder = True
            End If

            tMargin = tMargin + HdrHt

            ' A separator line is drawn under every row except the last grid row.
            If rowcount < dgCases.Rows.Count - 1 Then
                e.Graphics.DrawLine(Pens.Gray, lMargin, tMargin, colMargin, tMargin)
            End If

            'Leave loop if marigin exceeded
            If tMargin > e.MarginBounds.Bottom Then
                Exit For
            End If


        Next rowcount

        'Fix up tMargin
        tMargin = tMargin - HdrHt

        'Increment row
        CurrentRow = rowcount + 1

        'If Not at last row set hasmore pages

        If CurrentRow < dgCases.Rows.Count - 1 Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

        'draw vertical lines
        colMargin = e.MarginBounds.Left

        For columncount = 0 To dgCases.Columns.Count - 1


            ' One vertical line is drawn at the left edge of each column, and one more after the
            ' loop at the right edge of the last column.
            e.Graphics.DrawLine(Pens.Gray, colMargin, yMargin, colMargin, tMargin)
            colMargin = colMargin + dgCases.Columns.Item(columncount).Width
        Next
        e.Graphics.DrawLine(Pens.Gray, colMargin, yMargin, colMargin, tMargin)
        ' Only the fonts and format created in this handler are disposed. Cell or column fonts
        ' picked up by MyFont belong to the grid and are left alone.
        faceCaption.Dispose()
        faceMetric.Dispose()
        faceTable.Dispose()
        MyFmt.Dispose()


    End Sub

    ''' <summary>
    ''' Saves the group index for the next Load, rebuilds the conductor list and reselects the saved
    ''' conductor index if it fits in the new list. That reselection runs the conductor handler.
    ''' </summary>
    Private Sub cmbGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGroup.SelectedIndexChanged

        iGroup = cmbGroup.SelectedIndex    '02.05.2019
        UpdateConductorList(cmbGroup.SelectedIndex)
        ' The range check keeps a conductor index from another group from selecting past the end
        ' of a shorter list.
        If iConductor <> -1 AndAlso iConductor < cmbConductor.Items.Count Then
            cmbConductor.SelectedIndex = iConductor
        End If

    End Sub

    ''' <summary>
    ''' Filters collConductors down to those whose Group equals the chosen group name. Each match is
    ''' added to collConductorsInGroup and cmbConductor in the same order, so their indexes stay in
    ''' step.
    ''' </summary>
    Private Sub UpdateConductorList(iPick As Integer)


        ' Clearing the items raises cmbConductor_SelectedIndexChanged with no selection, which
        ' blanks the results and exits.
        cmbConductor.Items.Clear()
        collConductorsInGroup.Clear()
        Dim ocon As CYREVIOConductor

        'sort out just the conductors for the selected group

        For Each ocon In collConductors
            ' iPick indexes collConductorGroups directly, so it must be a valid group index.
            If ocon.Group = collConductorGroups.Item(iPick) Then
                collConductorsInGroup.Add(ocon)
                cmbConductor.Items.Add(ocon.Name & " " & ocon.Description)
            End If

        Next

    End Sub

End Class
