Imports System.Drawing.Printing

''' <summary>
''' The calculators on the starter library's "ACSR 54/7/3.53" (597 mm^2, 19.7 N/m, 31.77 mm,
''' 68 GPa, 19.3e-6/C, CBL 159.6 kN, everyday 20 % at 15 C) with MES 300 m. By hand, the
''' change-of-state equation T2^2 (T2 - T1 + EA w^2 L^2 / 24 T1^2 + alpha EA dt) = EA w2^2 L^2 / 24
''' gives 27079.6 N at 50 C with no wind, and 30 kN at 50 C from 36390.7 N everyday.
''' </summary>
Public Class CalculatorTests
    ''' <summary>
    ''' Each test gets a fresh instance, so every test starts from the starter library, conductor
    ''' index 2 and SavedMES 300, whatever an earlier test left.
    ''' </summary>
    Public Sub New()
        LoadStarterLibrary()
    End Sub

    Private Function Tension(final As String, wind As String, Optional stringing As String = Nothing) As frmTensionCalculator
        Dim f = Open(Of frmTensionCalculator)()
        If stringing IsNot Nothing Then f.txtStringing.Text = stringing
        f.txtFTemperature.Text = final
        f.txtStartWind.Text = wind
        f.btnCalculate.PerformClick()
        Return f
    End Function

    <Fact>
    Sub TensionFromEverydayConditionsSolvesTheChangeOfState()
        Dim f = Tension("50", "0")
        Assert.Equal("15", f.txtSTemperature.Text)
        Assert.Equal("300.0", f.txtMES.Text)
        ' The summary's 27079.6 N is shown in kN to three places. The stringing figure is 27.0796
        ' / 159.6 = 16.97 % of CBL.
        Assert.Equal("27.080", f.lblResultTension.Text)
        Assert.Equal("16.97", f.lblResultStringing.Text)
        ' Sag is w L^2 / 8T. Everyday: 19.7 × 90000 / (8 × 31920) = 6.94, where 31920 N is 20 % of
        ' 159.6 kN. Final: 19.7 × 90000 / (8 × 27079.6) = 8.18.
        Assert.Equal("6.94", f.lblEveryDaySag.Text)
        Assert.Equal("8.18", f.lblFinalSag.Text)
        Assert.Equal("0.00", f.lblFinalBlowout.Text)
        ' With no wind the blowout is zero. An empty provider error means this tension raises no
        ' warning.
        Assert.Equal("", f.epTensionRelax.GetError(f.lblResultStringing))
        f.Dispose()
    End Sub

    <Fact>
    Sub TensionAboveTheMaximumWarnsAndBadInputGivesNoResult()
        ' Stringing at 45 % and cooling to -10 C gives 54.92 % of CBL. That is above the 50 %
        ' limit, so the label still shows the value but carries the warning.
        Dim f = Tension("-10", "0", "45")
        Assert.Equal("54.92", f.lblResultStringing.Text)
        Assert.Contains("exceeds allowable value of 50", f.epTensionRelax.GetError(f.lblResultStringing))
        f.Dispose()

        ' A non-numeric final temperature marks that box and leaves the tension label blank.
        f = Tension("hot", "0")
        Assert.Equal("Invalid Character", f.ErrorProvider1.GetError(f.txtFTemperature))
        Assert.Equal("", f.lblResultTension.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub EverydayTensionFromFinalConditionsGivesBackTheMeasuredTension()
        ' frmCalculateCBL runs the other way. From 30 kN at 50 C it finds the everyday tension at
        ' 15 C, which the summary puts at 36390.7 N.
        Dim f = Open(Of frmCalculateCBL)()
        f.txtStartTemperature.Text = "50"
        f.txtStartWind.Text = "0"
        f.txtStartTension.Text = "30"
        f.txtFinalTemperature.Text = "15"
        f.btnCalculate.PerformClick()
        Dim everyday = CDbl(f.lblResultTension.Text)
        Assert.InRange(everyday, 36.38, 36.4)

        ' Feeding the answer back as a stringing percentage closes the loop: 36.39 / 159.6 × 100 ≈
        ' 22.80. Five decimals keep rounding from moving the 30 kN by more than 0.002.
        Dim check = Tension("50", "0", (everyday / 159.6 * 100).ToString("0.00000"))
        Assert.InRange(CDbl(check.lblResultTension.Text), 29.998, 30.002)
        check.Dispose()

        ' A start tension of 500 kN, far above the 159.6 kN CBL, gives the text "Can't Calculate"
        ' instead of a number.
        f.txtStartTension.Text = "500"
        f.btnCalculate.PerformClick()
        Assert.Equal("Can't Calculate", f.lblResultTension.Text)

        ' A short span far from the everyday temperature takes over 1000 Newton steps in all.
        f.txtStartTemperature.Text = "10"
        f.txtStartTension.Text = "60"
        f.txtMES.Text = "50"
        f.txtFinalTemperature.Text = "50"
        f.btnCalculate.PerformClick()
        ' CDbl would throw on "Can't Calculate", so this checks that the 50 m case returns a
        ' number near 30 kN.
        Assert.InRange(CDbl(f.lblResultTension.Text), 30.0, 30.05)
        f.Dispose()
    End Sub

    <Fact>
    Sub TensionsSagsAndBlowoutForEachLoadcaseAgreeWithTheTensionCalculator()
        ' Grid columns 1 and 2 take temperature and wind; columns 3 to 6 receive tension,
        ' stringing, sag and blowout. Each row must match, text for text, a single tension
        ' calculation with the same inputs.
        Dim f = Open(Of frmTensionSagBlowout)()
        f.txtSpan.Text = "300"
        f.dgCases.Rows.Add("Hot", "50", "0")
        f.dgCases.Rows.Add("Wind", "15", "500")
        f.btnCalculate.PerformClick()
        For Each row As DataGridViewRow In f.dgCases.Rows
            If Not row.IsNewRow Then
                Dim t = Tension(row.Cells(1).Value, row.Cells(2).Value)
                Assert.Equal(t.lblResultTension.Text, row.Cells(3).Value)
                Assert.Equal(t.lblResultStringing.Text, row.Cells(4).Value)
                Assert.Equal(t.lblFinalSag.Text, row.Cells(5).Value)
                Assert.Equal(t.lblFinalBlowout.Text, row.Cells(6).Value)
                t.Dispose()
            End If
        Next
        Assert.Equal("6.94", f.lblSagEveryDay.Text)
        ' The 500 wind case at 15 C puts 4.61 in the blowout column of row 1.
        Assert.Equal("4.61", f.dgCases.Rows(1).Cells(6).Value)

        ' Repeats the over-limit case in the grid. Only row 0's stringing cell gets the error
        ' text; the other row is cleared.
        f.txtStringing.Text = "45"
        f.dgCases.Rows(0).Cells(1).Value = "-10"
        f.btnCalculate.PerformClick()
        Assert.Equal("Max allowable exceeded", f.dgCases.Rows(0).Cells(4).ErrorText)
        Assert.Equal("", f.dgCases.Rows(1).Cells(4).ErrorText)

        ' Row 1's tension is blanked before its wind becomes non-numeric. The blank cell staying
        ' blank shows that no result is written once input is refused.
        f.dgCases.Rows(1).Cells(3).Value = ""
        f.dgCases.Rows(1).Cells(2).Value = "gale"
        f.btnCalculate.PerformClick()
        Assert.Equal("Invalid Character", f.ErrorProvider1.GetError(f.dgCases))
        Assert.Equal("", f.dgCases.Rows(1).Cells(3).Value)
        f.Dispose()
    End Sub

    <Fact>
    Sub ALoadcaseSetSavedAndOpenedAgainGivesTheSameRows()
        ' A GUID name in the temp folder keeps runs apart, and the extension matches the loadcase
        ' set type.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".CYREVIOLoadcaseSet")
        Dim f = Open(Of frmTensionSagBlowout)()
        f.dgCases.Rows.Add("Hot", "50", "0")
        f.dgCases.Rows.Add("Wind", "15", "500")
        f.sfd1.FileName = file
        ' sfd1's FileName is set before the click, so the answer only has to press Save. The one
        ' collected message box is the confirmation.
        Dim saved = Answering(Sub() f.btnSaveLoadcase.PerformClick(), Sub(d) Press(d, "Save"))
        Assert.Equal({"Loadcase saved"}, saved)

        f.dgCases.Rows.Clear()
        Dim listed As String() = Nothing
        f.ofd1.FileName = file
        ' The open dialog's list is read before Open is pressed, which proves the saved file is
        ' offered there.
        Answering(Sub() f.btnOpenLoadcase.PerformClick(),
            Sub(d)
                listed = d.Controls.OfType(Of ListView).Single().Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                Press(d, "Open")
            End Sub)
        Assert.Contains(IO.Path.GetFileName(file), listed)
        ' Three rows means the two loaded cases plus the grid's new row.
        Assert.Equal(3, f.dgCases.Rows.Count)
        Assert.Equal({"Hot", "50", "0"}, From c In f.dgCases.Rows(0).Cells.Cast(Of DataGridViewCell).Take(3) Select CStr(c.FormattedValue))
        Assert.Equal({"Wind", "15", "500"}, From c In f.dgCases.Rows(1).Cells.Cast(Of DataGridViewCell).Take(3) Select CStr(c.FormattedValue))
        f.Dispose()
    End Sub

    Private Function Stringing(startSpan As String, endSpan As String, spanStep As String, tempStep As String) As frmStringingTable
        Dim f = Open(Of frmStringingTable)()
        f.txtStartTemperature.Text = "0"
        f.txtEndTemperature.Text = "50"
        f.txtTemperatureIncrement.Text = tempStep
        f.txtStartSpan.Text = startSpan
        f.txtEndSpan.Text = endSpan
        f.txtSpanIncrement.Text = spanStep
        f.btnCalculate.PerformClick()
        Return f
    End Function

    <Fact>
    Sub StringingTableHasATensionColumnPerTemperatureAndASagRowPerSpan()
        ' Temperatures 0 to 50 in steps of 10 make six columns after the span column. The 50 C
        ' column repeats the tension calculator: 27.08 kN and 16.97 % in rows 0 and 1, and 8.18 m
        ' sag for 300 m in row 5. Row 3's 0.91 is 19.7 × 10000 / (8 × 27079.6) for 100 m. The span
        ' cell holds a Single, not text.
        Dim f = Stringing("100", "300", "100", "10")
        Assert.Equal(7, f.dgSags.Columns.Count)
        Assert.Equal(6, f.dgSags.Rows.Count)
        Assert.Equal("50", f.dgSags.Columns(6).HeaderText)
        Assert.Equal("27.08", f.dgSags.Rows(0).Cells(6).Value)
        Assert.Equal("16.97", f.dgSags.Rows(1).Cells(6).Value)
        Assert.Equal(300.0F, f.dgSags.Rows(5).Cells(0).Value)
        Assert.Equal("8.18", f.dgSags.Rows(5).Cells(6).Value)
        Assert.Equal("0.91", f.dgSags.Rows(3).Cells(6).Value)
        f.Dispose()

        ' An end span equal to the start span is refused, and no columns are built.
        f = Stringing("300", "300", "100", "10")
        Assert.Equal("End Span must be greater than Start Span", f.ErrorProvider1.GetError(f.txtEndSpan))
        Assert.Equal(0, f.dgSags.Columns.Count)
        f.Dispose()

        ' A zero temperature step is refused the same way.
        f = Stringing("100", "300", "100", "0")
        Assert.Equal("0 and -ve values not allowed", f.ErrorProvider1.GetError(f.txtTemperatureIncrement))
        Assert.Equal(0, f.dgSags.Columns.Count)
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The document prints into a PreviewPrintController, so no printer is needed; the pages are
    ''' counted from the preview.
    ''' </summary>
    Private Function PageCount(doc As PrintDocument) As Integer
        Dim preview As New PreviewPrintController
        doc.PrintController = preview
        doc.Print()
        Return preview.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Sub PrintingRendersPagesAndALongTableRunsOver()
        Dim table = Stringing("100", "300", "100", "10")
        Assert.Equal(1, PageCount(table.pDoc))
        ' A span step of 2 from 100 to 300 gives 101 sag rows, which cannot fit one page.
        table.txtSpanIncrement.Text = "2"
        table.btnCalculate.PerformClick()
        Assert.True(PageCount(table.pDoc) > 1)
        ' A second print restores the printer's paper of the name the first one saved.
        My.Settings.LastPrintPaperSize = "A4"
        Dim paper As PaperSize = Nothing
        Answering(Sub() table.btnPrint.PerformClick(),
            Sub(d)
                paper = table.pDoc.DefaultPageSettings.PaperSize
                d.Close()
            End Sub)
        ' 1169 is A4's height in hundredths of an inch.
        Assert.Equal(1169, paper.Height)
        table.Dispose()

        Dim cases = Open(Of frmTensionSagBlowout)()
        cases.txtSpan.Text = "300"
        cases.dgCases.Rows.Add("Hot", "50", "0")
        cases.btnCalculate.PerformClick()
        Assert.Equal(1, PageCount(cases.pDoc))
        ' Eighty more loadcases push the table onto a second page.
        For i = 1 To 80
            cases.dgCases.Rows.Add("Case " & i, i.ToString(), "0")
        Next
        Assert.True(PageCount(cases.pDoc) > 1)
        cases.Dispose()
    End Sub
End Class
