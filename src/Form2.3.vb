' Reads a curve's existing versines from a text file and computes proposed realignment versines
' and the slews they produce. The methods share state through fields that none of them declare:
' sngV holds the existing values and intK their count, sngV1 the proposed values, sngS the slews,
' and intP and intPart the message results that stop a run. btnCompute_Click validates through
' Check_Entries and then runs the branch for the checked option. The circular branch repeats
' Circular, AssignVersine1, slews and Max_min_slews, moving sngOCC until the largest and smallest
' slews balance. Correcting_couple then drives the slew at the last station toward zero.
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads one value per Input call from file number 1 into sngV, starting at index 1. The
    ''' counter ends one past the last value, so it is stepped back. For a file of 3 values, intK is
    ''' 4 after the loop and 3 after the correction; an empty file leaves intK at 0.
    ''' </summary>
    Public Sub Read_ExVersines()
        intK = 1  'Default assigned
        FileOpen(1, txtFI.Text, OpenMode.Input)
        While Not EOF(1)
            Input(1, txtV.Text)
            sngV(intK) = Val(txtV.Text)
            intK = intK + 1
            txtV.Text = ""
        End While
        intK = intK - 1
        lblK.Visible = True
        txtK.Visible = True
        txtK.Text = Format(intK, "###")
        intK9 = Val(txtK9.Text)
        intL = Val(txtL.Text)
        ' The trailing transition length equals the leading one unless the txtL1 box has been
        ' revealed and filled in.
        If txtL1.Visible = False Or txtL1.Text = "" Then intL1 = intL Else intL1 = Val(txtL1.Text)
        FileClose(1)
    End Sub
    Private Sub btnVeShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeShow.Click
        ' writes external Versine values when called, into grid2.
        Read_ExVersines()
        Grid2.Visible = True  'grid2 for displaying versines.
        Grid2.RowCount = 1
        btnVeShow.Enabled = False
        btnVeHide.Enabled = True
        Grid1.Visible = False
        btnGR1.Visible = True
        btnGR2.Visible = False
        Chart1.Visible = False
        btnShow.Visible = True
        btnHide.Visible = False
        Grid2.Top = 100
        Grid2.Left = 600
        Grid2.Height = 484
        Grid2.Width = 180
        ' Turns intK9 into the offset between array index and station number, and leaves it in
        ' that form. If the first station is 101, intK9 becomes -100, so index 1 is listed as
        ' station 101 and index 5 as station 105.
        intK9 = Val(txtK9.Text)
        intK9 = 1 - intK9
        For intI = 1 To intK
            Grid2.Rows.Add(intI - intK9, sngV(intI))
        Next
        ' Compute stays disabled while the grid is shown; btnVeHide_Click enables it again.
        btnCompute.Enabled = False
    End Sub

    Private Sub btnVeHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeHide.Click
        ' hides the read-in (existing) Versines.
        Grid2.Visible = False
        btnVeHide.Enabled = False
        btnVeShow.Enabled = True
        btnNeed.Visible = True
        btnCompute.Enabled = True
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Reveals the trailing length box. Once it is visible, Read_ExVersines takes intL1 from it,
    ''' and btnCompute_Click refuses to run while it is empty.
    ''' </summary>
    Private Sub lblL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblL1.Click
        txtL1.Visible = True
        lblL.Text = "Leading/trailing Transition Lengths in Station Units?"
    End Sub
    ''' <summary>
    ''' The circular option locks out opt2 to opt7. Nothing in these methods enables them again.
    ''' </summary>
    Private Sub Opt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt1.Click
        lblL1.Visible = True
        opt2.Enabled = False
        opt3.Enabled = False
        opt4.Enabled = False
        opt5.Enabled = False
        opt6.Enabled = False
        opt7.Enabled = False
    End Sub
    Private Sub btnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompute.Click
        ' Flags 1 to 11 are cleared so that a flag from an earlier run cannot abort this one. A
        ' default MsgBox returns vbOK, so a flag of vbOK means a message was shown.
        For intI = 1 To 11   'Initialising flags
            intP(intI) = 0
        Next
        ' Setting RowCount to 1 drops any result rows left from an earlier run.
        Grid1.RowCount = 1
        'Validating Entries
        Check_Entries()
        ' Check_Entries raises at most one of flags 1 to 5, so the user sees a single message
        ' before the run stops.
        If intP(1) = vbOK Then Exit Sub
        If intP(2) = vbOK Then Exit Sub
        If intP(3) = vbOK Then Exit Sub
        If intP(4) = vbOK Then Exit Sub
        If intP(5) = vbOK Then Exit Sub
        If txtL1.Visible = True And txtL1.Text = "" Then
            intP(6) = MsgBox("Enter Trailing Transition Length !", , "Forgot to give Trailing Transition Length Particulars")
            If intP(6) = vbOK Then Exit Sub
        End If
        If Opt1.Checked = False And opt2.Checked = False And opt3.Checked = False And opt4.Checked = False And opt5.Checked = False And opt6.Checked = False And opt7.Checked = False Then
            intP(7) = MsgBox("Select an option for output Type !", , "Forgot to select anoption button for output Type !")
            If intP(7) = vbOK Then Exit Sub
        End If
        If opt2.Checked = True And txtNB.Text = "" Then
            intP(9) = MsgBox("Forgot to give number of Segments !", , "Now give number of segments!")
            If intP(9) = vbOK Then Exit Sub
        End If

        lblL1.Visible = False
        strZ1 = txtZ1.Text
        strZ2 = txtZ2.Text
        ' Both routines run for every option before the branch for that option.
        Call Calculate_OCC()
        Call Designed_Versines()
        ' intP(10) and intP(11) are the flags Circular raises when the curve runs past the first
        ' or last station. The slew boxes are hidden and the run stops.
        If intP(10) = vbOK Or intP(11) = vbOK Then
            more_curlen()
            FileClose(1)
            Exit Sub
        End If

        ' Each pass builds the curve from sngOCC, computes its slews, and moves sngOCC by half the
        ' sum of the largest and smallest slew. The pass then recomputes the curve geometry from
        ' the new sngOCC.
        If Opt1.Checked = True Then
            strMethod = "Solution as True Circular curve"
            strTr = "Cubic Parabola"
            sngSMAX1 = 250
            sngSMIN1 = 50
            ' The loop ends once the largest and smallest slews differ in size by 10 or less. The
            ' starting values 250 and 50 only force the first pass.
            Do While Math.Abs(sngSMAX1 - sngSMIN1) > 10
                Call Circular()
                If intP(10) = vbOK Or intP(11) = vbOK Then  ' For add / delete extremity
                    more_curlen()
                    FileClose(1)
                    Exit Sub
                End If
                Call AssignVersine1()
                Call slews()
                Call Max_min_slews()
                sngSMAX1 = Math.Abs(sngSMAX)
                sngSMIN1 = Math.Abs(sngSMIN)
                ' Example: a largest slew of 40 and a smallest of -20 lower sngOCC by 10. The next
                ' pass then tests 40 against 20, and another pass follows.
                sngOCC = sngOCC - 0.5 * (sngSMAX + sngSMIN)
                Call Circular()
                If intP(10) = vbOK Or intP(11) = vbOK Then
                    more_curlen()
                    FileClose(1)
                    Exit Sub
                End If
            Loop
            ' intPart is vbOK only when Correcting_couple has shown its warning that the end slew
            ' is too large.
            Call Correcting_couple()
            If intPart = vbOK Then
                Reset()
                Exit Sub
            End If
            If intOB > 0 Then Call Oblig_pts()
            Call Rounding()
            Call Max_min_slews()
            lblV1.Visible = True
            lblV1.Text = "Calculated Versine"
            txtV1.Visible = True
            txtV1.Text = Format(sngPV, "####.##")
            ' Finds the largest step between neighbouring versines over indices intK15+1 to
            ' intK16. For values 40, 42 and 39 the steps are 2 and 3, so sngMaxvar is 3.
            sngMaxvar = Math.Abs(sngV1(intK15 + 2) - sngV1(intK15 + 1))
            For intI = intK15 + 1 To intK16 - 1
                If Math.Abs(sngV1(intI + 1) - sngV1(intI)) > sngMaxvar Then sngMaxvar = Math.Abs(sngV1(intI + 1) - sngV1(intI))
            Next
            lblN6.Visible = True
            lblN7.Visible = True
            lblN8.Visible = True
            lblN6.Text = "Realigned as-True Circular Curve"
            lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
            lblN8.Text = Format(sngMaxvar, "####")
            btnGR1.Enabled = True
            Call Cum_existing()
            Call cum_Proposed()

        End If
        If opt2.Checked = True Then
            strMethod = "Solution by compounding method"
            ' Fewer than 2 segments stops the run. Boundaries are filled only for 2 to 5 segments.
            intNB = txtNB.Text
            If intNB < 2 Then
                MsgBox("Least number of segments should be 2", , "Incraese number of Segments")
                Exit Sub
            End If
            ' The boundary station numbers typed by the user become array indices by adding the
            ' intK9 offset. With intK9 at -100, station 110 becomes index 10.
            If intNB = 2 Then intN1(1) = Val(txtN1.Text) + intK9
            If intNB = 3 Then
                intN1(1) = Val(txtN1.Text) + intK9
                intN1(2) = Val(txtN2.Text) + intK9
            End If
            If intNB = 4 Then
                intN1(1) = Val(txtN1.Text) + intK9
                intN1(2) = Val(txtN2.Text) + intK9
                intN1(3) = Val(txtN3.Text) + intK9
            End If
            If intNB = 5 Then
                intN1(1) = Val(txtN1.Text) + intK9
                intN1(2) = Val(txtN2.Text) + intK9
                intN1(3) = Val(txtN3.Text) + intK9
                intN1(4) = Val(txtN4.Text) + intK9
            End If
            Call Compound()
            If intP(10) = vbOK Or intP(11) = vbOK Then
                more_curlen()
                ' FileClose with no argument closes every file opened through FileOpen, not just
                ' number 1.
                FileClose()
                Exit Sub
            End If
            Call assignversine2()
            Call slews()
            Call Correcting_couple()
            If intPart = vbOK Then
                clear_all()
                Exit Sub
            End If
            If intOB > 0 Then Call Oblig_pts()
            Call Rounding()
            Call Max_min_slews()
            Call Show_Versines()
            sngMaxvar = Math.Abs(sngV1(intK15 + 2) - sngV1(intK15 + 1))
            For intI = intK15 + 1 To intK16 - 1
                If Math.Abs(sngV1(intI + 1) - sngV1(intI)) > sngMaxvar Then sngMaxvar = Math.Abs(sngV1(intI + 1) - sngV1(intI))
            Next
            lblN6.Visible = True
            lblN7.Visible = True
            lblN8.Visible = True
            lblN6.Text = "Realigned by Compounding Method"
            lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
            lblN8.Text = Format(sngMaxvar, "####")
            btnGR1.Enabled = True
            Call Cum_existing()
            Call cum_Proposed()
            ' With vbInformation MsgBox returns vbOK, so this hint appears only until intN2 holds
            ' that result.
            If intN2 <> 1 Then
                intN2 = MsgBox("For next and Subsequent trial with same number of segments use Next Trial Button", vbInformation, "If you want further trials !")
                btnNB.Text = "Next Trial"
                txtNB.ReadOnly = True
            End If
        End If

        ' The averaging, part curve and restricted slew branches do their own slew work. Only the
        ' intPart stop flag is checked here.
        If opt3.Checked = True Then
            strMethod = "solution by Averaging Method"
            Call average()
            If intPart = vbOK Then
                clear_all()
                Exit Sub
            End If
            btnGR1.Enabled = True
        End If

        If opt4.Checked = True Then
            strMethod = "Part Curve Solution "
            Call Part_Curve()
            If intPart = vbOK Then
                clear_all()
                Exit Sub
            End If
            btnGR1.Enabled = True
        End If

        If opt6.Checked = True Then
            strMethod = "Restricted Slew solution"
            Call Restricted_Slews()
            If intPart = vbOK Then
                clear_all()
                Exit Sub
            End If
            btnGR1.Enabled = True
        End If

        ' After any completed option, the input grid and compute button are locked, and the
        ' buttons for the results are enabled.
        btnVeShow.Enabled = True
        btnVeHide.Enabled = False
        Grid2.Visible = False
        Grid1.Visible = False
        btnShow.Enabled = True
        btnShow1.Enabled = True
        btnGR1.Enabled = True
        btnGR1.Visible = True
        btnGR2.Visible = False
        btnFI1.Enabled = True
        btnNeed.Enabled = False
        btnCompute.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows one proposed versine for each segment, from sngPRV(1) to sngPRV(intNB), for 2 to 5
    ''' segments. Any other count shows only the label.
    ''' </summary>
    Public Sub Show_Versines()
        lblV1.Visible = True
        If intNB = 2 Then
            txtV1.Text = Format(sngPRV(1), "####.#")
            txtV2.Text = Format(sngPRV(2), "####.#")
            txtV1.Visible = True
            txtV2.Visible = True
        End If
        If intNB = 3 Then
            txtV1.Text = Format(sngPRV(1), "####.#")
            txtV2.Text = Format(sngPRV(2), "####.#")
            txtV3.Text = Format(sngPRV(3), "####.#")
            txtV1.Visible = True
            txtV2.Visible = True
            txtV3.Visible = True
        End If
        If intNB = 4 Then
            txtV1.Text = Format(sngPRV(1), "####.#")
            txtV2.Text = Format(sngPRV(2), "####.#")
            txtV3.Text = Format(sngPRV(3), "####.#")
            txtV4.Text = Format(sngPRV(4), "####.#")
            txtV1.Visible = True
            txtV2.Visible = True
            txtV3.Visible = True
            txtV4.Visible = True
        End If
        If intNB = 5 Then
            txtV1.Text = Format(sngPRV(1), "####.#")
            txtV2.Text = Format(sngPRV(2), "####.#")
            txtV3.Text = Format(sngPRV(3), "####.#")
            txtV4.Text = Format(sngPRV(4), "####.#")
            txtV5.Text = Format(sngPRV(5), "####.#")
            txtV1.Visible = True
            txtV2.Visible = True
            txtV3.Visible = True
            txtV4.Visible = True
            txtV5.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The ElseIf chain stops at the first empty field, in the order section, curve number, first
    ''' station, input file, and then transition length. Transition length is required only when
    ''' opt7 is not checked. intPart is cleared here so that an earlier warning cannot stop this
    ''' run.
    ''' </summary>
    Public Sub Check_Entries()
        intPart = 0
        If txtZ1.Text = "" Then
            intP(1) = MsgBox("Select Section Particulars !", , "Forgot to give Section Particulars")
            txtZ1.Focus()
        ElseIf txtZ2.Text = "" Then
            intP(2) = MsgBox("Enter Curve number! !", , "Forgot to give Curve number")
            txtZ2.Focus()
        ElseIf txtK9.Text = "" Then
            intP(3) = MsgBox("Enter Station Number of First Station !", , "Forgot to enter details of First Station Number")
            txtK9.Focus()
        ElseIf txtFI.Text = "" Then
            intP(4) = MsgBox("Select Input file !", , "Forgot to select input file")
            txtFI.Focus()
        ElseIf opt7.Checked = False Then
            If txtL.Text = "" Then
                intP(5) = MsgBox("Enter Transition Length!", , "Forgot to give Transition Length Particulars")
                txtL.Focus()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the proposed versines. They are zero up to intK14, rise by sngP per station to
    ''' intK15, stay at sngPV to intK16, fall by sngQ per station until intK17, and are zero from
    ''' intK17 on. sngCC starts at 5 only so that the loop runs at least once.
    ''' </summary>
    Public Sub AssignVersine1()
        Dim sngCC As Single
        sngCC = 5
        Do While sngCC > 0.1
            For intI = 1 To intK
                If intI <= intK14 Then
                    sngV1(intI) = 0
                ElseIf intI > intK14 And intI <= intK15 Then
                    ' The first ramp value is scaled by the part of a station between the curve
                    ' start sngK10 and the next whole station. With sngK10 at 10.4 and sngP at 5,
                    ' station 11 gets 3 and station 12 gets 8.
                    sngV1(intI) = (intK14 + 1 - sngK10) * sngP + sngP * (intI - (intK14 + 1))
                ElseIf intI > intK15 And intI <= intK16 Then
                    sngV1(intI) = sngPV
                ElseIf intI > intK16 And intI < intK17 Then
                    ' The same fractional start is used for the trailing ramp, measured from
                    ' sngK12.
                    sngV1(intI) = sngPV - (intK16 + 1 - sngK12) * sngQ - (intI - (intK16 + 1)) * sngQ
                ElseIf intI >= intK17 Then
                    sngV1(intI) = 0
                End If
            Next
            ' The sum of all proposed versines is compared with sngSM. The existing versines that
            ' sngSM is compared against in the loop below are not totalled here.
            sngCC = 0
            For intI = 1 To intK
                sngCC = sngCC + sngV1(intI)
            Next
            sngCC = sngCC - sngSM
            ' sngPV is shifted by the excess of the sum over sngSM, shared among the stations
            ' from intK15+1 to intK17-1, whose versines all move with sngPV. The loop ends once
            ' the sum of the pass just built is within 0.1 of sngSM. sngP and sngQ are not
            ' recomputed, so only the constant stretch and the trailing ramp follow the new sngPV.
            sngPV = sngPV - sngCC / (intK17 - 1 - intK15)
            sngCC = Math.Abs(sngCC)
        Loop
    End Sub

    Public Sub Circular()
        ' Solves a quadratic for the peak versine sngPV from sngOCC, the leading transition length
        ' intL and sngSM. It keeps the root that takes the square root away.
        sngPV = (sngOCC - Math.Sqrt((sngOCC ^ 2) - ((intL ^ 2 - 4) * (sngSM ^ 2)) / 12)) / ((intL ^ 2 - 4) / 6)
        sngP = sngPV / intL
        sngQ = sngPV / intL1
        ' sngL2 is the full curve length in stations. With sngSM at 1000, sngPV at 50 and both
        ' transitions 4, it is 20 + 4 = 24.
        sngL2 = sngSM / sngPV + (intL + intL1) / 2
        ' With equal transitions of 4 and sngL2 of 24, this gives 1440 / 120 = 12, the middle of
        ' the curve. The curve start sngK10 is then 12 stations before sngC.
        sngCG = (2 * (intL ^ 2 - intL1 ^ 2) + 3 * (sngL2 ^ 2 + intL1 ^ 2 - intL1 * sngL2 - intL ^ 2)) / (6 * sngL2 - 3 * (intL + intL1))
        ' This sngC is the shared one. Correcting_couple declares its own local sngC, which does
        ' not affect it.
        sngK10 = sngC - sngCG
        sngK11 = sngK10 + intL
        sngK12 = sngK10 + sngL2 - intL1
        sngK13 = sngK10 + sngL2
        ' Int rounds toward negative infinity, so a start at -0.5 gives intK14 = -1.
        intK14 = Int(sngK10)
        intK15 = Int(sngK11)
        intK16 = Int(sngK12)
        intK17 = Int(sngK13 + 1)
        ' The number of stations to add is 1 - intK14, so an intK14 of -2 asks for 3. The flag
        ' makes btnCompute_Click stop after this call.
        If intK14 < 1 Then
            intP(10) = MsgBox("Add stations before starting station, Revise first station number and re-run the program using Reset button", MsgBoxStyle.Exclamation,
            "The Calculated beginning of the curve is before the First station !")
            lblN7.Text = "Number of stations to be Added before starting station"
            lblN8.Text = 1 - intK14
            lblN7.Visible = True
            lblN8.Visible = True
            lblN8.Enabled = True
            btnCompute.Enabled = False
        End If
        ' An intK17 of 103 with 100 stations asks for 3 more stations after the last one.
        If intK17 > intK Then
            intP(11) = MsgBox("Add stations after last station ,and re-run the program using Reset button", MsgBoxStyle.Exclamation,
            "The Calculated end of the curve is after the last station !")
            lblN7.Text = "Number of stations to be Added after last station"
            lblN8.Text = intK17 - intK
            lblN7.Visible = True
            lblN8.Visible = True
            btnCompute.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Hides the slew results so that a run stopped by a bound flag shows no stale figures.
    ''' </summary>
    Public Sub more_curlen()
        lblN3.Visible = False
        lblN2.Visible = False
        txtStn1.Visible = False
        txtStn2.Visible = False
        txtMaxSlew.Visible = False
        txtMinSlew.Visible = False
        txtTotslew.Visible = False
        lblN9.Visible = False
    End Sub
    ''' <summary>
    ''' sngA is proposed minus existing versine. The slew at each station is twice the double
    ''' running sum of sngA over the stations before it, and the slew at station 1 is 0.
    ''' </summary>
    Public Sub slews()
        For intI = 1 To intK
            sngA(intI) = sngV1(intI) - sngV(intI)
        Next
        sngS(1) = 0
        sngS(intI) = 0
        sngS1 = 0
        sngH1 = 0
        ' For sngA values 1, 2 and -3, the running sums are 1 and 3, sngH1 takes the values 1 and
        ' 4, and after doubling the slews are 0, 2 and 8.
        For intI = 2 To intK
            sngS1 = sngS1 + sngA(intI - 1)
            sngH1 = sngH1 + sngS1
            sngS(intI) = sngH1
        Next
        For intI = 2 To intK
            sngS(intI) = sngS(intI) * 2
        Next
    End Sub
    ''' <summary>
    ''' Finds the extreme slews over all intK stations and converts their indices to station numbers
    ''' with the intK9 offset.
    ''' </summary>
    Public Sub Max_min_slews()

        sngSMAX = sngS(1)
        sngSMIN = sngS(1)
        For intI = 2 To intK
            If sngSMAX < sngS(intI) Then
                sngSMAX = sngS(intI)
            ElseIf sngSMIN > sngS(intI) Then
                sngSMIN = sngS(intI)
            End If
        Next
        ' When an extreme value occurs more than once, the last station that has it is reported.
        ' If every slew is equal, only intStn1 is set.
        For intI = 1 To intK
            If sngS(intI) = sngSMAX Then
                intStn1 = intI - intK9
            ElseIf sngS(intI) = sngSMIN Then
                intStn2 = intI - intK9
            End If
        Next
        lblN3.Visible = True
        lblN2.Visible = True
        txtMaxSlew.Enabled = True
        txtMaxSlew.Visible = True
        txtMaxSlew.Text = Format(sngSMAX, "####")
        txtMinSlew.Enabled = True
        txtMinSlew.Visible = True
        txtMinSlew.Text = Format(sngSMIN, "####")
        txtStn1.Enabled = True
        txtStn1.Visible = True
        txtStn1.Text = Format(intStn1, "####")
        txtStn2.Enabled = True
        txtStn2.Visible = True
        txtStn2.Text = Format(intStn2, "####")
    End Sub
    ''' <summary>
    ''' Applies a pair of equal and opposite versine changes inside the curve until the slew at the
    ''' last station is below 0.25. Outside the part curve option, the range is taken from the curve
    ''' limits that Circular found.
    ''' </summary>
    Public Sub Correcting_couple()
        Dim sngC As Single
        Dim intB As Integer
        If opt4.Checked = False Then
            intK31 = intK14
            intK32 = intK17
        End If
        intB = 0
        intPart = 0
        ' Example: an intK31 of 10 and an intK32 of 25 give Int(13 / 2) - 1 = 5. Stations 11 to 15
        ' are lowered and stations 16 to 20 are raised.
        intB = Int((intK32 - 1 - (intK31 + 1)) / 2) - 1

        ' With intB at 5, the limit is 3 × 5 × 6 = 90, so an end slew of up to 180 is accepted.
        ' When intB is 0, only a zero end slew passes, and the loop then does not run.
        If 0.5 * Math.Abs(sngS(intK)) <= 3 * (intB * (intB + 1)) Then
            Do While (Math.Abs(sngS(intK))) >= 0.25
                ' An end slew of 60 with intB at 5 gives a correction of 30 / 30 = 1 per station
                ' on each pass.
                sngC = 0.5 * sngS(intK) / (intB * (intB + 1))
                For intI = 1 To intB
                    sngV1(intK31 + 1 + (intI - 1)) = sngV1(intK31 + 1 + (intI - 1)) - sngC
                    sngV1(intK31 + 2 * intB - (intI - 1)) = sngV1(intK31 + 2 * intB - (intI - 1)) + sngC
                Next

                ' slews reuses intI as its own counter, so it is called only after the inner loop
                ' ends. Its new end slew decides whether another pass is needed.
                slews()

            Loop
        Else
            ' An exclamation message box has only an OK button, so intPart becomes vbOK and the
            ' caller stops the run.
            intPart = MsgBox("residual Slew is too excessive at the end of curve!", MsgBoxStyle.Exclamation, "Select another option!")
            If intPart = vbOK Then Exit Sub
        End If
    End Sub
End Class
