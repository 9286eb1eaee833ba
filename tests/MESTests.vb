''' <summary>
''' Drives frmMES through its span grid. Spans 100, 200 and 300 give 244.9 at one decimal and 244.95
''' after the spinner goes to 2. The spinner change also writes FMString and MESDecimalPoints, a
''' tension calculator opened later shows SavedMES in that format, and a reopened form restores the
''' spinner. A non-numeric span marks only its own cell and leaves the label blank.
''' </summary>
Public Class MESTests
    <Fact>
    Sub CalculateShowsAndKeepsTheMeanEffectiveSpan()
        My.Settings.MESDecimalPoints = 1
        fmString = "N1"
        LoadStarterLibrary()
        Dim f = Open(Of frmMES)()
        Try
            For Each span In {"100", "200", "300"}
                f.dgSpans.Rows.Add(span)
            Next
            f.btnCalculate.PerformClick()
            Assert.Equal("244.9", f.lblMES.Text)
            Assert.Equal(Math.Sqrt((100 ^ 3 + 200 ^ 3 + 300 ^ 3) / 600), SavedMES, 3)

            f.nudDecimalPoints.Value = 2
            Assert.Equal("244.95", f.lblMES.Text)
            Assert.Equal("N2", My.Settings.FMString)
            Assert.Equal(2, My.Settings.MESDecimalPoints)

            Dim tension = Open(Of frmTensionCalculator)()
            Assert.Equal("244.95", tension.txtMES.Text)
            tension.Dispose()

            Dim again = Open(Of frmMES)()
            Assert.Equal(2, again.nudDecimalPoints.Value)
            Assert.Equal("N2", My.Settings.FMString)
            Assert.Equal(2, My.Settings.MESDecimalPoints)
            again.Dispose()
        Finally
            f.Dispose()
            fmString = "N1"
            My.Settings.MESDecimalPoints = 1
        End Try
    End Sub

    <Fact>
    Sub ANonNumericSpanIsMarkedAndGivesNoResult()
        ' Zeroed first, so the final assert proves a refused calculation writes nothing.
        SavedMES = 0
        Dim f = Open(Of frmMES)()
        Try
            f.dgSpans.Rows.Add("100")
            f.dgSpans.Rows.Add("abc")
            f.btnCalculate.PerformClick()
            Assert.Equal("", f.lblMES.Text)
            Assert.NotEqual("", f.dgSpans.Rows(1).Cells(0).ErrorText)
            Assert.Equal("", f.dgSpans.Rows(0).Cells(0).ErrorText)
            Assert.Equal(0, SavedMES)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
