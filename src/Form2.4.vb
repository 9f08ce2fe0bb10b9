Partial Public Class Form2
    Inherits Form

    Sub Oblig_pts()
        'checking of obligatory points
        ' applying corrections at off curve stations
        Dim stn, stn2, stn3, diff, signal As Integer
        Dim Correctn As Single
        If intOB = 1 Then
            ' Adding intK9 turns a typed station number into an array index. The limit is negated
            ' to match the sign of sngS before Rounding flips it.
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
            stn = intO(intI)
            ' A station is left alone when its slew has the opposite sign to the limit, stays
            ' within the limit's magnitude, or is zero. Only same-sign slews beyond the limit are
            ' pulled back.
            If sngS(stn) * sngO1(intI) < 0 Then Continue For
            If sngS(stn) * sngO1(intI) > 0 Then
                If Math.Abs(sngS(stn)) - Math.Abs(sngO1(intI)) <= 0 Then Continue For
            Else
                If sngS(stn) = 0 Then Continue For
            End If
            ' Correctn is chosen so that adding Correctn*10 sets this station's slew exactly to
            ' its limit. For example, slew 30 with limit 20 gives Correctn -1, and the slew
            ' becomes 20.
            Correctn = (sngS(stn) - sngO1(intI)) / -10
            sngS(stn) = sngS(stn) + Correctn * 10
            ' Neighbours take the same correction, tapered by 9.5, 8, 5.5, 3 and 1 out to five
            ' stations each side, so the slew curve stays smooth. sngS must therefore hold valid
            ' entries from stn-7 to stn+7.
            sngS(stn - 1) = sngS(stn - 1) + Correctn * 9.5
            sngS(stn + 1) = sngS(stn + 1) + Correctn * 9.5
            sngS(stn - 2) = sngS(stn - 2) + Correctn * 8
            sngS(stn + 2) = sngS(stn + 2) + Correctn * 8
            sngS(stn - 3) = sngS(stn - 3) + Correctn * 5.5
            sngS(stn + 3) = sngS(stn + 3) + Correctn * 5.5
            sngS(stn - 4) = sngS(stn - 4) + Correctn * 3
            sngS(stn + 4) = sngS(stn + 4) + Correctn * 3
            sngS(stn - 5) = sngS(stn - 5) + Correctn
            sngS(stn + 5) = sngS(stn + 5) + Correctn
            For intK11 = 1 To 13
                stn2 = stn - 7
                stn3 = stn2 + intK11
                ' Versines are recomputed from stn-6 to stn+6 as existing minus slew plus the mean
                ' of the two neighbouring slews. This covers every station the taper above
                ' touched.
                sngV1(stn3) = sngV(stn3) - sngS(stn3) + (sngS(stn3 - 1) + sngS(stn3 + 1)) / 2
            Next
        Next intI

    End Sub
    Sub Rounding()
        ' subroutine rounding is rounding offs the figures in hundredths of a mm.   

        For intI = 1 To intK - 1
            ' Slews change sign here, so callers before and after Rounding see opposite
            ' conventions.
            sngS(intI) = -1 * sngS(intI)
            sngSS(intI) = 0.5 * Int(sngS(intI) + 0.5)
        Next intI
        ' The last station is forced to zero slew, and the track beyond it is not slewed.
        sngSS(intK) = 0
        sngS(intK) = 0
        sngFS(intK) = 0
        For intI = 1 To intK - 1
            sngFS(intI) = sngSS(intI + 1) - sngSS(intI)
        Next intI
        For intI = 2 To intK
            ' The second difference of the half-slews is the versine change each station receives.
            ' sngA(1) is then set to 0, so the first versine is unchanged.
            sngA(intI) = sngFS(intI) - sngFS(intI - 1)
        Next intI
        sngA(1) = 0
        For intI = 1 To intK
            sngV1(intI) = sngV(intI) - sngA(intI)
        Next intI
        sngTotslew = 0
        For intI = 1 To intK
            sngS(intI) = 2 * sngSS(intI)
            sngTotslew = sngTotslew + Math.Abs(sngS(intI))
        Next
        txtTotslew.Text = sngTotslew
        lblN9.Visible = True
        txtTotslew.Visible = True
    End Sub
    Sub Calculate_OCC()
        'This subroutine calculates the following parameters
        'OCC     :  Off cyrve correction
        'N1, N2  :  Number of stations before & after Ideal curve including OCC
        'C       :  Distance from first statyion to total OCC
        Call Read_ExVersines()
        'intOB   :  Number of off curve values
        intOB = Val(txtO.Text)
        'intK9   :  unit change for introducing  any off shift to the station numbers
        intK9 = 1 - intK9
        'input data op37 of file 7 will open at the calling stage only

        sngSM = 0
        For intI = 1 To intK
            sngSM = sngSM + sngV(intI)
        Next intI
        '* the above statemant are to calculate the sum of versines
        sngS1 = 0
        sngM1 = 0
        For intI = 2 To intK
            sngS1 = sngS1 + sngV(intI - 1)
            sngM1 = sngM1 + sngS1
        Next intI
        '********* the above statements are to calculate the moment of versines about first station and summation of versines
        sngC = intK - (sngM1 / sngSM)
        '******** the above statement is to find out the distance C from the first station
        intN = Int(sngC)
        'int function used to extract the integral part of the R.H.S variables
        '********the above statement is to calculate the appropriate integral number station .
        sngS2 = 0
        For intI = 1 To intN
            sngS2 = sngS2 + sngV(intI)
        Next intI
        sngS3 = 0
        sngM3 = 0
        For intI = 1 To intN - 1
            sngS3 = sngS3 + sngV(intI)
            sngM3 = sngM3 + sngS3
        Next
        ' sngM3 is the moment of versines 1 to N-1 about station N. Adding (C-N)*S2 carries that
        ' moment to the centroid C.
        sngOCC = 2 * (sngM3 + ((sngC - intN) * sngS2))
    End Sub

    Private Sub Designed_Versines()
        ' These starting values only guarantee the loop is entered.
        sngSMAX1 = 250
        sngSMIN1 = 50
        'The Following DO_WHILE.loop is for making the maximum and minimum slew difference to a maximum of 10.
        Do While Math.Abs(sngSMAX1 - sngSMIN1) > 10
            Call Circular()

            '***************** In this loop max intN1 among the break points is identified .
            If intP(10) = vbOK Or intP(11) = vbOK Then
                Call more_curlen()
                'input data op27 will open at the calling stage
                FileClose(1)
                Exit Sub
            End If

            Call AssignVersine1()

            Call slews()

            Call Max_min_slews()

            sngSMAX1 = Math.Abs(sngSMAX)

            sngSMIN1 = Math.Abs(sngSMIN)

            ' Shifting OCC by the mean of the max and min slew centres them about zero. The loop
            ' repeats until they differ by 10 or less.
            sngOCC = sngOCC - (0.5 * (sngSMAX + sngSMIN))

            Call Circular()
        Loop
        Call Rounding()

        For intI = 1 To intK
            sngV3(intI) = sngV1(intI)
        Next intI
        'The values are being set to invisible here because it was made visible for the tasknew subroutine
        lblN3.Visible = False
        lblN2.Visible = False
        lblN9.Visible = False
        txtStn1.Visible = False
        txtStn2.Visible = False
        txtMaxSlew.Visible = False
        txtMinSlew.Visible = False
        txtTotslew.Visible = False
    End Sub

    Private Sub btnGR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGR1.Click
        Grid1.Visible = True
        Grid1.RowCount = 1
        btnGR1.Visible = False
        btnGR1.Enabled = False
        btnGR2.Visible = True
        btnGR2.Enabled = True
        Grid2.Visible = False
        btnVeShow.Enabled = True
        btnVeHide.Enabled = False
        Chart1.Visible = False
        btnShow.Visible = True
        btnHide.Visible = False


        Grid1.Left = 40
        Grid1.Top = 100
        Grid1.Height = 412
        Grid1.Width = 270

        intK9 = Val(txtK9.Text)
        intK9 = 1 - intK9


        For intI = 1 To intK
            Grid1.Rows.Add(intI - intK9, sngV(intI), sngV1(intI), sngS(intI))
        Next intI
        btnCompute.Enabled = False
        lblCum1.Visible = False
        lblCum2.Visible = False
        lblCum3.Visible = False
        lblCum4.Visible = False
        lblCum5.Visible = False
        lblCum6.Visible = False
        lblCum7.Visible = False


    End Sub

    Private Sub btnGR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGR2.Click
        btnGR1.Visible = True
        btnGR1.Enabled = True
        btnGR2.Visible = False
        btnGR2.Enabled = False
        Grid1.Visible = False
        lblCum1.Visible = True
        lblCum2.Visible = True
        lblCum3.Visible = True
        lblCum4.Visible = True
        lblCum5.Visible = True
        lblCum6.Visible = True
        lblCum7.Visible = True

    End Sub

    Private Sub btnNeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeed.Click
        intP(4) = 0
        If txtL.Text = "" Then intP(4) = MsgBox("Enter Transition Length!", MsgBoxStyle.OkOnly, "Forgot to give Transition Length Particulars")
        ' An OkOnly MsgBox returns vbOK, so a missing transition length skips the whole check.
        If intP(4) = vbOK Then GoTo line2
        Call Calculate_OCC()


        Call Designed_Versines()
        Call check_Need()
