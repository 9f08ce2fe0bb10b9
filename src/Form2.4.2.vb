' Reads a file of existing versines, checks the form entries, fits a proposed versine profile by
' the chosen option, and derives slews from the difference between proposed and existing versines.
' For the circular option, btnCompute_Click repeats Circular, AssignVersine1, slews and
' Max_min_slews, shifting sngOCC until the extreme slews balance. Correcting_couple then drives
' the end slew toward zero, and Oblig_pts forces slews at given stations. All state lives in
' form-level arrays and counters (sngV, sngV1, sngS, intK, intK9, intK14 to intK17, intP), so
' Read_ExVersines must set intK before any computing, and slews must run again after sngV1
' changes. intK9 converts between station numbers and array indices in both directions.
Imports System.Math

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads versines from file number 1 into sngV(1..n) and leaves the count n in intK. It also
    ''' reads the first station and the transition lengths; intL1 falls back to intL when the
    ''' trailing-length box is hidden or blank.
    ''' </summary>
    Sub Read_ExVersines()
        intK = 1
        FileOpen(1, OFD1.FileName, OpenMode.Input)
        Do While Not EOF(1)
            ' Val turns a field with no leading number into 0, so a non-numeric entry becomes a
            ' zero versine rather than an error.
            Input(1, txtV.Text) : sngV(intK) = Val(txtV.Text)
            intK = intK + 1 : txtV.Text = ""
        Loop
        ' intK is always one past the last stored index when the loop ends, so this leaves the
        ' count: 3 values take it to 4, then back to 3, and an empty file gives 0.
        intK = intK - 1
        lblK.Visible = True : txtK.Visible = True
        txtK.Text = Format(intK, "###")
        intK9 = Val(txtK9.Text) : intL = Val(txtL.Text)

        If txtL1.Visible = False Or txtL1.Text = "" Then
            intL1 = intL
        Else
            intL1 = Val(txtL1.Text)
        End If
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Reloads the file on every click, then lists each versine in Grid2 against its station
    ''' number. Compute stays disabled until the list is hidden again.
    ''' </summary>
    Private Sub btnVeShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeShow.Click
        Read_ExVersines()
        Grid2.Visible = True : Grid2.RowCount = 1
        btnVeShow.Enabled = False
        btnVeHide.Enabled = True

        Grid1.Visible = False
        btnGR1.Visible = True : btnGR2.Visible = False
        btnShow.Visible = True : btnHide.Visible = False
        Grid2.Top = 100 : Grid2.Left = 600 : Grid2.Height = 484 : Grid2.Width = 180
        ' Overwrites the value Read_ExVersines stored so that index minus intK9 yields the station
        ' number: with first station 101, intK9 becomes -100 and row 1 shows 101.
        intK9 = Val(txtK9.Text) : intK9 = 1 - intK9
        For intI = 1 To intK
            Grid2.Rows.Add(intI - intK9, sngV(intI))
        Next
        btnCompute.Enabled = False
    End Sub

    ''' <summary>
    ''' Hiding the list is what re-enables btnCompute after btnVeShow_Click disabled it.
    ''' </summary>
    Private Sub btnVeHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeHide.Click
        Grid2.Visible = False
        btnVeHide.Enabled = False
        btnVeShow.Enabled = True
        btnNeed.Visible = True
        btnCompute.Enabled = True
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Once txtL1 is visible, Read_ExVersines and btnCompute_Click treat its text as a separate
    ''' trailing transition length.
    ''' </summary>
    Private Sub lblL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblL1.Click
        txtL1.Visible = True : lblL.Text = "Leading/trailing Transition Lengths in Station Units?"

    End Sub

    ''' <summary>
    ''' Choosing option 1 locks out the other output options and offers the trailing-length label.
    ''' </summary>
    Private Sub Opt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt1.Click
        lblL1.Visible = True
        opt2.Enabled = False : opt3.Enabled = False : opt4.Enabled = False
        opt5.Enabled = False : opt6.Enabled = False : opt7.Enabled = False

    End Sub

    ''' <summary>
    ''' Validates the entries, computes common curve data, then runs the branch for each checked
    ''' option. Every intP flag holds a MsgBox result; a plain message box returns 1 (OK), so a flag
    ''' of 1 means a problem was reported and the run stops.
    ''' </summary>
    Private Sub btnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompute.Click

        ' Clears all eleven flags so a message from an earlier run cannot abort this one.
        For intI = 1 To 11
            intP(intI) = 0
        Next

        Grid1.RowCount = 1

        Check_Entries()
        If intP(1) = 1 Then
            Exit Sub
        ElseIf intP(2) = 1 Then
            Exit Sub
        ElseIf intP(3) = 1 Then
            Exit Sub
        ElseIf intP(4) = 1 Then
            Exit Sub
        ElseIf intP(5) = 1 Then
            Exit Sub
        End If
        If txtL1.Visible = True And txtL1.Text = "" Then
            intP(6) = MsgBox("Enter Trailing Transition Length !", , "Forgot to give Trailing Transition Length Particulars")
            If intP(6) = 1 Then

                Exit Sub
            End If
        End If
        If Opt1.Checked = False And opt2.Checked = False And opt3.Checked = False And opt4.Checked = False And opt5.Checked = False And opt6.Checked = False And opt7.Checked = False Then
            intP(7) = MsgBox("Select an option for output Type !", , "Forgot to select anoption button for output Type !")
            If intP(7) = 1 Then

                Exit Sub
            End If
        End If

        If opt2.Checked = True And (txtNB.Text) = "" Then
            intP(9) = MsgBox("Forgot to give number of Segments !", , "Now give number of segments!")
            If intP(9) = 1 Then

                Exit Sub
            End If
        End If
        lblL1.Visible = False
        strZ1 = txtZ1.Text : strZ2 = txtZ2.Text

        Calculate_OCC()
        Designed_Versines()


        ' Flags 10 and 11 are the ones Circular sets when the curve runs past the first or last
        ' station. If either is set, the slew displays are hidden and the run ends.
        If intP(10) = 1 Or intP(11) = 1 Then

            more_curlen()

            FileClose(1)
            Exit Sub

        End If

        If Opt1.Checked = True Then
            strMethod = "Solution as True Circular curve"
            strTr = "Cubic Parabola"
            ' Seeding 250 and 50 makes the first test true (difference 200), so the loop always
            ' runs at least once.
            sngSMAX1 = 250 : sngSMIN1 = 50
            Do While Abs(sngSMAX1 - sngSMIN1) > 10
                Circular()

                If intP(10) = 1 Or intP(11) = 1 Then

                    more_curlen()
                    FileClose(1)
                    Exit Sub

                End If
                AssignVersine1()
                slews()

                Max_min_slews()
                sngSMAX1 = Abs(sngSMAX)
                sngSMIN1 = Abs(sngSMIN)
                ' Shifts sngOCC by the mean of the extreme slews. For example, max 40 and min -20
                ' lower it by 10. The loop ends when the magnitudes of the two extremes differ by
                ' 10 or less.
                sngOCC = sngOCC - (0.5 * (sngSMAX + sngSMIN))
                ' Recomputes the curve so that, when the loop exits, the curve positions match the
                ' final sngOCC.
                Circular()

                If intP(10) = 1 Or intP(11) = 1 Then

                    more_curlen()
                    FileClose(1)
                    Exit Sub

                End If
            Loop
            ' intPart is 1 only when Correcting_couple reported an excessive end slew.
            Correcting_couple()
            If intPart = 1 Then
                Reset()
                Exit Sub
            End If

            If intOB > 0 Then
                Oblig_pts()

            End If
            Rounding()
            Max_min_slews()

            lblV1.Visible = True : lblV1.Text = "Calculated Versine"
            txtV1.Visible = True
            txtV1.Text = Format(sngPV, "####.##")

            ' Finds the largest change in versine between adjacent stations over indices intK15+1
            ' to intK16, seeded with the first pair.
            sngMaxvar = Abs(sngV1(intK15 + 2) - sngV1(intK15 + 1))
            For intI = intK15 + 1 To intK16 - 1
                If Abs(sngV1(intI + 1) - sngV1(intI)) > sngMaxvar Then
                    sngMaxvar = Abs(sngV1(intI + 1) - sngV1(intI))
                End If

            Next

            lblN6.Visible = True : lblN7.Visible = True : lblN8.Visible = True
            lblN6.Text = "Realigned as-True Circular Curve"

            lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
            lblN8.Text = Format(sngMaxvar, "####")

            btnGR1.Enabled = True
            Cum_existing()
            cum_Proposed()

        End If

        If opt2.Checked = True Then
            strMethod = "Solution by compounding method"
            ' CInt raises an exception if the segment count is not numeric.
            intNB = CInt(txtNB.Text)

            If intNB = 1 Then
                MsgBox("Least number of segments should be 2", , "Incraese number of Segments")
                Exit Sub
            End If

            If intNB = 2 Then
                ' intN1 holds the intNB-1 segment break stations, converted to array indices by
                ' adding intK9. Counts above 5 set no breaks here.
                intN1(1) = Val(txtN1.Text) + intK9

            End If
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
            Compound()

            If intP(10) = 1 Or intP(11) = 1 Then

                more_curlen()
                ' FileClose with no argument closes every open file.
                FileClose()
                Exit Sub

            End If

            assignversine2()

            slews()

            Correcting_couple()
            If intPart = 1 Then
                clear_all()
                Exit Sub
            End If


            If intOB > 0 Then
                Oblig_pts()

            End If

            Rounding()
            Max_min_slews()
            Show_Versines()

            sngMaxvar = Abs(sngV1(intK15 + 2) - sngV1(intK15 + 1))
            For intI = intK15 + 1 To intK16 - 1
                If Abs(sngV1(intI + 1) - sngV1(intI)) > sngMaxvar Then
                    sngMaxvar = Abs(sngV1(intI + 1) - sngV1(intI))
                End If

            Next
            lblN6.Visible = True : lblN7.Visible = True : lblN8.Visible = True
            lblN6.Text = "Realigned by Compounding Method" : lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
            lblN8.Text = Format(sngMaxvar, "####")
            btnGR1.Enabled = True

            Cum_existing()
            cum_Proposed()

            ' MsgBox returns 1 for OK, so intN2 becomes 1 and the next-trial hint appears only
            ' once.
            If intN2 <> 1 Then
                intN2 = MsgBox("For next and Subsequent trial with same number of segments use Next Trial Button", MsgBoxStyle.Information, "If you want further trials !")
                btnNB.Text = "Next Trial"
                txtNB.ReadOnly = True

            End If

        End If

        If opt3.Checked = True Then  'OPTION AVERAGING
            strMethod = "solution by Averaging Method"
            average()

            If intPart = 1 Then
                clear_all()
                Exit Sub
            End If
            btnGR1.Enabled = True
        End If

        If opt4.Checked = True Then  'OPTION PART CURVE

            strMethod = "Part Curve Solution "
            Part_Curve()

            If intPart = 1 Then
                clear_all()
                Exit Sub
            End If
            btnGR1.Enabled = True

        End If

        If opt6.Checked = True Then   'OPTION RESTRICTED SLEWS
            strMethod = "Restricted Slew solution"
            Restricted_Slews()
            If intPart = 1 Then
                clear_all()
                Exit Sub
            End If

            btnGR1.Enabled = True

        End If

        ' Final state after a successful run: results and graphs are enabled, and Compute stays
        ' disabled until another action re-enables it.
        btnVeShow.Enabled = True : btnVeHide.Enabled = False
        Grid2.Visible = False
        Grid1.Visible = False
        btnShow.Enabled = True : btnShow1.Enabled = True
        btnGR1.Enabled = True : btnFI1.Enabled = True
        btnNeed.Enabled = False
        btnCompute.Enabled = False

    End Sub

    ''' <summary>
    ''' Shows the proposed versine of each compound segment, sngPRV(1..intNB), to one decimal place.
    ''' It handles only counts from 2 to 5.
    ''' </summary>
    Sub Show_Versines()
        lblV1.Visible = True
        If intNB = 2 Then
            txtV1.Text = Format(sngPRV(1), "####.#")
            txtV2.Text = Format(sngPRV(2), "####.#")
            txtV1.Visible = True : txtV2.Visible = True

        End If

        If intNB = 3 Then

            txtV1.Text = Format(sngPRV(1), "####.#")
            txtV2.Text = Format(sngPRV(2), "####.#")
            txtV3.Text = Format(sngPRV(3), "####.#")
            txtV1.Visible = True : txtV2.Visible = True : txtV3.Visible = True

        End If

        If intNB = 4 Then

            txtV1.Text = Format(sngPRV(1), "####.#")
            txtV2.Text = Format(sngPRV(2), "####.#")
            txtV3.Text = Format(sngPRV(3), "####.#")
            txtV4.Text = Format(sngPRV(4), "####.#")
            txtV1.Visible = True : txtV2.Visible = True : txtV3.Visible = True
            txtV4.Visible = True
        End If

        If intNB = 5 Then

            txtV1.Text = Format(sngPRV(1), "####.#")
            txtV2.Text = Format(sngPRV(2), "####.#")
            txtV3.Text = Format(sngPRV(3), "####.#")
            txtV4.Text = Format(sngPRV(4), "####.#")
            txtV5.Text = Format(sngPRV(5), "####.#")
            txtV1.Visible = True : txtV2.Visible = True : txtV3.Visible = True
            txtV4.Visible = True : txtV5.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Checks the required entries in a fixed order and reports only the first missing one, storing
    ''' the MsgBox result in its intP slot. Transition length is required unless option 7 is
    ''' checked.
    ''' </summary>
    Sub Check_Entries()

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
    ''' Builds a trapezoidal versine profile: zero up to intK14, rising by sngP per station through
    ''' the lead transition, flat at sngPV over the circular part, falling by sngQ through the
    ''' trailing transition, and zero from intK17. It then rescales sngPV until the profile's sum
    ''' matches sngSM.
    ''' </summary>
    Sub AssignVersine1()

        Dim sng1, sngX As Single
        sng1 = 5

        Do While sng1 > 0.1
            For intI = 1 To intK
                If intI <= intK14 Then
                    sngV1(intI) = 0
                ElseIf (intI > intK14 And intI <= intK15) Then
                    ' The fractional start sngK10 sets the first ramp value. With intK14 = 10,
                    ' sngK10 = 10.4 and sngP = 5, station 11 gets 3 and station 12 gets 8.
                    sngV1(intI) = ((intK14 + 1 - (sngK10)) * sngP + (sngP * (intI - (intK14 + 1))))

                ElseIf (intI > intK15 And intI <= intK16) Then
                    sngV1(intI) = sngPV
                ElseIf (intI > intK16 And intI < intK17) Then
                    sngV1(intI) = sngPV - ((intK16 + 1 - sngK12) * sngQ) - ((intI - (intK16 + 1)) * sngQ)
                ElseIf intI >= intK17 Then
                    sngV1(intI) = 0

                End If


            Next

            sngX = 0
            For intI = 1 To intK
                sngX = sngX + sngV1(intI)

            Next

            ' sng1 is measured before sngPV is adjusted, so on exit sngV1 reflects the previous
            ' sngPV while sngPV already holds one more correction.
            sng1 = Abs(sngX - sngSM)

            ' Moves sngPV by the gap between sngSM and the summed versines, divided by (sngL2 +
            ' circular length) / 2, the area per unit of sngPV. The loop ends when the summed
            ' versines are within 0.1 of sngSM.
            sngPV = sngPV + (2 * (sngSM - sngX)) / (sngL2 + (sngK12 - sngK11))

        Loop


    End Sub
    ''' <summary>
    ''' From sngOCC, the transition lengths, sngSM and sngC, computes the peak versine and ramp
    ''' rates, the curve length, the offset sngCG, and the fractional and integer positions of curve
    ''' start, transition ends and curve end. Example: intL = intL1 = 4, sngPV = 40 and sngSM = 400
    ''' give sngP = sngQ = 10, sngL2 = 14 and sngCG = 7. With sngC = 50 the indices become 43, 47,
    ''' 53 and 58.
    ''' </summary>
    Sub Circular()

        ' The expression under Sqrt must be non-negative, and intL must not be 2, which makes the
        ' divisor zero.
        sngPV = (sngOCC - Sqrt((sngOCC ^ 2) - (((intL ^ 2) - 4) * (sngSM ^ 2)) / 12)) / ((intL ^ 2 - 4) / 6)
        sngP = sngPV / intL : sngQ = sngPV / intL1
        sngL2 = (sngSM / sngPV) + ((intL + intL1) / 2)
        sngCG = ((2 * ((intL ^ 2) - (intL1 ^ 2))) + (3 * (((sngL2 ^ 2) + (intL1 ^ 2) - (intL1 * sngL2)) - (intL ^ 2)))) / ((6 * sngL2) - (3 * (intL + intL1)))
        sngK10 = sngC - sngCG : sngK11 = sngK10 + intL
        sngK12 = sngK10 + sngL2 - (intL1)
        sngK13 = sngK10 + sngL2

        intK14 = Int(sngK10) : intK15 = Int(sngK11)
        intK16 = Int(sngK12) : intK17 = Int(sngK13 + 1)

        ' The number of stations to add is how far the start falls before index 1: intK14 = -2
        ' asks for 3.
        If intK14 < 1 Then
            intP(10) = MsgBox("Add stations before starting station, Revise first station number and re-run the program using Reset button", MsgBoxStyle.Exclamation, "The Calculated beginning of the curve is before the First station !")
            lblN7.Text = "Number of stations to be Added before starting station"
            lblN8.Text = 1 - intK14
            lblN7.Visible = True : lblN8.Visible = True : lblN8.Enabled = True
            btnCompute.Enabled = False

        End If
        If intK17 > intK Then
            intP(11) = MsgBox("Add stations after last station ,and re-run the program using Reset button", MsgBoxStyle.Exclamation, "The Calculated end of the curve is after the last station !")
            lblN7.Text = "Number of stations to be Added after last station"
            lblN8.Text = intK17 - intK
            lblN7.Visible = True : lblN8.Visible = True
            btnCompute.Enabled = False

        End If

    End Sub
    ''' <summary>
    ''' Hides the slew and station result fields so no stale figures remain after a run stops.
    ''' </summary>
    Sub more_curlen()
        lblN3.Visible = False : lblN2.Visible = False
        txtStn1.Visible = False
        txtStn2.Visible = False
        txtMaxSlew.Visible = False : txtMinSlew.Visible = False : txtTotslew.Visible = False
        lblN9.Visible = False
    End Sub

    ''' <summary>
    ''' Slews come from a double running sum of A = proposed minus existing versine, doubled: S(i) =
    ''' 2 * the sum over m &lt; i of A(m)*(i-m). Example: A(1) = 1 and A(2) = 2 give S(2) = 2 and
    ''' S(3) = 8.
    ''' </summary>
    Sub slews()

        For intI = 1 To intK
            sngA(intI) = sngV1(intI) - sngV(intI)
        Next

        ' After the loop intI equals intK+1, so this zeroes the element just past the data. S(1)
        ' is always 0.
        sngS(1) = 0 : sngS(intI) = 0 : sngS1 = 0 : sngH1 = 0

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
    ''' Finds the largest and smallest slew and the station number of each. Because a value that
    ''' raises the maximum is not tested against the minimum, both start from S(1).
    ''' </summary>
    Sub Max_min_slews()

        sngSMAX = sngS(1) : sngSMIN = sngS(1)

        For intI = 2 To intK
            If sngSMAX < sngS(intI) Then
                sngSMAX = sngS(intI)
            ElseIf sngSMIN > sngS(intI) Then
                sngSMIN = sngS(intI)
            End If
        Next
        ' Later matches overwrite earlier ones, so the last index holding each extreme is
        ' reported. If all slews are equal, only intStn1 is set.
        For intI = 1 To intK
            If sngS(intI) = sngSMAX Then
                intStn1 = intI - intK9
            ElseIf sngS(intI) = sngSMIN Then
                intStn2 = intI - intK9
            End If

        Next intI

        lblN3.Visible = True : lblN2.Visible = True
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
    ''' Applies an antisymmetric couple to the proposed versines inside the curve window,
    ''' subtracting sngDV from the CC stations after intK31 and adding it to the mirrored CC
    ''' stations ending at intK31+2CC. It repeats until the end slew is below 0.25. Each pass
    ''' removes CC/(CC+1) of the end slew, since the couple changes S(intK) by -2*sngDV*CC^2.
    ''' </summary>
    Sub Correcting_couple()


        If Not opt4.Checked Then
            intK31 = intK14
            intK32 = intK17
        End If

        Dim CC As Integer = 0
        intPart = 0
        ' Example: intK31 = 43 and intK32 = 58 give CC = 5 and intC = 30. Indices 44 to 48 are
        ' lowered and 49 to 53 raised, leaving 1/6 of the end slew after each pass.
        CC = Int((intK32 - 1 - (intK31 + 1)) / 2) - 1
        Dim intC As Integer = CC * (CC + 1)
        Dim sngDV As Single

        ' Corrects only when half the end slew is at most 3*intC. Otherwise it reports the problem
        ' and sets intPart to 1, which makes the caller abort.
        If 0.5 * Math.Abs(sngS(intK)) <= 3 * intC Then

            Do While Math.Abs(sngS(intK)) >= 0.25
                sngDV = 0.5 * sngS(intK) / intC

                For intI = 1 To CC
                    sngV1(intK31 + 1 + (intI - 1)) = sngV1(intK31 + 1 + (intI - 1)) - sngDV
                    sngV1(intK31 + (2 * CC) - (intI - 1)) = sngV1(intK31 + (2 * CC) - (intI - 1)) + sngDV
                Next
                slews()

            Loop
        Else
            intPart = MsgBox("residual Slew is too excessive at the end of curve!", MsgBoxStyle.Exclamation, "Select another option!")
            If intPart = 1 Then

            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads up to five obligatory stations (converted to indices with intK9) and their slew
    ''' limits, stored negated. For each station whose slew has the same sign as the limit and a
    ''' larger magnitude, it pulls that slew to the limit with a bell-shaped spread over 11
    ''' stations, then rebuilds the versines around it from the new slews.
    ''' </summary>
    Sub Oblig_pts()

        If intOB = 1 Then
            intO(1) = Val(txtOB1.Text) + intK9
            sngO1(1) = -Val(txtSL1.Text)
        End If
        If intOB = 2 Then
            intO(1) = Val(txtOB1.Text) + intK9
            intO(2) = Val(txtOB2.Text) + intK9
            sngO1(1) = -Val(txtSL1.Text)
            sngO1(2) = -Val(txtSL2.Text)
        End If

        If intOB = 3 Then
            intO(1) = Val(txtOB1.Text) + intK9
            intO(2) = Val(txtOB2.Text) + intK9
            intO(3) = Val(txtOB3.Text) + intK9
            sngO1(1) = -Val(txtSL1.Text)
            sngO1(2) = -Val(txtSL2.Text)
            sngO1(3) = -Val(txtSL3.Text)

        End If
        If intOB = 4 Then
            intO(1) = Val(txtOB1.Text) + intK9
            intO(2) = Val(txtOB2.Text) + intK9
            intO(3) = Val(txtOB3.Text) + intK9
            intO(4) = Val(txtOB4.Text) + intK9
            sngO1(1) = -Val(txtSL1.Text)
            sngO1(2) = -Val(txtSL2.Text)
            sngO1(3) = -Val(txtSL3.Text)
            sngO1(4) = -Val(txtSL4.Text)

        End If

        If intOB = 5 Then
            intO(1) = Val(txtOB1.Text) + intK9
            intO(2) = Val(txtOB2.Text) + intK9
            intO(3) = Val(txtOB3.Text) + intK9
            intO(4) = Val(txtOB4.Text) + intK9
            intO(5) = Val(txtOB5.Text) + intK9
            sngO1(1) = -Val(txtSL1.Text)
            sngO1(2) = -Val(txtSL2.Text)
            sngO1(3) = -Val(txtSL3.Text)
            sngO1(4) = -Val(txtSL4.Text)
            sngO1(5) = -Val(txtSL5.Text)


        End If


        For intI = 1 To intOB


            Dim intZ, intZ1, K As Integer
            Dim O1 As Single

            intZ = intO(intI)


            ' Opposite sign or zero slew skips the station. The same-sign branch does nothing and
            ' falls through to the magnitude test.
            If sngS(intZ) * sngO1(intI) < 0 Then

                GoTo LL2


            ElseIf sngS(intZ) * sngO1(intI) > 0.0 Then

            ElseIf sngS(intZ) = 0 Then

                GoTo LL2

            End If

            If Math.Abs(sngS(intZ)) - Math.Abs(sngO1(intI)) <= 0 Then

                GoTo LL2

            End If

L1:

            ' Example: slew 30 with limit 20 gives O1 = -1, so station intZ becomes exactly 20 and
            ' its neighbours drop by 9.5, 8, 5.5, 3 and 1 outward.
            O1 = (sngS(intZ) - sngO1(intI)) / -10
            sngS(intZ) = sngS(intZ) + O1 * 10
            sngS(intZ - 1) = sngS(intZ - 1) + O1 * 9.5
            sngS(intZ + 1) = sngS(intZ + 1) + O1 * 9.5
            sngS(intZ - 2) = sngS(intZ - 2) + O1 * 8
            sngS(intZ + 2) = sngS(intZ + 2) + O1 * 8
            sngS(intZ - 3) = sngS(intZ - 3) + O1 * 5.5
            sngS(intZ + 3) = sngS(intZ + 3) + O1 * 5.5
            sngS(intZ - 4) = sngS(intZ - 4) + O1 * 3
            sngS(intZ + 4) = sngS(intZ + 4) + O1 * 3
            sngS(intZ - 5) = sngS(intZ - 5) + O1
            sngS(intZ + 5) = sngS(intZ + 5) + O1


            ' Inverts the slew summation over indices intZ-6 to intZ+6: the second difference of S
            ' equals 2A, so A(i) = (S(i-1)+S(i+1))/2 - S(i). Reading S from intZ-7 to intZ+7
            ' requires those indices to be in range.
            For K = 1 To 13
                intZ1 = intZ - 7
                sngV1(intZ1 + K) = sngV(intZ1 + K) - sngS(intZ1 + K) + (sngS(intZ1 - 1 + K) + sngS(intZ1 + 1 + K)) * 0.5
            Next K

LL2:

        Next intI

    End Sub


End Class
