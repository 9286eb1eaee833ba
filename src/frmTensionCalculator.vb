''' <summary>
''' Sizes an overhead conductor: after a conductor group and conductor are picked, it computes the
''' starting tension, then the final tension after a temperature change and wind, with sag, blowout
''' and percentage of breaking load. Picking a group rebuilds the conductor list; picking a
''' conductor copies its data into myDesign, which every later calculation reads. The calculation
''' solves a cubic change-of-state equation by Newton's method, starting from the start tension.
''' Entering any input blanks the results, so stale figures are not left beside edited inputs. The
''' selected group, selected conductor and span are kept in variables outside this class, so they
''' are restored the next time the form loads.
''' </summary>
Public Class frmTensionCalculator
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Set only by cmbConductor_SelectedIndexChanged, and left unchanged when the selection is
    ''' cleared.
    ''' </summary>
    Dim PickedConductor As CYREVIOConductor
    ''' <summary>
    ''' A single design object reused across conductor changes; its fields are overwritten on each
    ''' pick and again on each calculation.
    ''' </summary>
    Dim myDesign As CYREVIOConductorDesignData = New CYREVIOConductorDesignData
    ''' <summary>
    ''' Holds the conductors of the current group, at the same indices as the cmbConductor items.
    ''' </summary>
    Dim collConductorsInGroup As List(Of CYREVIOConductor) = New List(Of CYREVIOConductor)

    Private Sub frmTensionCalculator_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Groups are added in collection order, so a cmbGroup index is also an index into
        ' collConductorGroups, which UpdateConductorList relies on.
        For Each sGroup As String In collConductorGroups
            cmbGroup.Items.Add(sGroup)
        Next

        ' A saved span of zero counts as none, so the box keeps its designer text.
        If SavedMES <> 0.0 Then txtMES.Text = SavedMES.ToString(fmString)
        ' Setting the index raises cmbGroup_SelectedIndexChanged, which rebuilds the conductor
        ' list and restores the saved conductor.
        If iGroup <> -1 Then cmbGroup.SelectedIndex = iGroup

        ' Chr(176) is the degree sign, appended to the designer label text each time the form
        ' loads.
        lblTempFinal.Text &= " (" & Chr(176) & "C)"
        lblTempEveryday.Text &= " (" & Chr(176) & "C)"
    End Sub

    Private Sub cmbConductor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConductor.SelectedIndexChanged
        ' A new selection clears any earlier "No Conductor selected" mark and the old results
        ' first.
        ErrorProvider1.SetError(cmbConductor, "")
        Call ClearPage()

        ' This relies on cmbConductor items and collConductorsInGroup having the same order.
        ' UpdateConductorList fills both in one loop.
        ' Clearing the items leaves no conductor selected.
        If cmbConductor.SelectedIndex = -1 Then Exit Sub
        ' The index is also stored in iConductor so the choice survives a group change or a reload
        ' of the form.
        PickedConductor = collConductorsInGroup(cmbConductor.SelectedIndex)
        iConductor = cmbConductor.SelectedIndex

        ' Every conductor property is copied before ConductorCalculations runs, so it works on a
        ' full set of data for this conductor.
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

        ' Shows the CBL as stored on the conductor, while the tension figures below use
        ' SIBreakingLoad.
        lblCBL.Text = PickedConductor.CBL

        'set up the design object and calculate 
        '--------------------------------------
        txtStringing.Text = myDesign.EveryDayLoad.ToString("N1")
        ' EveryDayLoad is a percentage of breaking load: /100 makes it a fraction and /1000
        ' converts newtons to kN. For example, 100000 N at 20 gives 20.000.
        lblStartTension.Text = (myDesign.SIBreakingLoad * myDesign.EveryDayLoad / 100 / 1000).ToString("N3") 'kN
        ErrorProvider1.SetError(txtStringing, "")

        ' The conductor's default temperature replaces whatever the user typed earlier.
        txtSTemperature.Text = PickedConductor.EverydayTemperature
    End Sub

    ''' <summary>
    ''' Blanks only the computed results and their warnings; the start tension preview and CBL stay,
    ''' since they depend only on the conductor and stringing load.
    ''' </summary>
    Private Sub ClearPage()
        lblResultStringing.Text = ""
        lblResultTension.Text = ""

        lblEveryDaySag.Text = ""
        lblFinalSag.Text = ""
        lblFinalBlowout.Text = ""

        epTensionRelax.SetError(lblResultTension, "")
        epTensionRelax.SetError(lblResultStringing, "")
    End Sub

    ''' <summary>
    ''' Like the other Validating handlers here, it marks the field but never sets e.Cancel, so
    ''' focus can still leave an invalid box.
    ''' </summary>
    Private Sub txtFTemperature_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtFTemperature.Validating
        If IsNumeric(txtFTemperature.Text) = False Then
            ErrorProvider1.SetError(txtFTemperature, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtFTemperature, "")
        End If
    End Sub

    Private Sub txtStartWind_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtStartWind.Validating
        If IsNumeric(txtStartWind.Text) = False Then
            ErrorProvider1.SetError(txtStartWind, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtStartWind, "")
        End If
    End Sub

    Private Sub txtMES_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtMES.Validating
        If IsNumeric(txtMES.Text) = False Then
            ErrorProvider1.SetError(txtMES, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtMES, "")
            ' A valid span is stored outside the form so Load can show it again next time.
            SavedMES = txtMES.Text
        End If
    End Sub

    Private Sub txtSTemperature_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtSTemperature.Validating
        If IsNumeric(txtSTemperature.Text) = False Then
            ErrorProvider1.SetError(txtSTemperature, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtSTemperature, "")
        End If
    End Sub

    Private Sub cmbConductor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmbConductor.Validating
        If cmbConductor.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cmbConductor, "No Conductor selected")
        Else
            ErrorProvider1.SetError(cmbConductor, "")
        End If
    End Sub

    Private Sub cmbConductor_Enter(sender As Object, e As EventArgs) Handles cmbConductor.Enter
        ErrorProvider1.SetError(cmbConductor, "")
    End Sub

    ''' <summary>
    ''' Gives a live start tension preview while editing, with the same formula as the conductor
    ''' pick, without running the full calculation.
    ''' </summary>
    Private Sub txtStringing_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtStringing.Validating
        Dim dStringing As Single
        Dim dTension As Single


        If IsNumeric(txtStringing.Text) = False Then
            ErrorProvider1.SetError(txtStringing, "Invalid Character")
        Else
            ErrorProvider1.SetError(txtStringing, "")

            ' The text is converted implicitly to Single; IsNumeric above has already accepted it.
            dStringing = txtStringing.Text

            'now calc the tension (N)
            dTension = (myDesign.SIBreakingLoad * dStringing / 100)
            lblStartTension.Text = (dTension / 1000).ToString("N3") 'kN

        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        Dim Tstart As Single
        Dim Tfinal As Single
        Dim WindStart As Single
        Dim TensionStart As Single
        Dim TensionFinal As Single
        Dim EveryDaySag As Single
        Dim TotalLoad As Single
        Dim FinalSag As Single
        Dim FinalBO As Single
        Dim C2 As Single
        Dim C3 As Single
        Dim dStringing As Single
        Dim dPercentage As Single
        Dim newT1 As Single
        Dim dMES As Single
        Dim counter As Integer
        Dim bNoResult As Boolean
        Dim bInputsValid As Boolean = True

        ' The ErrorProvider1 marks on inputs are not cleared here; only the result warnings are
        ' reset before a new run.
        epTensionRelax.SetError(lblResultTension, "")
        epTensionRelax.SetError(lblResultStringing, "")
        '---------------------------------------------
        'set up error checkings
        'Get the start and final conditions and the temp difference
        '-----------------------------------------------------------
        If cmbConductor.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cmbConductor, "No Conductor selected")
            bInputsValid = False
        End If

        If IsNumeric(txtFTemperature.Text) = False Then
            ErrorProvider1.SetError(txtFTemperature, "Invalid Character")
            bInputsValid = False
        End If
        If IsNumeric(txtStartWind.Text) = False Then
            ErrorProvider1.SetError(txtStartWind, "Invalid Character")
            bInputsValid = False
        End If
        If IsNumeric(txtStringing.Text) = False Then
            ErrorProvider1.SetError(txtStringing, "Invalid Character")
            bInputsValid = False
        End If
        If IsNumeric(txtMES.Text) = False Then
            ErrorProvider1.SetError(txtMES, "Invalid Character")
            bInputsValid = False
        End If

        If IsNumeric(txtSTemperature.Text) = False Then
            ErrorProvider1.SetError(txtSTemperature, "Invalid Character")
            bInputsValid = False
        End If

        If bInputsValid = True Then
            Tstart = txtSTemperature.Text
            Tfinal = txtFTemperature.Text
            WindStart = txtStartWind.Text
            dStringing = txtStringing.Text
            dMES = txtMES.Text
            ' The edited stringing load and wind pressure are written back and
            ' ConductorCalculations is run again, so the design object works from them.
            myDesign.EveryDayLoad = dStringing
            myDesign.WindPressure = txtStartWind.Text
            myDesign.ConductorCalculations()

            ' The start tension is treated as newtons, like the other tensions here, and it seeds
            ' the Newton iteration below.
            TensionStart = CalcStartTension(dMES, myDesign, dStringing)

            '-------------------------------------------------------------------------------
            'set up the terms of the cubic change of state equation
            '--------------------------------------------------------------------------------
            TotalLoad = Math.Sqrt(Math.Pow(myDesign.SISelfWeight, 2) + Math.Pow(WindStart * myDesign.SIDiameter, 2))
            ' The cubic is rearranged as T^3 + C2*T^2 = C3. The start-state term, minus the
            ' start tension, plus the thermal term for (Tfinal - Tstart) gives C2.
            C2 = (myDesign.CatenaryConstant1 * myDesign.SelfWeight * dMES / TensionStart) ^ 2 - TensionStart + (myDesign.CatenaryConstant2 * (Tfinal - Tstart))
            ' TotalLoad is the resultant load per metre. For example, a self weight
            ' of 10 N/m with wind of 500 Pa on a 0.02 m diameter gives sqrt(10^2 + 10^2), about
            ' 14.14 N/m.
            C3 = (myDesign.CatenaryConstant1 * TotalLoad * dMES) ^ 2

            '------------------------------------------------------------------------------
            'Use Newtons Method to solve this - Currently X1 = x0 - (f(x0) / f'(x0))
            '-----------------------------------------------------------------------------
            TensionFinal = TensionStart
            'now calculate the everyday sag from the stringing tension - this should be the same as the starting sag
            EveryDaySag = myDesign.SISelfWeight * dMES ^ 2 / (8 * TensionStart)
            ' Uses w*L^2/(8T). For example, 10 N/m on a 100 m span at 20000 N gives 0.625, shown
            ' as 0.63.
            lblEveryDaySag.Text = EveryDaySag.ToString("N2")

            ' counter is local, so each click starts from zero; after 1001 steps without
            ' convergence the loop gives up.
            Do
                ' Newton step for f(T) = T^2(T + C2) - C3, whose derivative is T(3T +
                ' 2*C2), so newT1 = f/f'. The loop stops once a step is 1 N or less.
                newT1 = ((TensionFinal ^ 2 * (TensionFinal + C2)) - C3) / (TensionFinal * (3 * TensionFinal + C2 * 2))
                TensionFinal = TensionFinal - newT1
                counter += 1
                If counter > 1000 Then
                    bNoResult = True
                    Exit Do
                End If
            Loop While Math.Abs(newT1) > 1

            ' On failure only the tension label is set; the percentage, sag and blowout labels
            ' keep the blanks ClearPage left.
            If bNoResult = True Then
                lblResultTension.Text = "Can't calculate"
                epTensionRelax.SetError(lblResultTension, "Result could not be calculated")
            Else
                lblResultTension.Text = (TensionFinal / 1000).ToString("N3")

                'now work out the percentage of CBL
                '----------------------------------------
                dPercentage = TensionFinal / myDesign.SIBreakingLoad * 100
                lblResultStringing.Text = dPercentage.ToString("N2")

                ' Exceeding the limit only raises a warning; the results are still shown.
                If dPercentage > myDesign.MaxAllowableLoad Then
                    epTensionRelax.SetError(lblResultStringing, "Tension exceeds allowable value of " & myDesign.MaxAllowableLoad & "% of CBL ")
                End If

                'calc final sag
                '-------------------------------------------------
                FinalSag = myDesign.SISelfWeight * dMES ^ 2 / (8 * TensionFinal)
                ' Same parabolic sag formula as the everyday sag, but using the solved final
                ' tension.
                lblFinalSag.Text = FinalSag.ToString("0.00") 'm

                'calc the blowout
                FinalBO = WindStart * myDesign.SIDiameter * dMES ^ 2 / (8 * TensionFinal)
                lblFinalBlowout.Text = FinalBO.ToString("0.00") 'm
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each input's Enter handler blanks the results, so a result shown always matches the inputs
    ''' that produced it.
    ''' </summary>
    Private Sub txtSTemperature_Enter(sender As Object, e As EventArgs) Handles txtSTemperature.Enter
        Call ClearPage()
    End Sub

    Private Sub txtStringing_Enter(sender As Object, e As EventArgs) Handles txtStringing.Enter
        Call ClearPage()
    End Sub

    Private Sub txtFTemperature_Enter(sender As Object, e As EventArgs) Handles txtFTemperature.Enter
        Call ClearPage()
    End Sub

    Private Sub txtStartWind_Enter(sender As Object, e As EventArgs) Handles txtStartWind.Enter
        Call ClearPage()
    End Sub

    Private Sub txtMES_Enter(sender As Object, e As EventArgs) Handles txtMES.Enter
        Call ClearPage()
    End Sub

    Private Sub cmbGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGroup.SelectedIndexChanged
        ' Stored outside the form so Load can restore the group.
        iGroup = cmbGroup.SelectedIndex
        Call UpdateConductorList(cmbGroup.SelectedIndex)
        ' The saved conductor index is restored only if it fits the new list, so a group with
        ' fewer conductors leaves nothing selected. Clearing the list reset SelectedIndex to -1,
        ' so this assignment raises cmbConductor_SelectedIndexChanged.
        If iConductor <> -1 AndAlso iConductor < cmbConductor.Items.Count Then cmbConductor.SelectedIndex = iConductor

    End Sub

    ''' <summary>
    ''' Both lists are cleared and refilled in one pass, keeping combo item i and
    ''' collConductorsInGroup(i) the same conductor. Conductors are matched by group name against
    ''' collConductorGroups(iPick).
    ''' </summary>
    Private Sub UpdateConductorList(ByVal iPick As Integer)
        cmbConductor.Items.Clear()
        collConductorsInGroup.Clear()

        For Each myCon In collConductors
            If myCon.Group = collConductorGroups(iPick) Then
                collConductorsInGroup.Add(myCon)
                cmbConductor.Items.Add(myCon.Name & " " & myCon.Description)
            End If
        Next

    End Sub

End Class
