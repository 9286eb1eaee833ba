' Works out a conductor tension from a chosen conductor, a span value in txtMES, start and final
' temperatures, wind pressure and a start tension entered by the user. Picking a group fills the
' conductor list, and picking a conductor copies its data into myDesign. btnCalculate_Click then
' searches for an everyday tension whose start tension from CalcStartTension, carried through a
' change-of-state cubic with wind load and the temperature difference, lands within 1 of the
' entered start tension. The shared values iGroup, iConductor and SavedMES are written by the
' handlers and read back in Load, so the last choices come back when the form reopens.
Imports System.ComponentModel

Public Class frmCalculateCBL

    ''' <summary>
    ''' Conductor last picked from the combo, taken from collConductorsInGroup at the same index.
    ''' </summary>
    Private PickedConductor As CYREVIOConductor
    ''' <summary>
    ''' Working design data that btnCalculate_Click reads; each conductor pick overwrites its
    ''' fields, and each calculation adds the wind pressure.
    ''' </summary>
    Private myDesign As New CYREVIOConductorDesignData
    ''' <summary>
    ''' Holds the conductors of the current group in the same order as the entries in cmbConductor.
    ''' </summary>
    Private collConductorsInGroup As New List(Of CYREVIOConductor)

    ''' <summary>
    ''' Setting cmbGroup.SelectedIndex raises cmbGroup_SelectedIndexChanged, which rebuilds the
    ''' conductor list and reselects iConductor, which in turn loads myDesign. A SavedMES equal to
    ''' Nothing, meaning 0 for a Single, counts as unset and leaves txtMES as it is.
    ''' </summary>
    Private Sub frmCalculateCBL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each item As String In collConductorGroups
            cmbGroup.Items.Add(item)
        Next

        If SavedMES <> Nothing Then
            txtMES.Text = SavedMES.ToString(fmString)
        End If

        If iGroup <> -1 Then
            cmbGroup.SelectedIndex = iGroup
        End If

        lblTempFinal.Text &= " (" & Chr(176) & "C)"
        lblTempEveryday.Text &= " (" & Chr(176) & "C)"

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears old results first so they are never shown against a different conductor.
    ''' </summary>
    Private Sub cmbConductor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConductor.SelectedIndexChanged

        'Propagates all relevant data from PickedConductor holding the conductor data 
        ' to the myDesign object.

        Call ClearPage()

        ' This index is valid only because UpdateConductorList fills the combo and
        ' collConductorsInGroup in the same order.
        ' Clearing the items leaves no conductor selected.
        If cmbConductor.SelectedIndex = -1 Then Exit Sub
        PickedConductor = collConductorsInGroup(cmbConductor.SelectedIndex)

        lblCBL.Text = PickedConductor.CBL.ToString("N3")

        ' Kept so that cmbGroup_SelectedIndexChanged can select the same position again later.
        iConductor = cmbConductor.SelectedIndex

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
            ' ConductorCalculations is called only after every field has been copied, so it works
            ' on the new conductor's data.
            Call .ConductorCalculations()
        End With

    End Sub

    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click
        Dim StartTemperature As Single
        Dim FinalTemperature As Single
        Dim WindPressure As Single
        Dim StartTension As Single
        Dim MES As Single
        Dim bAnyInputInvalid As Boolean
        Dim bTensionFound As Boolean
        Dim bSearching As Boolean
        Dim iSgnEveryday As Integer
        Dim iSgnPrevious As Integer
        Dim NLoops As Integer
        Dim FineTune As Single
        Dim EveryDayTension As Single
        Dim bFirstTimeInLoop As Boolean
        Dim DiffTensions As Single
        Dim Tension1 As Single
        Dim A As Single
        Dim C2 As Single
        Dim C3 As Single
        Dim DT As Single
        Dim T1 As Single
        Dim iLoopCount As Integer

        ' Clears a "Can't Calculate" mark left by the previous run.
        Me.epTensionRelax.SetError(Me.lblResultTension, "")

        ' Every input is checked before any is parsed, so each bad field is flagged in one click.
        ' These errors are cleared only by the Validating and Enter handlers, not here.
        If cmbConductor.SelectedIndex = -1 Then
            ErrorProvider1.SetError(Me.cmbConductor, "No Conductor selected")
            bAnyInputInvalid = True

        End If


        If Not IsNumeric(txtStartTemperature.Text) Then
            ErrorProvider1.SetError(Me.txtStartTemperature, "Invalid Character")
            bAnyInputInvalid = True
        End If


        If Not IsNumeric(txtStartWind.Text) Then
            ErrorProvider1.SetError(Me.txtStartWind, "Invalid Character")
            bAnyInputInvalid = True
        End If

        If Not IsNumeric(txtStartTension.Text) Then
            ErrorProvider1.SetError(Me.txtStartTension, "Invalid Character")
            bAnyInputInvalid = True
        End If


        If Not IsNumeric(txtMES.Text) Then
            ErrorProvider1.SetError(Me.txtMES, "Invalid Character")
            bAnyInputInvalid = True
        End If

        If Not IsNumeric(txtFinalTemperature.Text) Then
            ErrorProvider1.SetError(Me.txtFinalTemperature, "Invalid Character")
            bAnyInputInvalid = True
        End If


        If Not bAnyInputInvalid Then

            StartTemperature = CSng(txtStartTemperature.Text)
            FinalTemperature = CSng(txtFinalTemperature.Text)
            WindPressure = CSng(txtStartWind.Text)
            ' The entered tension is multiplied by 1000, and the result is divided by 1000 again
            ' for display, so both are in the same display unit.
            StartTension = CSng(txtStartTension.Text) * 1000
            MES = CSng(txtMES.Text)

            myDesign.WindPressure = WindPressure
            ' Run again because the wind pressure has just changed.
            myDesign.ConductorCalculations()
            ' **** Starts here. Based on formulae and sheet
            If myDesign.EveryDayLoad = 0 Then
                ' A zero everyday load falls back to 15, which is also written into myDesign and
                ' used as the first trial value.
                myDesign.EveryDayLoad = 15
            End If

            EveryDayTension = myDesign.EveryDayLoad
            bSearching = True
            iSgnEveryday = 0
            iSgnPrevious = 0
            NLoops = 0
            ' Step size added to or taken from the trial everyday tension; it shrinks tenfold each
            ' time the search changes direction.
            FineTune = 1

            bFirstTimeInLoop = True
            Do While bSearching

                NLoops = NLoops + 1

                ' Start tension for this trial everyday tension, which seeds the Newton solve
                ' below.
                Tension1 = CalcStartTension(MES, myDesign, EveryDayTension)

                'Calculate Total specific weight
                A = Math.Sqrt(myDesign.SISelfWeight ^ 2 + (WindPressure * myDesign.SIDiameter) ^ 2)

                ' C2 and C3 set up DT^3 + C2*DT^2 = C3. C2 uses Tension1 under self weight only
                ' and the temperature difference, while C3 uses the combined weight A, which
                ' includes wind.
                C2 = (myDesign.CatenaryConstant1 * myDesign.SelfWeight * MES / Tension1) ^ 2 - Tension1 + myDesign.CatenaryConstant2 * (StartTemperature - FinalTemperature)
                C3 = (myDesign.CatenaryConstant1 * A * MES) ^ 2

                DT = Tension1
                iLoopCount = 0
                Do
                    ' One Newton step on f(DT) = DT^3 + C2*DT^2 - C3, whose derivative is 3*DT^2 +
                    ' 2*C2*DT. Stops when a step is no more than 1 N, or once iLoopCount passes
                    ' 1000 in this pass.
                    T1 = (DT ^ 2 * (DT + C2) - C3) / (DT * (3 * DT + 2 * C2))
                    DT = DT - T1
                    iLoopCount += 1
                Loop While iLoopCount <= 1000 AndAlso Math.Abs(T1) > 1

                ' A positive value means the solved tension is below the entered one, so the trial
                ' everyday tension rises; a negative value lowers it.
                DiffTensions = StartTension - DT

                If Math.Abs(DiffTensions) < 1 Then
                    bSearching = False
                    bTensionFound = True
                    Exit Do
                End If

                ' Example: starting from 15 with step 1, two positive differences give 16 and then
                ' 17; a negative one then cuts the step to 0.1 and gives 16.9. The first pass
                ' never cuts the step, because iSgnPrevious is still 0 then.
                iSgnPrevious = iSgnEveryday
                If DiffTensions < 0 Then
                    iSgnEveryday = -1
                    If Not bFirstTimeInLoop AndAlso iSgnEveryday <> iSgnPrevious Then
                        FineTune = FineTune / 10
                    End If
                    EveryDayTension = EveryDayTension - FineTune
                End If


                If DiffTensions > 0 Then
                    iSgnEveryday = +1
                    If Not bFirstTimeInLoop AndAlso iSgnEveryday <> iSgnPrevious Then
                        FineTune = FineTune / 10
                    End If
                    EveryDayTension = EveryDayTension + FineTune
                End If

                ' NLoops > 100 allows 101 passes before giving up and showing "Can't Calculate"; a
                ' trial everyday tension of zero or less gives up at once.
                If NLoops > 100 Or EveryDayTension <= 0 Then
                    bSearching = False
                    bTensionFound = False
                    Exit Do
                End If

                bFirstTimeInLoop = False
            Loop

            ' The value shown is Tension1 from the last pass, not DT. The second label shows it as
            ' a percentage of SIBreakingLoad: 25000 against 100000 gives "25.0".
            If bTensionFound Then
                lblResultTension.Text = (Tension1 / 1000).ToString("N3")
                lblResultTEnsionCBL.Text = myDesign.EveryDayLoad.ToString("N2")
                lblResultTEnsionCBL.Text = (Tension1 / myDesign.SIBreakingLoad * 100).ToString("N1")
            Else
                lblResultTension.Text = "Can't Calculate"
                epTensionRelax.SetError(Me.lblResultTension, "Can't Calculate")
            End If
            '**** Ends Here

        End If

    End Sub

    ''' <summary>
    ''' None of the Validating handlers sets e.Cancel, so focus can always leave the field; they
    ''' only set or clear the error mark.
    ''' </summary>
    Private Sub txtStartTemperature_Validating(sender As Object, e As CancelEventArgs) Handles txtStartTemperature.Validating
        If Not IsNumeric(txtStartTemperature.Text) Then
            ErrorProvider1.SetError(Me.txtStartTemperature, "Invalid Character")
        Else
            ErrorProvider1.SetError(Me.txtStartTemperature, "")
        End If
    End Sub

    Private Sub txtStartWind_Validating(sender As Object, e As CancelEventArgs) Handles txtStartWind.Validating
        If Not IsNumeric(txtStartWind.Text) Then
            ErrorProvider1.SetError(Me.txtStartWind, "Invalid Character")
        Else
            ErrorProvider1.SetError(Me.txtStartWind, "")
        End If
    End Sub


    Private Sub txtStartTension_Validating(sender As Object, e As CancelEventArgs) Handles txtStartTension.Validating
        If Not IsNumeric(txtStartTension.Text) Then
            ErrorProvider1.SetError(Me.txtStartTension, "Invalid Character")
        Else
            ErrorProvider1.SetError(Me.txtStartTension, "")
        End If
    End Sub


    Private Sub txtMES_Validating(sender As Object, e As CancelEventArgs) Handles txtMES.Validating
        If Not IsNumeric(txtMES.Text) Then
            ErrorProvider1.SetError(Me.txtMES, "Invalid Character")
        Else
            ErrorProvider1.SetError(Me.txtMES, "")
            ' Kept outside the form so that Load can put the value back into txtMES next time.
            SavedMES = CSng(txtMES.Text)
        End If
    End Sub

    Private Sub txtFinalTemperature_Validating(sender As Object, e As CancelEventArgs) Handles txtFinalTemperature.Validating
        If Not IsNumeric(txtFinalTemperature.Text) Then
            ErrorProvider1.SetError(Me.txtFinalTemperature, "Invalid Character")
        Else
            ErrorProvider1.SetError(Me.txtFinalTemperature, "")
        End If
    End Sub

    Private Sub cmbConductor_Validating(sender As Object, e As CancelEventArgs) Handles cmbConductor.Validating
        If cmbConductor.SelectedIndex = -1 Then
            ErrorProvider1.SetError(Me.cmbConductor, "No Conductor selected")
        Else
            ErrorProvider1.SetError(Me.cmbConductor, "")

        End If

    End Sub
    Private Sub cmbConductor_Enter(sender As Object, e As EventArgs) Handles cmbConductor.Enter
        ErrorProvider1.SetError(Me.cmbConductor, "")
    End Sub

    ''' <summary>
    ''' Empties both result labels. The Enter handlers of the inputs call it, so a result never
    ''' stays on screen while an input is being edited.
    ''' </summary>
    Private Sub ClearPage()

        lblResultTension.Text = ""
        lblResultTEnsionCBL.Text = ""
    End Sub

    Private Sub txtStartTemperature_Enter(sender As Object, e As EventArgs) Handles txtStartTemperature.Enter
        Call ClearPage()
    End Sub

    Private Sub txtStartWind_Enter(sender As Object, e As EventArgs) Handles txtStartWind.Enter
        Call ClearPage()
    End Sub

    Private Sub txtStartTension_Enter(sender As Object, e As EventArgs) Handles txtStartTension.Enter
        Call ClearPage()
    End Sub


    Private Sub txtMES_Enter(sender As Object, e As EventArgs) Handles txtMES.Enter

        Call ClearPage()
    End Sub

    Private Sub txtFinalTemperature_Enter(sender As Object, e As EventArgs) Handles txtFinalTemperature.Enter
        Call ClearPage()
    End Sub

    ''' <summary>
    ''' The saved index is reused in the new group. It selects the conductor at the same position
    ''' there, or nothing if that group has fewer conductors.
    ''' </summary>
    Private Sub cmbGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGroup.SelectedIndexChanged
        iGroup = cmbGroup.SelectedIndex

        Call UpdateConductorList(cmbGroup.SelectedIndex)

        If iConductor <> -1 AndAlso iConductor < cmbConductor.Items.Count Then
            cmbConductor.SelectedIndex = iConductor
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds both the combo and collConductorsInGroup from collConductors, keeping those whose
    ''' Group equals the group name at iPick. Each entry is shown as the conductor's name and
    ''' description separated by a space.
    ''' </summary>
    Private Sub UpdateConductorList(ByVal iPick As Integer)

        Me.cmbConductor.Items.Clear()
        Me.collConductorsInGroup.Clear()

        For Each oConductor As CYREVIOConductor In collConductors
            If oConductor.Group = collConductorGroups(iPick) Then
                collConductorsInGroup.Add(oConductor)
                cmbConductor.Items.Add(oConductor.Name & " " & oConductor.Description)

            End If
        Next


    End Sub

End Class