line2:
    End Sub 'click

    Private Sub check_Need()
        Dim intS4 As Integer
        Dim sngAverage, sngVd, sngD, sngNum, sngSum As Single
        Dim sngDiffvar(300) As Single
        'Its Purpose is to check wether any realignment is necessary at all in the Given curve.
        strP40 = InputBox("give the Sectional Speed in km/hr", "Select Speed !", 100)
        ' Cancel or non-numeric input ends the check.
        If Not IsNumeric(strP40) Then FileClose() : Exit Sub
        intP50 = CInt(strP40)
        sngSum = 0
        For intI = intK15 To intK16
            sngSum = sngSum + sngV(intI)
        Next intI
        ' The average uses only the circular portion, stations intK15 to intK16.
        sngAverage = sngSum / (intK16 - intK15 + 1)
        ' Permissible variation is a quarter of the average versine, rounded, but never below the
        ' floor for the speed band. For example, an average of 80 gives 20, and at 100 km/h 20
        ' beats the floor of 15.
        sngNum = Int((0.25 * sngAverage) + 0.5)
        If intP50 >= 120 Then
            If sngNum > 10 Then sngVd = Int((0.25 * sngAverage) + 0.5) Else sngVd = 10
        End If
        If intP50 < 120 And intP50 >= 80 Then
            If sngNum > 15 Then sngVd = Int((0.25 * sngAverage) + 0.5) Else sngVd = 15
        End If
        If intP50 < 80 And intP50 >= 50 Then
            If sngNum > 40 Then sngVd = Int((0.25 * sngAverage) + 0.5) Else sngVd = 40
        End If
        intS4 = 0
        ' The last step is to the track beyond the last station, whose versine is 0.
        sngV(intK + 1) = 0
        For intI = 1 To intK
            sngDiffvar(intI) = sngV(intI + 1) - sngV(intI)
            If Math.Abs(sngDiffvar(intI)) > sngVd Then intS4 = intS4 + 1
        Next intI
        ' This gives the percentage of stations whose station-to-station variation exceeds sngVd.
        ' The 20 percent threshold below decides the message.
        sngD = intS4 / intK * 100

        txtSpeed.Text = Format(intP50, "###")
        txtVar.Text = Format(sngVd, "##")
        txtNum.Text = Format(sngD, "###.#")
        lblSpeed.Visible = True
        lblNum.Visible = True
        txtSpeed.Visible = True
        txtVar.Visible = True
        txtNum.Visible = True

        If sngD < 20 Then
            intP30 = MsgBox("Percentage Number of Stations with variation in excess of Permissible is less than 20", MsgBoxStyle.OkOnly, " Realignment of curve is not requird !")
        Else
            intP30 = MsgBox("Percentage Number of Stations with variation in excess of Permissible is more than 20", MsgBoxStyle.OkOnly, " Realignment of curve is requird!")
        End If
        btnCompute.Enabled = True
        FileClose()
    End Sub
    Sub assignversine2()
        'this part of the main program aims at advancing the point of tangency in case of obligatory points
        'this is being done here in subroutine ASSIGNVERSINE2
        Dim intK7 As Integer
        Dim sngDi As Single

        For intI = 1 To intN1(1) - 1
            If intI <= intK14 Then
                sngV1(intI) = 0
            ElseIf intI > intK14 And intI <= intK15 Then
                ' This is the entry transition: versines rise by sngP per station from the
                ' fractional start sngK10.
                sngV1(intI) = (intK14 + 1 - sngK10) * sngP + (sngP * (intI - (intK14 + 1)))
            ElseIf intI > intK15 Then
                sngV1(intI) = sngPRV(1)
            End If
        Next intI

        sngV1(intN1(1)) = (sngPRV(1) + sngPRV(2)) / 2

        For intK7 = 2 To intNB - 1
            For intI = intN1(intK7 - 1) + 1 To intN1(intK7) - 1
                sngV1(intI) = sngPRV(intK7)
            Next intI
            ' The last break point's versine is set in Compound instead.
            If intK7 <> intNB - 1 Then
                sngV1(intN1(intK7)) = 0.5 * (sngPRV(intK7) + sngPRV(intK7 + 1))
            End If
        Next intK7

        For intI = intN1(intNB - 1) + 1 To intK
            If intI <= intK16 Then
                sngV1(intI) = sngPRV(intNB)
            ElseIf intI > intK16 And intI < intK17 Then
                ' This is the exit transition: versines fall by sngQ per station, reaching zero
                ' from intK17.
                sngV1(intI) = sngPRV(intNB) - ((intK16 + 1 - sngK12) * sngQ) - ((intI - (intK16 + 1)) * sngQ)

            ElseIf intI >= intK17 Then
                sngV1(intI) = 0
            End If
        Next intI
        'For skipped curves, average of next and previous curves are to be assigned as instructed in C-9.96 Annexure -IV

        For intK7 = 1 To intNB - 1
            ' A jump of more than 20 and up to 40 between circular versines is spread over one
            ' station each side using a quarter of the jump. For example, 100 to 130 with break
            ' value 115 gives 107.5 and 122.5.
            If sngPRV(intK7 + 1) - sngPRV(intK7) > 20 And sngPRV(intK7 + 1) - sngPRV(intK7) <= 40 Then
                sngDi = sngPRV(intK7 + 1) - sngPRV(intK7)
                sngV1(intN1(intK7) - 1) = sngV1(intN1(intK7)) - (sngDi / 4)
                sngV1(intN1(intK7) + 1) = sngV1(intN1(intK7)) + (sngDi / 4)
            ElseIf sngPRV(intK7) - sngPRV(intK7 + 1) > 20 And sngPRV(intK7) - sngPRV(intK7 + 1) <= 40 Then
                sngDi = sngPRV(intK7) - sngPRV(intK7 + 1)
                sngV1(intN1(intK7) - 1) = sngV1(intN1(intK7)) + (sngDi / 4)
                sngV1(intN1(intK7) + 1) = sngV1(intN1(intK7)) - (sngDi / 4)

            End If
        Next

        For intK7 = 1 To intNB - 1
            ' A jump of more than 40 and up to 90 is spread over two stations each side, using
            ' sixths and thirds of the jump.
            If sngPRV(intK7 + 1) - sngPRV(intK7) > 40 And sngPRV(intK7 + 1) - sngPRV(intK7) <= 90 Then
                sngDi = sngPRV(intK7 + 1) - sngPRV(intK7)
                sngV1(intN1(intK7) - 1) = sngV1(intN1(intK7)) - (sngDi / 6)
                sngV1(intN1(intK7) + 1) = sngV1(intN1(intK7)) + (sngDi / 6)
                sngV1(intN1(intK7) - 2) = sngV1(intN1(intK7)) - (sngDi / 3)
                sngV1(intN1(intK7) + 2) = sngV1(intN1(intK7)) + (sngDi / 3)
            ElseIf sngPRV(intK7) - sngPRV(intK7 + 1) > 40 And sngPRV(intK7) - sngPRV(intK7 + 1) <= 90 Then
                sngDi = sngPRV(intK7) - sngPRV(intK7 + 1)
                sngV1(intN1(intK7) - 1) = sngV1(intN1(intK7)) + (sngDi / 6)
                sngV1(intN1(intK7) + 1) = sngV1(intN1(intK7)) - (sngDi / 6)
                sngV1(intN1(intK7) - 2) = sngV1(intN1(intK7)) + (sngDi / 3)
                sngV1(intN1(intK7) + 2) = sngV1(intN1(intK7)) - (sngDi / 3)
            End If
        Next

    End Sub
    Sub Compound()
        Dim sngS8, sngM7, sngM8, sngM, sngS9 As Single
        Dim intK8 As Integer
        Dim sngVa(5), sngVb(5) As Single
        sngVa(1) = 0
        sngVb(1) = 0
        'compound curve or curves of larger deflection will fail to adjust with the group value unless intN1 of 
        ' every break point is considered in the careful selection of intS and intN1  into the PRV. 
        For intI = 1 To intN1(1) - 1
            sngVa(1) = sngVa(1) + sngV(intI)
            sngVb(1) = sngVb(1) + sngVa(1)
        Next intI
        sngS8 = sngVa(1)
        sngM7 = sngVb(1)
        ' The smaller root of the quadratic in transition length intL gives the first circular
        ' versine.
        sngPRV(1) = (((8 * sngM7) - (4 * sngS8)) - Math.Sqrt((((8 * sngM7) - (4 * sngS8)) ^ 2) - (16 * ((((intL ^ 2) - 4) / 3) + 1) * (sngS8 ^ 2)))) / (2 * ((intL ^ 2 - 4) / 3 + 1))
        sngM8 = sngVa(1) + (sngPRV(1) / 2)
        For intI = 2 To intNB - 1
            sngVa(intI) = 0
            sngVb(intI) = 0
            For intK8 = 1 To intN1(intI) - 1
                sngVa(intI) = sngVa(intI) + sngV(intK8)
                sngVb(intI) = sngVb(intI) + sngVa(intI)
            Next intK8
            sngPRV(intI) = ((2 * sngVb(intI)) - (2 * sngVb(intI - 1)) - (2 * (intN1(intI) - intN1(intI - 1)) * sngM8)) / (intN1(intI) - intN1(intI - 1)) ^ 2
            sngM8 = sngM8 + (sngPRV(intI) * (intN1(intI) - intN1(intI - 1)))
        Next intI
        sngM = (2 * sngVb(intNB - 1)) - (2 * sngSM * (intN1(intNB - 1) - sngC))
        sngS9 = sngSM - sngM8
        sngPRV(intNB) = (sngM - Math.Sqrt((sngM ^ 2) - (sngS9 ^ 2) * ((intL1 ^ 2) - 4) / 3)) / (((intL1 ^ 2) - 4) / 6)

        sngQ = sngPRV(intNB) / intL1



        sngV1(intN1(intNB - 1)) = 0.5 * (sngPRV(intNB - 1) + sngPRV(intNB))

        sngP = sngPRV(1) / intL
        ' This is the start of the entry transition, with sngK11 its end. intK14 and intK15 are
        ' their whole-station parts.
        sngK10 = intN1(1) - ((sngS8 + (sngPRV(1) / 2)) / sngPRV(1)) - (intL / 2) 'IT FIXES THE TANGENT LENGTH VALUES ALSO
        sngK11 = sngK10 + intL
        intK14 = Int(sngK10)
        intK15 = Int(sngK11)

        sngK13 = intN1(intNB - 1) + (sngS9 / sngPRV(intNB)) + (intL1 / 2) 'IT FIXES THE TANGENT LENGTH VALUES ALSO
        sngK12 = sngK13 - intL1
        intK16 = Int(sngK12)
        ' intK17 is the first whole station past the end of the exit transition.
        intK17 = Int(sngK13 + 1)
        If intK14 < 1 Then
            intP(10) = MsgBox("Add stations before starting station, Revise first station number and re-run the program using Reset button", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "The Calculated beginning of the curve is before the First station !")
            lblN7.Text = "Number of stations to be Added before starting station"
            ' intK14 below 1 means 1 - intK14 stations are missing before the first.
            lblN8.Text = 1 - intK14
            lblN7.Visible = True
            lblN8.Visible = True


            btnCompute.Enabled = False

        End If
        If intK17 > intK Then

            intP(11) = MsgBox("Add stations after last station ,and re-run the program using Reset button", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "The Calculated end of the curve is after the last station !")
            lblN7.Text = "Number of stations to be Added after last station"
            lblN8.Text = intK17 - intK
            lblN7.Visible = True
            lblN8.Visible = True
            btnCompute.Enabled = False
        End If
    End Sub

    Sub average()
        Dim sngDiff, sngTotal, sngAjustn As Single
        Dim intButtonClick As Integer
        For intI = 1 To intK
            sngV2(intI) = sngV(intI)
        Next intI

        intButtonClick = vbYes
        Do While intButtonClick = vbYes
            sngDiff = 8
            'The maximum Abs value of any variation compared with the average is choosen from the program
            Do While Math.Abs(sngDiff) >= 6
                For intI = 2 To intK - 1
                    ' A three-point moving average is applied to interior stations only. The
                    ' excess total is then spread equally over the intK-2 interior stations.
                    sngV1(intI) = (sngV2(intI - 1) + sngV2(intI) + sngV2(intI + 1)) / 3
                Next intI
                sngTotal = 0
                For intI = 1 To intK
                    sngTotal = sngTotal + sngV1(intI)
                Next intI
                sngDiff = sngTotal - sngSM
                sngAjustn = sngDiff / (intK - 2)
                For intI = 2 To intK - 1
                    sngV1(intI) = sngV1(intI) - sngAjustn
                Next intI
                sngDiff = sngDiff - sngAjustn * (intK - 2)
            Loop

            Call slews()

            Call Correcting_couple()

            If intPart = vbOK Then
                Reset()
                Exit Sub
            End If
            If intOB > 0 Then
                Call Oblig_pts()
            End If
            Call Rounding()
            'The maximum adjacent station versine difference in the portion of the curve considered as circular, is being calculated here.
            ' this will help in maintaining a smoother circular curve
            Call Max_min_slews()

            sngMaxvar = Math.Abs(sngV1(intK15 + 2) - sngV1(intK15 + 1))

            For intI = intK15 + 1 To intK16 - 1
                If Math.Abs(sngV1(intI + 1) - sngV1(intI)) > sngMaxvar Then
                    sngMaxvar = Math.Abs(sngV1(intI + 1) - sngV1(intI))
                End If

            Next intI

            'The following labels and the values have been made visible in order to display the results
            lblN6.Visible = True
            lblN7.Visible = True
            lblN8.Visible = True
            lblN6.Text = "Realigned by Averaging method"
            lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
            lblN8.Text = Format(sngMaxvar, "####")
            ' The cumulative routines are run over the whole curve here.
            intK14 = 1
            intK17 = intK
            Call Cum_existing()
            Call cum_Proposed()


            intButtonClick = MsgBox("One more round of iteration Yes/No ?", MsgBoxStyle.YesNo, "Want to Continue?")
            If intButtonClick = vbYes Then
                ' The smoothed versines feed the next Yes round, so each round averages again.
                For intI = 2 To intK - 1
                    sngV2(intI) = sngV1(intI)
                Next intI
            End If
        Loop
        Call Max_min_slews()

    End Sub

End Class
