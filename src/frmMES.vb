''' <summary>
''' Mean effective span of a strain section from its span lengths: sqrt(sum of span^3 / sum of
''' span). The result is kept in SavedMES for the other calculators.
''' </summary>
Public Class frmMES

    ''' <summary>
    ''' Setting Value raises ValueChanged only when the saved count differs from the designer
    ''' default, and that handler rebuilds fmString and writes the settings again.
    ''' </summary>
    Private Sub frmMES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        nudDecimalPoints.Value = My.Settings.MESDecimalPoints
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        Dim bInvalid As Boolean
        Dim SumCubes As Double
        Dim SumSpans As Double
        Dim v As String

        ' Clears the previous grid error and result first, so any failed run leaves the label
        ' empty and the decimals handler below does not reformat it.
        ErrorProvider1.SetError(dgSpans, "")
        lblMES.Text = ""

        For Each drow As DataGridViewRow In dgSpans.Rows
            If Not drow.IsNewRow Then
                drow.Cells(0).ErrorText = ""
                v = CStr(drow.Cells(0).EditedFormattedValue)
                ' IsNumeric is tested before CDbl, so CDbl never sees unconvertible text; zero and
                ' negative spans are refused too, and the loop goes on so every bad cell gets
                ' marked.
                If Not IsNumeric(v) OrElse CDbl(v) <= 0 Then
                    drow.Cells(0).ErrorText = "Span must be a number above zero"
                    bInvalid = True
                Else
                    SumCubes += CDbl(v) ^ 3
                    SumSpans += CDbl(v)
                End If
            End If
        Next

        ' SumSpans = 0 covers a grid with only its new row, which would otherwise give 0/0.
        If bInvalid Or SumSpans = 0 Then
            ErrorProvider1.SetError(dgSpans, "Invalid Character")
            Exit Sub
        End If

        ' For spans 100, 200 and 300: (1e6 + 8e6 + 27e6) / 600 = 60000, and sqrt gives 244.95.
        SavedMES = CSng(Math.Sqrt(SumCubes / SumSpans))
        lblMES.Text = SavedMES.ToString(fmString)
    End Sub

    Private Sub nudDecimalPoints_ValueChanged(sender As Object, e As EventArgs) Handles nudDecimalPoints.ValueChanged
        fmString = "N" & nudDecimalPoints.Value
        My.Settings.MESDecimalPoints = nudDecimalPoints.Value
        My.Settings.FMString = fmString
        My.Settings.Save()
        If lblMES.Text.Length > 0 Then lblMES.Text = SavedMES.ToString(fmString)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
