' Shows a stringing table for one conductor: the user picks a group and a conductor, enters
' reference conditions and span and temperature ranges, and the form fills a grid with tension for
' each temperature and sag for each span and temperature. Choosing a group rebuilds
' collConductorsInGroup and the conductor combo together. Choosing a conductor copies its values
' into myDesign, which btnCalculate_Click then uses with CalcStartTension and a Newton-Raphson
' solve for each temperature. The group, conductor and MES are kept in ZalvaReltart so they come
' back the next time the form loads. Entering any input box clears the grid, and printing walks
' through the grid rows, carrying CurrentRow and PageNumber from one PrintPage call to the next.
Imports System.Drawing.Printing

Public Class frmStringingTable
    ''' <summary>
    ''' Conductor chosen in cmbConductor, taken from collConductorsInGroup at the same index.
    ''' </summary>
    Dim PickedConductor As CYREVIOConductor
    ''' <summary>
    ''' Holds a copy of the picked conductor's values, and the calculation and print code read from
    ''' it. It must be filled by cmbConductor_SelectedIndexChanged before Calculate gives meaningful
    ''' figures.
    ''' </summary>
    Dim myDesign As New CYREVIOConductorDesignData

    ''' <summary>
    ''' Index of the next grid row to print. It is shared between successive PrintPage calls and
    ''' reset to 0 before each print run.
    ''' </summary>
    Dim CurrentRow As Integer
    ''' <summary>
    ''' Page counter shown in the page header. It is incremented at the start of each PrintPage
    ''' call.
    ''' </summary>
    Dim PageNumber As Integer

    ''' <summary>
    ''' Conductors of the selected group, in the same order as their text in cmbConductor, so a
    ''' combo index picks the matching entry here.
    ''' </summary>
    Private collConductorsInGroup As New List(Of CYREVIOConductor)

    Private Sub frmStringingTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Group names are added in collConductorGroups order, so a group's combo index is also its
        ' index in that collection, which UpdateConductorList relies on.
        For Each sGroup As String In ZalvaReltart.collConductorGroups
            cmbGroup.Items.Add(sGroup)
        Next

        ' A saved MES of 0 counts as nothing saved, and the box keeps its designer text.
        If ZalvaReltart.SavedMES <> 0 Then txtMES.Text = ZalvaReltart.SavedMES.ToString(ZalvaReltart.fmString)
        ' Setting SelectedIndex raises cmbGroup_SelectedIndexChanged, which rebuilds the conductor
        ' list and reselects the saved conductor, which in turn fills myDesign. So a reopened form
        ' is ready with no user action, provided the groups were added first.
        If ZalvaReltart.iGroup <> -1 Then cmbGroup.SelectedIndex = ZalvaReltart.iGroup

        ' Each temperature label gets a unit suffix appended to its designer text. Because &=
        ' appends, this relies on Load running once per form instance.
        lblTempEveryday.Text &= " (" & Chr(176) & "C)"
        lbltempStart.Text &= " (" & Chr(176) & "C)"

        lblTempEnd.Text &= " (" & Chr(176) & "C)"
        lblTempInc.Text &= " (" & Chr(176) & "C)"


    End Sub

    Private Sub cmbConductor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbConductor.SelectedIndexChanged

        ' Clears any "No Conductor selected" mark left by btnCalculate_Click.
        ErrorProvider1.SetError(cmbConductor, "")

        ' Relies on UpdateConductorList adding combo items and list entries in the same order.
        ' Clearing the items leaves no conductor selected.
        If cmbConductor.SelectedIndex = -1 Then Exit Sub
        PickedConductor = collConductorsInGroup(cmbConductor.SelectedIndex)
        ZalvaReltart.iConductor = cmbConductor.SelectedIndex

        ' The grid is emptied because its figures belong to the previous conductor.
        ClearPage()

        ' ConductorCalculations runs only after every field has been copied, so whatever it
        ' derives comes from the new conductor and not from a mix with the old one.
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

        ' The stringing percentage box is overwritten with the conductor's EveryDayLoad, so any
        ' old error icon on it no longer applies.
        ErrorProvider1.SetError(Me.txtStringing, "")
        txtStringing.Text = myDesign.EveryDayLoad.ToString("N1")

        ' Start tension in the units of the kN row: SIBreakingLoad times the percentage, divided
        ' by 100, then by 1000. For example, SIBreakingLoad 100000 and EveryDayLoad 20 give 20000,
        ' shown as 20.000.
        lblStartTension.Text = ((((myDesign.SIBreakingLoad * myDesign.EveryDayLoad) / 100) / 1000).ToString("N3"))

    End Sub

    ''' <summary>
    ''' Each Validating handler only sets or clears the error icon and never sets e.Cancel, so focus
    ''' still leaves a box with bad text. btnCalculate_Click repeats every check before it converts
    ''' any value.
    ''' </summary>
    Private Sub txtSTemperature_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSTemperature.Validating
        If Not (IsNumeric(txtSTemperature.Text)) Then
            ErrorProvider1.SetError(txtSTemperature, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtSTemperature, "")
        End If

    End Sub

    Private Sub txtStringing_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStringing.Validating
        If Not (IsNumeric(txtStringing.Text)) Then
            ErrorProvider1.SetError(txtStringing, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtStringing, "")


            ' Updates the shown start tension as the percentage is edited, using the same formula
            ' as cmbConductor_SelectedIndexChanged. For example, 25 percent of an SIBreakingLoad
            ' of 80000 is 20000, shown as 20.000.
            Dim Percentage As Single = CSng(txtStringing.Text)
            Dim Tension As Single = (myDesign.SIBreakingLoad * Percentage) / 100
            lblStartTension.Text = ((Tension / 1000).ToString("N3"))
        End If

    End Sub

    Private Sub txtMES_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMES.Validating
        If Not (IsNumeric(txtMES.Text)) Then
            ErrorProvider1.SetError(txtMES, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtMES, "")
            ' Stored in ZalvaReltart so frmStringingTable_Load can put it back next time; text
            ' that isn't numeric is never stored.
            ZalvaReltart.SavedMES = CSng(txtMES.Text)
        End If

    End Sub


    Private Sub txtEndSpan_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEndSpan.Validating
        If Not (IsNumeric(txtEndSpan.Text)) Then
            ErrorProvider1.SetError(txtEndSpan, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtEndSpan, "")
        End If

    End Sub

    Private Sub txtStartSpan_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStartSpan.Validating
        If Not (IsNumeric(txtStartSpan.Text)) Then
            ErrorProvider1.SetError(txtStartSpan, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtStartSpan, "")
        End If

    End Sub


    Private Sub txtStartTemperature_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStartTemperature.Validating
        If Not (IsNumeric(txtStartTemperature.Text)) Then
            ErrorProvider1.SetError(txtStartTemperature, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtStartTemperature, "")
        End If


    End Sub

    Private Sub txtEndTemperature_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEndTemperature.Validating
        If Not (IsNumeric(txtEndTemperature.Text)) Then
            ErrorProvider1.SetError(txtEndTemperature, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtEndTemperature, "")
        End If

    End Sub

    Private Sub txtSpanIncrement_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSpanIncrement.Validating
        If Not (IsNumeric(txtSpanIncrement.Text)) Then
            ErrorProvider1.SetError(txtSpanIncrement, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtSpanIncrement, "")
        End If

    End Sub

    Private Sub txtTemperatureIncrement_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTemperatureIncrement.Validating
        If Not (IsNumeric(txtTemperatureIncrement.Text)) Then
            ErrorProvider1.SetError(txtTemperatureIncrement, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtTemperatureIncrement, "")
        End If

    End Sub


    ''' <summary>
    ''' The button and the toolstrip item both close the form.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, tsClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Builds the table in two passes over the same temperatures: first the two tension rows, then
    ''' one sag row per span. Input is checked in two stages. The first stage checks that every box
    ''' is numeric; the second checks that the steps are positive and the ranges ascend. Any failure
    ''' leaves the grid as it is.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click, tsCalculate.Click
        Dim MES As Single
        Dim TempEveryDay As Single
        Dim StartTemperature As Single
        Dim EndTemperature As Single
        Dim IncTemperature As Single
        Dim IncSpan As Single
        Dim StartSpan As Single
        Dim EndSpan As Single
        Dim ErrorCheck As Boolean
        Dim StringingLoad As Single
        Dim TotalLoad As Single
        Dim C2 As Single
        Dim C3 As Single
        Dim Correction As Single
        Dim H As Single
        Dim ColIndex As Integer
        Dim SagColIndex As Integer
        Dim Tension As Single

        ' ErrorCheck collects every failure, so all bad boxes get icons in one click instead of
        ' stopping at the first.
        ErrorCheck = False

        If cmbConductor.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cmbConductor, "No Conductor selected")
            ErrorCheck = True
        End If

        If Not (IsNumeric(txtStringing.Text)) Then
            ErrorProvider1.SetError(txtStringing, "Invalid Character")
            ErrorCheck = True
        End If
        If Not (IsNumeric(txtMES.Text)) Then
            ErrorProvider1.SetError(txtMES, "Invalid Character")
            ErrorCheck = True
        End If
        If Not (IsNumeric(txtSTemperature.Text)) Then
            ErrorProvider1.SetError(txtSTemperature, "Invalid Character")
            ErrorCheck = True
        End If

        If Not (IsNumeric(txtStartTemperature.Text)) Then
            ErrorProvider1.SetError(txtStartTemperature, "Invalid Character")
            ErrorCheck = True
        End If
        If Not (IsNumeric(txtEndTemperature.Text)) Then
            ErrorProvider1.SetError(txtEndTemperature, "Invalid Character")
            ErrorCheck = True
        End If
        If Not (IsNumeric(txtTemperatureIncrement.Text)) Then
            ErrorProvider1.SetError(txtTemperatureIncrement, "Invalid Character")
            ErrorCheck = True
        End If

        If Not (IsNumeric(txtStartSpan.Text)) Then
            ErrorProvider1.SetError(txtStartSpan, "Invalid Character")
            ErrorCheck = True
        End If
        If Not (IsNumeric(txtEndSpan.Text)) Then
            ErrorProvider1.SetError(txtEndSpan, "Invalid Character")
            ErrorCheck = True
        End If
        If Not (IsNumeric(txtSpanIncrement.Text)) Then
            ErrorProvider1.SetError(txtSpanIncrement, "Invalid Character")
            ErrorCheck = True
        End If

        If Not ErrorCheck Then
            ' These conversions run only after every box has passed IsNumeric.
            MES = CSng(txtMES.Text)

            StringingLoad = CSng(txtStringing.Text)
            TempEveryDay = CSng(txtSTemperature.Text)
            StartTemperature = CSng(txtStartTemperature.Text)
            EndTemperature = CSng(txtEndTemperature.Text)
            IncTemperature = CSng(txtTemperatureIncrement.Text)

            StartSpan = CSng(txtStartSpan.Text)
            EndSpan = CSng(txtEndSpan.Text)
            IncSpan = CSng(txtSpanIncrement.Text)

            ' A step of 0 would never reach the end value in the For loops below, so both steps
            ' must be positive.
            If IncSpan <= 0 Then ErrorProvider1.SetError(txtSpanIncrement, "0 and -ve values not allowed") : ErrorCheck = True
            If IncTemperature <= 0 Then ErrorProvider1.SetError(txtTemperatureIncrement, "0 and -ve values not allowed") : ErrorCheck = True

            If EndSpan <= StartSpan Then ErrorProvider1.SetError(txtEndSpan, "End Span must be greater than Start Span") : ErrorCheck = True
            ' With EndTemperature above StartTemperature there is at least one temperature column,
            ' so headerRow cell 1 below exists.
            If EndTemperature <= StartTemperature Then ErrorProvider1.SetError(txtEndTemperature, "End Temperature must be greater than Start Temperature") : ErrorCheck = True

            If Not ErrorCheck Then

                ClearPage()

                ' Column 0 labels the rows, and one column follows per temperature. For example, 0
                ' to 40 step 10 adds columns 0, 10, 20, 30 and 40, six columns in all.
                dgSags.Columns.Add("column1", "Temperature")
                For Temperature As Single = StartTemperature To EndTemperature Step IncTemperature
                    dgSags.Columns.Add(Temperature.ToString(), Temperature.ToString())
                Next

                ' With wind at zero, TotalLoad below reduces to the SI self weight.
                myDesign.WindPressure = 0
                myDesign.ConductorCalculations()

                ' This tension is both the reference state in C2 and the first guess for the
                ' solver.
                Tension = ZalvaReltart.CalcStartTension(MES, myDesign, StringingLoad)

                ' Both rows are created after the columns, so CreateCells gives them one cell per
                ' column.
                Dim TensionRow As New DataGridViewRow
                TensionRow.CreateCells(dgSags)
                TensionRow.Cells(0).Value = "Tension (kN)"

                Dim TensionPercentRow As New DataGridViewRow
                TensionPercentRow.CreateCells(dgSags)
                TensionPercentRow.Cells(0).Value = "Tension (%CBL)"

                ' ColIndex is a local and starts at 0, so this moves it past the label cell to the
                ' first temperature column.
                ColIndex = ColIndex + 1
                For Temperature As Single = StartTemperature To EndTemperature Step IncTemperature

                    ' TotalLoad and C3 don't depend on Temperature. Only C2 changes across
                    ' columns, through CatenaryConstant2 times the difference from the everyday
                    ' temperature.
                    TotalLoad = Math.Sqrt((myDesign.SISelfWeight ^ 2) + ((myDesign.WindPressure * myDesign.SIDiameter) ^ 2))
                    C2 = (((myDesign.CatenaryConstant1 * myDesign.SelfWeight * MES) / Tension) ^ 2) - Tension + (myDesign.CatenaryConstant2 * (Temperature - TempEveryDay))
                    C3 = (myDesign.CatenaryConstant1 * TotalLoad * MES) ^ 2
                    H = Tension 'Start Tension as an initial value
                    'Use Newton-Raphson to get a value of H
                    Do
                        ' Newton step for H^2(H + C2) - C3 = 0; the divisor H(3H + 2C2)
                        ' is the derivative. The loop stops once a correction is 1 or less in
                        ' tension units.
                        Correction = ((H ^ 2) * (H + C2) - C3) / (H * ((3 * H) + (2 * C2)))
                        H = H - Correction
                    Loop While Math.Abs(Correction) > 1

                    ' H is shown divided by 1000 in the kN row, and as a share of SIBreakingLoad
                    ' in the %CBL row.
                    TensionRow.Cells(ColIndex).Value = ((H / 1000).ToString("N2"))
                    TensionPercentRow.Cells(ColIndex).Value = (((H / myDesign.SIBreakingLoad) * 100).ToString("N2"))
                    ColIndex = ColIndex + 1
                Next

                ' The rows are added after they are filled, in this order: kN, %CBL, the span
                ' header, then the sags.
                dgSags.Rows.Add(TensionRow)
                dgSags.Rows.Add(TensionPercentRow)


                ' headerRow starts the sag block, and its labels sit in cells 0 and 1.
                Dim headerRow As New DataGridViewRow
                Dim SagRow As New DataGridViewRow

                headerRow.CreateCells(dgSags)

                headerRow.Cells(0).Value = "Span (m)"
                headerRow.Cells(1).Value = "Sags (m)"

                dgSags.Rows.Add(headerRow)

                If IncSpan = 0 Then IncSpan = 1

                ' Each span gets a row whose first cell is the span itself and whose other cells
                ' hold the sag for each temperature.
                For Span As Single = StartSpan To EndSpan Step IncSpan
                    SagRow = New DataGridViewRow
                    SagRow.CreateCells(dgSags)

                    SagRow.Cells(0).Value = Span
                    ' Columns start after the span cell.
                    SagColIndex = 1
                    For Temperature As Single = StartTemperature To EndTemperature Step IncTemperature

                        TotalLoad = Math.Sqrt((myDesign.SISelfWeight ^ 2) + ((myDesign.WindPressure * myDesign.SIDiameter) ^ 2))
                        ' C2 and C3 use MES, not Span, so H for a given temperature equals the
                        ' value in the tension row. Only the sag below depends on Span.
                        C2 = (((myDesign.CatenaryConstant1 * myDesign.SelfWeight * MES) / Tension) ^ 2) - Tension + (myDesign.CatenaryConstant2 * (Temperature - TempEveryDay))
                        C3 = (myDesign.CatenaryConstant1 * TotalLoad * MES) ^ 2
                        H = Tension 'Start Tension as an initial value
                        'Use Newton-Raphson to get a value of H
                        Do
                            Correction = ((H ^ 2) * (H + C2) - C3) / (H * ((3 * H) + (2 * C2)))
                            H = H - Correction
                        Loop While Math.Abs(Correction) > 1

                        ' Sag is SISelfWeight times Span squared over 8H. For example,
                        ' SISelfWeight 10, Span 100 and H 25000 give 100000 / 200000 = 0.5, shown
                        ' as 0.50.
                        Dim fSag As Single = (myDesign.SISelfWeight * (Span ^ 2)) / (8 * H)


                        SagRow.Cells(SagColIndex).Value = fSag.ToString("N2")
                        SagColIndex = SagColIndex + 1
                    Next

                    dgSags.Rows.Add(SagRow)
                Next

                ' Column widths are fitted to the content, and pDoc_PrintPage reuses these widths
                ' for the printed table.
                dgSags.AutoResizeColumns()

            End If

        End If

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click, tsPrint.Click
        Dim pSize As PaperSize
        ' The printer's paper of the saved name is restored; an empty setting, or a name the printer
        ' lacks, leaves the printer default.
        If My.Settings.LastPrintPaperSize.Length > 0 Then
            For Each pSize In pDoc.PrinterSettings.PaperSizes
                If pSize.PaperName = My.Settings.LastPrintPaperSize Then pDoc.DefaultPageSettings.PaperSize = pSize
            Next
        End If
        ' The page setup dialog starts from the document's current settings, forced to landscape
        ' each time.
        pageSet.PageSettings = pDoc.DefaultPageSettings
        pageSet.PageSettings.Landscape = True ' portrait False

        ' Settings are copied back and the paper name saved only when the user accepts, so
        ' cancelling keeps the previously saved paper.
        If pageSet.ShowDialog() = Windows.Forms.DialogResult.OK Then
            pDoc.DefaultPageSettings = pageSet.PageSettings
            My.Settings.LastPrintPaperSize = pDoc.DefaultPageSettings.PaperSize.PaperName
            My.Settings.Save()

            PrintDialog1.AllowSomePages = True
            PrintDialog1.PrintToFile = False
            PrintDialog1.Document = pDoc

            ' This dialog chooses the printer and options. The output is then shown in a preview
            ' placed over this form's area, and the user prints from there.
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim printpreview As New PrintPreviewDialog
                ' Reset here and again in pDoc_BeginPrint.
                CurrentRow = 0
                PageNumber = 0
                printpreview.Document = pDoc

                printpreview.SetDesktopBounds(Me.Left, Me.Top, Me.Width, Me.Height)
                printpreview.Show()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Draws one page: a header block, the column headings, then grid rows from CurrentRow downward
    ''' until one crosses the bottom margin. The header block and headings repeat on every page.
    ''' CurrentRow and e.HasMorePages tell the printing system whether to call again for another
    ''' page.
    ''' </summary>
    Private Sub pDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pDoc.PrintPage
        Dim s As String = ""
        Dim x As Single
        Dim py As Single
        Dim dx As Single
        Dim dy As Single
        Dim minheight As Single
        Dim c As Integer
        Dim r As Integer
        Dim cellsize As SizeF
        Dim sf As New StringFormat
        Dim drewTopBorder As Boolean
        Dim faceFont As Font
        Dim cellAlign As DataGridViewContentAlignment

        ' Calculate a minimum acceptible y value for the table's
        ' header so it is not printed at the bottom of the page.
        Dim min_table_header_y As Single

        ' Calculate a minimim acceptible y value for the
        ' table's top below the header.
        Dim min_table_top_y As Single

        Dim sTitle As String = "Stringing Table"

        ' Print the dataGridView's title.
        x = e.MarginBounds.Left
        py = e.MarginBounds.Top
        dx = e.MarginBounds.Left
        dy = e.MarginBounds.Top
        s = ""
        minheight = 0

        ' The fonts and sf are created for each page and disposed at the end of the call.
        Dim fontTitle As New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
        Dim fontText As New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)

        sf.Alignment = StringAlignment.Far
        ' The page number is drawn right-aligned against the right margin.
        PageNumber += 1
        s = "Page " & PageNumber.ToString
        e.Graphics.DrawString(s, fontText, Brushes.Black, e.MarginBounds.Right, dy, sf)
        cellsize = e.Graphics.MeasureString(s, fontText)
        dy += cellsize.Height


        s = "Generated by ZalvaRel"


        ' The generator text and the printed date share one line, one on the left and one on the
        ' right, and dy advances once after both.
        e.Graphics.DrawString(s, fontText, Brushes.Black, x, dy)

        sf.Alignment = StringAlignment.Far

        s = "Printed " & Now.Date.ToShortDateString + " at " & Now.ToShortTimeString
        e.Graphics.DrawString(s, fontText, Brushes.Black, e.MarginBounds.Right, dy, sf)
        cellsize = e.Graphics.MeasureString(s, fontText)
        dy += cellsize.Height

        sf.Alignment = StringAlignment.Center

        cellsize = e.Graphics.MeasureString(sTitle, fontTitle)

        ' dx becomes the margin centre, for the centred title.
        dx = (dx + (e.MarginBounds.Width / 2.0))
        e.Graphics.DrawString(sTitle, fontTitle, Brushes.Black, dx, dy, sf)

        dy = dy + cellsize.Height * 1.5

        s = "Conductor " + Me.myDesign.ConductorName + " " + Me.myDesign.ConductorDescription
        sf.Alignment = StringAlignment.Near
        cellsize = e.Graphics.MeasureString(s, fontText)
        dx = e.MarginBounds.Left
        e.Graphics.DrawString(s, fontText, Brushes.Black, dx, dy, sf)

        dy = dy + cellsize.Height * 1.5


        ' The parameters line comes from the text boxes and the start tension label as they read
        ' at print time.
        s = "Temperature: " + txtSTemperature.Text + "  " + "Tension (%CBL): " + txtStringing.Text + "  " + "Tension (kN):" + Me.lblStartTension.Text + "  " + "MES (m):" + Me.txtMES.Text
        sf.Alignment = StringAlignment.Near
        cellsize = e.Graphics.MeasureString(s, fontText)
        dx = e.MarginBounds.Left
        e.Graphics.DrawString(s, fontText, Brushes.Black, dx, dy, sf)

        ' Calculate the key y values.
        dy = dy + cellsize.Height * 1.5
        ' The headings start at this y. dy keeps the same value and later becomes the top of the
        ' vertical lines.
        min_table_header_y = dy
        py = min_table_header_y
        dx = x
        c = 0
        minheight = 0

        x = e.MarginBounds.Left


        ' Print the dataGridView's column headers.

        For c = 0 To dgSags.Columns.Count - 1

            ' Get the appropriate font.
            faceFont = fontText

            ' Measure the string.
            cellsize = e.Graphics.MeasureString(dgSags.Columns(c).HeaderText, faceFont)


            ' The heading height is the larger of the text height and the grid's header height,
            ' and it sets where the rows begin.
            minheight = Math.Max(cellsize.Height, dgSags.ColumnHeadersHeight)

            ' Print the text.
            sf.Alignment = StringAlignment.Far
            ' Headings are right-aligned to each column's right edge, using the grid's column
            ' widths, so the printed table follows the on-screen layout.
            dx = x + dgSags.Columns(c).Width

            e.Graphics.DrawString(dgSags.Columns(c).HeaderText, faceFont, _
                Brushes.Black, dx, min_table_header_y, sf)

            ' Adjust the starter x value.
            x += dgSags.Columns(c).Width

        Next c

        ' Draw a border beneath the column labels.
        e.Graphics.DrawLine(Pens.Gray, e.MarginBounds.Left, min_table_header_y, x, min_table_header_y)

        ' Calculate the minimum acceptable y value for the top 
        ' of the body (below the colum labels).
        min_table_top_y = min_table_header_y + minheight

        ' Print the dataGridView entries.
        py = min_table_top_y
        x = e.MarginBounds.Left

        ' Starts at the first row not yet printed.
        For r = CurrentRow To dgSags.Rows.Count - 1

            ' Get the next row of results.
            minheight = 0
            x = e.MarginBounds.Left

            For c = 0 To dgSags.Columns.Count - 1

                ' Get the appropriate cell font.
                faceFont = dgSags.Rows(r).Cells(c).Style.Font
                ' The font falls back from cell to row to column, then to fontText.
                If faceFont Is Nothing Then _
                    faceFont = dgSags.Rows(r).DefaultCellStyle.Font
                If faceFont Is Nothing Then _
                    faceFont = dgSags.Columns(c).DefaultCellStyle.Font
                If faceFont Is Nothing Then faceFont = fontText

                ' Get the row results for this column.
                If Not dgSags.Rows(r).Cells(c).FormattedValue Is Nothing Then
                    cellsize = e.Graphics.MeasureString(dgSags.Rows(r).Cells(c).FormattedValue, faceFont)

                    ' The row height is the larger of the measured text and the grid row height.
                    minheight = Math.Max(cellsize.Height, dgSags.Rows(r).Height)


                    cellAlign = dgSags.Rows(r).Cells(c).Style.Alignment
                    ' NotSet takes the column default. Any value not matched below
                    ' is right-aligned.
                    If cellAlign = DataGridViewContentAlignment.NotSet Then cellAlign = dgSags.Columns(c).DefaultCellStyle.Alignment
                    Select Case cellAlign
                        Case DataGridViewContentAlignment.MiddleLeft
                            sf.Alignment = StringAlignment.Near
                            dx = x
                        Case DataGridViewContentAlignment.MiddleCenter
                            sf.Alignment = StringAlignment.Center
                            dx = (x + (dgSags.Columns(c).Width / 2.0))
                        Case DataGridViewContentAlignment.MiddleRight
                            sf.Alignment = StringAlignment.Far
                            dx = x + dgSags.Columns(c).Width

                        Case Else
                            sf.Alignment = StringAlignment.Far
                            dx = x + dgSags.Columns(c).Width
                    End Select
                    e.Graphics.DrawString(dgSags.Rows(r).Cells(c).FormattedValue, _
                        faceFont, Brushes.Black, dx, py, sf)
                End If

                ' Adjust the starter x value.
                x += dgSags.Columns(c).Width

            Next c

            ' Draw a border above the first row.
            If Not drewTopBorder Then
                ' drewTopBorder is local, so this top line is drawn once on each page.
                e.Graphics.DrawLine(Pens.Gray, e.MarginBounds.Left, py, x, py)
                drewTopBorder = True
            End If

            ' Adjust the starter y value.
            py += minheight

            ' Draw a border beneath the last row.
            e.Graphics.DrawLine(Pens.Gray, e.MarginBounds.Left, py, x, py)

            ' See if we are at the bottom margin.
            If py > e.MarginBounds.Bottom Then Exit For

        Next r

        ' Set CurrentRow' value so the program
        ' knows where to start drawing the next page.
        CurrentRow = r + 1

        ' Determine if there are more pages.
        If CurrentRow < dgSags.Rows.Count Then
            ' After Exit For, r is the row that crossed the bottom margin and was already drawn,
            ' so the next page starts after it. When the loop ends normally, r equals Rows.Count,
            ' so CurrentRow is past the last row and the job ends.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

        ' Draw vertical lines on the page.
        x = e.MarginBounds.Left
        ' Vertical lines run from the heading top to the bottom of the last printed row, one at
        ' each column's left edge and one more at the right edge.
        For c = 0 To dgSags.Columns.Count - 1
            e.Graphics.DrawLine(Pens.Gray, x, dy, x, py)
            x += dgSags.Columns(c).Width
        Next c
        e.Graphics.DrawLine(Pens.Gray, x, dy, x, py)
        fontTitle.Dispose()
        fontText.Dispose()
        sf.Dispose()


    End Sub
    ''' <summary>
    ''' Columns are removed as well, so btnCalculate_Click can build columns for a new temperature
    ''' range.
    ''' </summary>
    Private Sub ClearPage()

        dgSags.Rows.Clear()
        dgSags.Columns.Clear()


    End Sub

    ''' <summary>
    ''' Entering any input clears the grid, so it never shows figures that disagree with the inputs
    ''' being edited.
    ''' </summary>
    Private Sub txtSTemperature_Enter(sender As Object, e As EventArgs) Handles txtSTemperature.Enter
        ClearPage()

    End Sub

    Private Sub txtStringing_Enter(sender As Object, e As EventArgs) Handles txtStringing.Enter
        ClearPage()

    End Sub

    Private Sub txtMES_Enter(sender As Object, e As EventArgs) Handles txtMES.Enter
        ClearPage()

    End Sub

    Private Sub txtStartSpan_Enter(sender As Object, e As EventArgs) Handles txtStartSpan.Enter
        ClearPage()

    End Sub

    Private Sub txtEndSpan_Enter(sender As Object, e As EventArgs) Handles txtEndSpan.Enter
        ClearPage()

    End Sub

    Private Sub txtSpanIncrement_Enter(sender As Object, e As EventArgs) Handles txtSpanIncrement.Enter
        ClearPage()

    End Sub

    Private Sub txtStartTemperature_Enter(sender As Object, e As EventArgs) Handles txtStartTemperature.Enter
        ClearPage()

    End Sub

    Private Sub txtEndTemperature_Enter(sender As Object, e As EventArgs) Handles txtEndTemperature.Enter
        ClearPage()

    End Sub

    Private Sub txtTemperatureIncrement_Enter(sender As Object, e As EventArgs) Handles txtTemperatureIncrement.Enter
        ClearPage()

    End Sub

    Private Sub btnPrint_Click_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Runs before the first page of each print job, including each preview rendering, so printing
    ''' from the preview starts again at row 0 and page 1.
    ''' </summary>
    Private Sub pDoc_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles pDoc.BeginPrint
        CurrentRow = 0
        PageNumber = 0
    End Sub

    Private Sub cmbGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGroup.SelectedIndexChanged

        ' Saved so frmStringingTable_Load can reselect this group next time.
        ZalvaReltart.iGroup = cmbGroup.SelectedIndex

        Call UpdateConductorList(cmbGroup.SelectedIndex)

        ' The saved conductor index is reused only if the new group has that many conductors;
        ' otherwise no conductor stays selected.
        If ZalvaReltart.iConductor <> -1 AndAlso ZalvaReltart.iConductor < cmbConductor.Items.Count Then cmbConductor.SelectedIndex = ZalvaReltart.iConductor


    End Sub

    ''' <summary>
    ''' Builds collConductorsInGroup and cmbConductor together, so their indexes match. iPick
    ''' indexes collConductorGroups, which follows cmbGroup's order.
    ''' </summary>
    Private Sub UpdateConductorList(ByVal iPick As Integer)

        cmbConductor.Items.Clear()
        collConductorsInGroup.Clear()

        For Each oConductor As CYREVIOConductor In ZalvaReltart.collConductors
            ' A conductor belongs to the group when its Group equals the group name.
            If oConductor.Group = ZalvaReltart.collConductorGroups(iPick) Then
                collConductorsInGroup.Add(oConductor)

                cmbConductor.Items.Add(oConductor.Name & " " & oConductor.Description)
            End If
        Next

    End Sub


End Class
