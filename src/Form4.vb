''' <summary>
''' Redesigns a curve from measured versines read out of a text file, one value per station, by
''' fitting a circular arc with equal straight-ramp transitions whose versine total matches the
''' measured total. btnCompute_Click runs the stages in order: Circular places the curve about the
''' centre of gravity of the versines, AssignVersine1 builds and tunes the proposed versines, Slews
''' turns their differences into slews, Correcting_Couple brings the end slew under 0.25 mm,
''' Oblig_Pts optionally adjusts slews at chosen stations, and Rounding makes the slews whole
''' millimetres and rebuilds the proposed versines from them. Every stage shares the class-level
''' station arrays, indexed from 1 to intK, and intK9, which turns an index into a station number.
''' The grids, chart and output files read these arrays, so they show designed figures only after a
''' computation has finished.
''' </summary>
Public Class Form4
    Dim strZ1, strZ2, strFI, strFI1, strFI2, strType As String
    ''' <summary>
    ''' Holds 1 minus the first station number once a handler has converted it, so intI - intK9
    ''' gives the station number of index intI. For example, a first station of 5 gives intK9 = -4,
    ''' and index 1 shows as station 5.
    ''' </summary>
    Public intK9 As Integer
    Dim intK, intOB, intNB As Integer
    Dim intN1(5), intO(5) As Integer
    ''' <summary>
    ''' Station arrays are used from index 1 to intK: sngV holds measured versines, sngV1 proposed
    ''' versines, sngS slews, sngA versine differences, and sngSS and sngFS the halved rounded slews
    ''' and their first differences.
    ''' </summary>
    Dim sngV(300), sngV1(300), sngS(300), sngA(300), sngFS(300), sngSS(300) As Single
    Dim sngPRV(5) As Single
    Dim sngO1() As Single = New Single(10) {}
    Dim sngSM, sngS1, sngL2, sngM1, sngC, sngS2, sngS3, sngM3 As Single
    Dim sngP, sngQ, sngPV, sngH1 As Single
    Dim sngK10, sngK11, sngK12, sngK13, sngCG As Single
    Dim intK14, intN4, intK15, intK16, intK17 As Integer
    Dim sngSMAX, sngSMIN, sngSMAX1, sngSMIN1, sngTotslew, sngMaxvar As Single
    Dim strMethod, strTamping, strTr, strResult As String
    Dim intP(4), intPart, intI, intL, intL1, intN, intM1 As Integer
    Dim intStn1, intStn2 As Integer
    ''' <summary>
    ''' Screen image taken by CaptureScreen and drawn by the PrintPage handler, so it has to be
    ''' captured before PrintDocument1.Print is called.
    ''' </summary>
    Dim Memoryimage As Bitmap
    ''' <summary>
    ''' Carries the section, curve number, first station number and input file name over from Form2.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtZ1.Text = Form2.txtZ1.Text
        txtZ2.Text = Form2.txtZ2.Text
        txtK9.Text = Form2.txtK9.Text
        txtFI.Text = Form2.txtFI.Text
        btnVeShow.Enabled = True
        txtL.Focus()
    End Sub
    Private Sub btnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompute.Click
        ' Clears the stop flags from an earlier run so that old message results cannot skip this
        ' design.
        For intI = 1 To 4
            intP(intI) = 0
        Next intI 'intI

        ' An OK-only MsgBox returns vbOK, so a blank transition length ends the handler before the
        ' file is opened.
        If txtL.Text = "" Then intP(4) = MsgBox("Enter Transition Length!", , "Forgot to give Transition Length Particulars")
        If intP(4) = vbOK Then Exit Sub
        strZ1 = txtZ1.Text
        strZ2 = txtZ2.Text
        strFI = txtFI.Text
        intK = 1
        ' File number 1 stays open through the design; each exit after this point calls FileClose.
        FileOpen(1, strFI, OpenMode.Input)
        Do While Not EOF(1)
            ' Input reads one delimited value into the text box, and Val turns text that is not a
            ' number into 0.
            Input(1, txtV.Text)
            sngV(intK) = Val(txtV.Text)
            txtV.Text = ""
            intK += 1
        Loop
        ' The loop leaves intK one past the last value read, so the decrement gives the station
        ' count.
        intK = intK - 1
        lblK.Visible = True
        txtK.Visible = True
        txtK.Text = Format(intK, "###")
        intK9 = Val(txtK9.Text)
        intL = Val(txtL.Text)
        intOB = Val(txtO.Text)
        ' Converts the entered first station number into the offset described at the field.
        intK9 = 1 - intK9
        sngSM = 0
        For intI = 1 To intK 'Total sum of versines
            sngSM = sngSM + sngV(intI)
        Next intI
        ' sngM1 ends as the sum of V(j)*(intK - j), so sngM1/sngSM is the versine-weighted
        ' distance from the last station and sngC is the weighted mean station index. For V =
        ' 0,10,10,0: sngSM = 20, sngM1 = 30, sngC = 4 - 1.5 = 2.5.
        sngS1 = 0 'Centre of gravity of the versines
        sngM1 = 0
        For intI = 2 To intK
            sngS1 = sngS1 + sngV(intI - 1)
            sngM1 = sngM1 + sngS1
        Next intI
        sngC = intK - sngM1 / sngSM  'Distance of G from last point
        intN = Int(sngC)
        sngS2 = 0 'Partial sum of Versines
        For intI = 1 To intN
            sngS2 = sngS2 + sngV(intI)
        Next intI
        sngS3 = 0
        sngM3 = 0
        For intI = 1 To intN - 1
            sngS3 = sngS3 + sngV(intI)
            sngM3 = sngM3 + sngS3
        Next intI
        strType = InputBox("Give Value of proposed Versine in mms", "Want to redsign the Curve?")
        sngPV = Val(strType)
        ' Cancel, an empty or a zero answer ends the computation.
        If sngPV = 0 Then FileClose() : Exit Sub
        strMethod = "Design as True Circular curve"
        ' Circular locates the curve ends and sets intP(1) or intP(2) when the curve overruns the
        ' surveyed stations.
        Call Circular()
        If intP(1) = vbOK Then
            FileClose()
        ElseIf intP(2) = vbOK Then
            FileClose()
        Else
            ' Order matters: slews are derived from the proposed versines, the end slew is then
            ' corrected, and rounding works on the final slews.
            Call AssignVersine1()
            Call Slews()
            Call Max_Min_Slews()
            Call Correcting_Couple()
            If intPart = vbOK Then
                FileClose()
                Exit Sub
            End If
            If intOB > 0 Then
                Call Oblig_Pts()
            End If
            ' Rounding negates and rounds the slews, so the extremes are found again afterwards
            ' for display.
            Call Rounding()
            Call Max_Min_Slews()
            ' Largest change between neighbouring rebuilt versines over the circular stretch
            ' intK15+1 to intK16; the first pair seeds the maximum and is checked again by the
            ' loop.
            sngMaxvar = Math.Abs(sngV1(intK15 + 2) - sngV1(intK15 + 1))
            For intI = intK15 + 1 To intK16 - 1
                If Math.Abs(sngV1(intI + 1) - sngV1(intI)) > sngMaxvar Then
                    sngMaxvar = Math.Abs(sngV1(intI + 1) - sngV1(intI))
                End If
            Next intI 'intI
            lblN6.Enabled = True
            lblN7.Enabled = True
            lblN8.Enabled = True
            lblN6.Text = "Designed as true Circular Curve"
            lblN6.Visible = True
            lblN7.Visible = True
            lblN8.Visible = True
            lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
            lblN8.Text = Format(sngMaxvar, "####")
            txtV1.Text = Format(sngPV, "###.#")
            lblV1.Visible = True
            txtV1.Visible = True
            FileClose()
            btnGR1.Visible = True
            btnGR1.Enabled = True
            btnGR2.Visible = False
            btnShow.Enabled = True
            btnShow.Visible = True
            btnFI1.Enabled = True
            btnNext1.Visible = False
            ' Compute stays disabled until clear_all re-enables it through the Reset button.
            btnCompute.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Both transitions get length intL, and the area under the trapezoid of versines must equal
    ''' sngSM, which fixes the total length sngL2 = sngSM/sngPV + intL. For example sngSM = 400,
    ''' sngPV = 40, intL = 4 gives sngL2 = 14.
    ''' </summary>
    Private Sub Circular()
        intL1 = intL
        sngP = sngPV / intL
        sngQ = sngPV / intL1
        sngL2 = sngSM / sngPV + (intL + intL1) / 2
        ' With equal transitions this reduces to sngL2/2, placing the trapezoid centroid at
        ' mid-length, so the curve is centred on sngC.
        sngCG = (2 * (intL ^ 2 - intL1 ^ 2) + 3 * (sngL2 ^ 2 + intL1 ^ 2 - intL1 * sngL2 - intL ^ 2)) / (6 * sngL2 - 3 * (intL + intL1))
        ' sngK10 to sngK13 are the positions of curve start, end of first transition, start of
        ' second transition and curve end. With sngC = 20.5 and sngL2 = 14 they are 13.5, 17.5,
        ' 23.5 and 27.5, giving intK14 = 13, intK15 = 17, intK16 = 23 and intK17 = 28.
        sngK10 = sngC - sngCG
        sngK11 = sngK10 + intL
        sngK12 = sngK10 + sngL2 - intL1
        sngK13 = sngK10 + sngL2
        intK14 = Int(sngK10)
        intK15 = Int(sngK11)
        intK16 = Int(sngK12)
        ' Int(sngK13 + 1) is the first station after the curve end.
        intK17 = Int(sngK13 + 1)
        ' Each overrun check reports how many stations to add; with intK14 = -2 the label shows 3.
        ' Both checks can fire in one run.
        If intK14 < 1 Then
            ' An OK-only MsgBox returns vbOK. btnCompute_Click tests intP(1) and intP(2) to skip the
            ' design.
            intP(1) = MsgBox("Add stations before starting station, Revise first station number and re-run the program using Reset button", vbExclamation, "The Calculated beginning of the curve is before the First station !")
            lblN7.Text = "Number of stations to be Added before starting station"
            lblN8.Text = 1 - intK14
            lblN7.Visible = True
            lblN8.Visible = True
            btnCompute.Enabled = False
        End If
        If intK17 > intK Then
            intP(2) = MsgBox("Add stations after last station ,and re-run the program using Reset button", vbExclamation, "The Calculated end of the curve is after the last station !")
            lblN1.Text = "Number of stations to be Added after last station"
            lblN.Text = intK17 - intK
            lblN1.Visible = True
            lblN.Visible = True
            btnCompute.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reads the file again and lists the measured versines, disabling Compute until
    ''' btnVeHide_Click re-enables it.
    ''' </summary>
    Private Sub btnVeShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeShow.Click
        Call Read_ExVersines()
        Grid2.Visible = True
        Grid2.RowCount = 1
        Grid1.Visible = False
        btnGR1.Visible = True
        btnGR2.Visible = False
        Chart1.Visible = False
        btnShow.Visible = True
        btnHide.Visible = False
        Grid1.Left = 300
        Grid2.Height = 450
        Grid2.Width = 180
        intK9 = Val(txtK9.Text)
        intK9 = 1 - intK9
        For intI = 1 To intK
            Grid2.Rows.Add(intI - intK9, sngV(intI))
        Next intI
        btnVeShow.Visible = False
        btnVeHide.Visible = True
        btnVeHide.Enabled = True
        btnCompute.Enabled = False

    End Sub


    ''' <summary>
    ''' Fills sngV and intK from the chosen file as btnCompute_Click does, but stores the raw first
    ''' station number in intK9, so callers have to convert it.
    ''' </summary>
    Private Sub Read_ExVersines()
        strFI = txtFI.Text
        intK = 1
        FileOpen(1, strFI, OpenMode.Input)
        Do While Not EOF(1)
            Input(1, sngV(intK))
            intK = intK + 1
        Loop
        intK = intK - 1
        lblK.Visible = True
        txtK.Visible = True
        txtK.Text = Format(intK, "###")
        intK9 = Val(txtK9.Text)
        intL = Val(txtL.Text)

        FileClose(1)

    End Sub
    ''' <summary>
    ''' Lists each station with its measured versine, proposed versine and slew as the last
    ''' computation left them.
    ''' </summary>
    Private Sub btnGR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGR1.Click
        Grid1.Visible = True
        Grid1.RowCount = 1
        Grid2.Visible = False
        btnVeShow.Visible = True
        btnVeHide.Visible = False
        Chart1.Visible = False
        btnGR1.Visible = True
        btnGR2.Visible = False
        Grid1.Left = 400
        Grid1.Height = 518
        Grid1.Width = 270
        intK9 = Val(txtK9.Text)
        intK9 = 1 - intK9

        For intI = 1 To intK
            Grid1.Rows.Add(intI - intK9, sngV(intI), sngV1(intI), sngS(intI))
        Next intI
        btnGR2.Enabled = True
        btnGR2.Visible = True
        btnGR1.Visible = False
        btnCompute.Enabled = False


    End Sub

    Private Sub btnGR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGR2.Click
        btnGR1.Visible = True
        btnGR2.Visible = False
        Grid1.Visible = False
        btnVeShow.Enabled = True
    End Sub
    ''' <summary>
    ''' Inside the ramps each value works out to (intI - sngK10)*sngP going up and sngPV - (intI -
    ''' sngK12)*sngQ going down, so a ramp starts from its fractional start position, not from the
    ''' first whole station.
    ''' </summary>
    Private Sub AssignVersine1()
        Dim sngSum, sngDiff As Single
        ' A starting value above 0.1 makes the loop run at least one pass.
        sngDiff = 5 'Assume a large value to start program lOOP
        Do While sngDiff > 0.1 'To re-adjust the proposed versine value till the difference is acceptable
            For intI = 1 To intK 'To generate V(P) after suggesting a value  for V(P) point for circular curve design 
                If intI <= intK14 Then
                    sngV1(intI) = 0
                ElseIf intI > intK14 And intI <= intK15 Then
                    sngV1(intI) = (intK14 + 1 - sngK10) * sngP + sngP * (intI - (intK14 + 1))
                ElseIf intI > intK15 And intI <= intK16 Then 'Assign equal V(P) values for the Circular part of the curve 
                    sngV1(intI) = sngPV
                ElseIf intI > intK16 And intI < intK17 Then
                    sngV1(intI) = sngPV - ((intK16 + 1 - sngK12) * sngQ) - ((intI - (intK16 + 1)) * sngQ)
                ElseIf intI >= intK17 Then
                    sngV1(intI) = 0
                End If
            Next intI 'intI - For circular Curve
            sngSum = 0
            For intI = 1 To intK 'Checking the sum of the assumed V(P) with the sum of Ve
                sngSum = sngSum + sngV1(intI)
            Next intI
            ' Example: a pass summing 22 over sngSM with intK17 - 1 - intK15 = 10 lowers sngPV by
            ' 2.2 for the next pass.
            sngDiff = Math.Abs(sngSum - sngSM) 'Difference acceptable for circular curve.
            ' The excess of the sum over sngSM is shared among the stations intK15+1 to
            ' intK17-1, whose versines all move with sngPV. sngP, sngQ and the stations stay as
            ' they are. The loop ends when a pass sums to within 0.1 mm of sngSM.
            sngPV = sngPV - (sngSum - sngSM) / (intK17 - 1 - intK15) 'New value of circular versine
        Loop
    End Sub
    ''' <summary>
    ''' The slew at station n is twice the running sum of running sums of the versine differences up
    ''' to station n-1. A single difference of 1 at station 1 gives slews 0, 2, 4, 6, and so on.
    ''' </summary>
    Private Sub Slews()
        For intI = 1 To intK  'Arrive at slews from the difference of V(P)- V(E)
            sngA(intI) = sngV1(intI) - sngV(intI) 'The value of difference of V(P)-V(E) is
        Next intI 'the value of slew required to alter the length of the transition.
        sngS(1) = 0
        ' After the loop intI is intK+1, so this zeroes the entry past the last station, which
        ' Print_Tamping reads as the slew beyond station intK.
        sngS(intI) = 0
        sngS1 = 0 'Arrive at the Total slew from the Difference in slews
        sngH1 = 0
        For intI = 2 To intK
            sngS1 = sngS1 + sngA(intI - 1)
            sngH1 = sngH1 + sngS1
            sngS(intI) = sngH1
        Next intI
        For intI = 2 To intK
            sngS(intI) = 2 * sngS(intI)
        Next intI
    End Sub
    ''' <summary>
    ''' A value that raises the maximum skips the minimum test, which cannot matter because both
    ''' start at sngS(1). When several stations share an extreme, the last of them is reported.
    ''' </summary>
    Private Sub Max_Min_Slews()
        sngSMAX = sngS(1)
        sngSMIN = sngS(1)
        For intI = 2 To intK
            If sngSMAX < sngS(intI) Then
                sngSMAX = sngS(intI)
            ElseIf sngSMIN > sngS(intI) Then
                sngSMIN = sngS(intI)
            End If
        Next intI 'intI - For finding maximum and minimum slew
        For intI = 1 To intK
            If sngS(intI) = sngSMAX Then
                intStn1 = intI - intK9
            ElseIf sngS(intI) = sngSMIN Then
                intStn2 = intI - intK9
            End If
        Next intI 'intI - For finding stations of maximum and minimum slews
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
    Private Sub Correcting_Couple()
        Dim intJ, intCS As Integer
        Dim sngCI As Single
        intPart = 0
        ' intJ is one less than half the stations strictly inside the curve, and intCS =
        ' intJ*(intJ+1). With intK14 = 13 and intK17 = 28, intJ = 5 and intCS = 30.
        intJ = Int((intK17 - 1 - (intK14 + 1)) / 2) - 1
        intCS = intJ * (intJ + 1)
        ' The couple is tried only when half the end slew is at most 3*intCS; otherwise the user
        ' is told to pick another option.
        If 0.5 * Math.Abs(sngS(intK)) <= 3 * intCS Then
            Do While Math.Abs(sngS(intK)) >= 0.25
                ' Each pass takes sngCI off intJ versines after the curve start and adds it to
                ' intJ versines counted back from intK14+2*intJ, then recomputes slews. It repeats
                ' until the end slew is under 0.25 mm.
                sngCI = (0.5 * sngS(intK)) / intCS
                ' Pairs stand 2*intJ-1, 2*intJ-3, ..., 1 stations apart, summing to intJ^2, so
                ' each pass cuts the end slew to sngS(intK)/(intJ+1); with intJ = 5 it becomes a
                ' sixth of its value.
                For intI = 1 To intJ
                    sngV1(intK14 + 1 + (intI - 1)) = sngV1(intK14 + 1 + (intI - 1)) - sngCI
                    sngV1(intK14 + (2 * intJ) - (intI - 1)) = sngV1(intK14 + (2 * intJ) - (intI - 1)) + sngCI
                Next intI 'intI-For including correcting couple in V(P) for neutralising residual slew
                Call Slews()
            Loop
        Else
            ' An OK-only MsgBox returns vbOK, which tells btnCompute_Click to stop.
            intPart = MsgBox("residual Slew is too excessive at the end of curve!", vbExclamation, "Select another option!")
            If intPart = vbOK Then
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Slews are negated first, so positive values mean outward slew, as the printed report states.
    ''' </summary>
    Private Sub Rounding()
        'Rounding off the design
        For intI = 1 To intK - 1
            sngS(intI) = -1 * (sngS(intI))
            ' Rounds the slew to the nearest whole millimetre and halves it: 7.4 gives 3.5 here
            ' and 7 once doubled below.
            sngSS(intI) = 0.5 * (Int(sngS(intI) + 0.5))
        Next intI
        ' The last station is pinned to zero slew, and the track beyond it is not slewed.
        sngSS(intK) = 0
        sngS(intK) = 0
        sngFS(intK) = 0
        For intI = 1 To intK - 1
            sngFS(intI) = sngSS(intI + 1) - sngSS(intI)
        Next intI
        ' sngA(i) is the second difference SS(i-1) - 2*SS(i) + SS(i+1) of the halved slews, so the
        ' rebuilt proposed versines match the rounded slews exactly; station 1 keeps its measured
        ' versine.
        For intI = 2 To intK
            sngA(intI) = sngFS(intI) - sngFS(intI - 1)
        Next intI
        sngA(1) = 0
        For intI = 1 To intK
            sngV1(intI) = sngV(intI) - sngA(intI)
        Next intI
        sngTotslew = 0
        For intI = 1 To intK
            sngS(intI) = 2 * (sngSS(intI))
            ' Total slewing effort is the sum of the absolute rounded slews.
            sngTotslew = sngTotslew + Math.Abs(sngS(intI))
        Next intI
        txtTotslew.Text = sngTotslew
        lblN9.Visible = True
        txtTotslew.Visible = True
    End Sub
    Private Sub Oblig_Pts()
        ' These locals hide the fields intNB and intM1, so the fields are not touched here.
        Dim intI1, intNB, intS1, intM1 As Integer
        Dim sngR1 As Single
        If intOB = 1 Then
            ' Adding intK9 turns the entered station number back into an array index, and negating
            ' the slew matches the sign the slews have before Rounding negates them.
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
        For intI = 1 To intOB 'Obligatory cases and their handling
            intNB = intO(intI)
            ' A point is left alone when its slew and the wanted slew have opposite signs, or the
            ' same sign with the computed size no larger, or the computed slew is zero. A wanted
            ' slew of zero with a non-zero computed slew is still adjusted.
            If sngS(intNB) * sngO1(intI) < 0 Then
                GoTo Case4
            ElseIf sngS(intNB) * sngO1(intI) > 0 Then
                If (Math.Abs(sngS(intNB)) - Math.Abs(sngO1(intI))) <= 0 Then GoTo Case4
            ElseIf sngS(intNB) = 0 Then
                GoTo Case4
            End If
            ' sngR1*10 brings the point exactly to the wanted slew, and the correction tapers over
            ' five stations each side. Example: slew 30, wanted 20 gives sngR1 = -1, so neighbours
            ' fall by 9.5, 8, 5.5, 3 and 1.
            sngR1 = (sngS(intNB) - sngO1(intI)) / (-10)
            sngS(intNB) = sngS(intNB) + (sngR1 * 10)
            sngS(intNB - 1) = sngS(intNB - 1) + (sngR1 * 9.5)
            sngS(intNB + 1) = sngS(intNB + 1) + (sngR1 * 9.5)
            sngS(intNB - 2) = sngS(intNB - 2) + (sngR1 * 8)
            sngS(intNB + 2) = sngS(intNB + 2) + (sngR1 * 8)
            sngS(intNB - 3) = sngS(intNB - 3) + (sngR1 * 5.5)
            sngS(intNB + 3) = sngS(intNB + 3) + (sngR1 * 5.5)
            sngS(intNB - 4) = sngS(intNB - 4) + (sngR1 * 3)
            sngS(intNB + 4) = sngS(intNB + 4) + (sngR1 * 3)
            sngS(intNB - 5) = sngS(intNB - 5) + (sngR1 * 1)
            sngS(intNB + 5) = sngS(intNB + 5) + (sngR1 * 1)
            ' Rebuilds proposed versines at intNB-6 to intNB+6 as the measured versine plus half
            ' the second difference of slews, reading slews from intNB-7 to intNB+7, so the point
            ' needs that span inside the array.
            For intI1 = 1 To 13
                intS1 = intNB - 7
                intM1 = intS1 + intI1
                sngV1(intM1) = sngV(intM1) - sngS(intM1) + ((sngS(intM1 - 1) + sngS(intM1 + 1)) * 0.5)
            Next intI1
Case4:
        Next 'intI
    End Sub
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Call clear_all()
    End Sub
    ''' <summary>
    ''' Resets the display, flags and chart series and closes open files; the station arrays keep
    ''' their values until the next computation overwrites them.
    ''' </summary>
    Private Sub clear_all()
        lblK.Visible = False
        txtFI2.Visible = False
        lblN1.Visible = False
        lblN2.Visible = False
        lblN3.Visible = False
        lblN4.Visible = False
        lblN5.Visible = False
        lblN6.Visible = False
        lblN7.Visible = False
        lblN8.Visible = False
        lblN9.Visible = False
        lblN.Visible = False
        lblN7.Text = ""
        lblN8.Text = ""
        lblN.Text = ""
        txtMaxSlew.Visible = False
        txtMinSlew.Visible = False
        txtStn1.Visible = False
        txtStn1.Text = ""
        txtStn2.Visible = False
        txtStn2.Text = ""
        txtK.Visible = False
        txtK.Text = ""
        txtV1.Visible = False
        txtV1.Text = ""
        txtTotslew.Visible = False
        lblN9.Visible = False
        lblV1.Visible = False
        For intI = 1 To 4
            intP(intI) = 0
        Next intI
        Chart1.Series("Ex. Versines").Points.Clear()
        Chart1.Series("Proposed Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = 2
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20
        Grid1.Visible = False
        Grid2.Visible = False
        Chart1.Visible = False
        btnVeShow.Visible = True
        btnVeShow.Enabled = True
        btnVeHide.Visible = False
        btnGR1.Enabled = False
        btnShow.Enabled = False
        btnFI.Enabled = True
        btnFI1.Enabled = False
        btnNext1.Visible = True
        btnNext1.Enabled = True
        btnCompute.Enabled = True
        Grid1.RowCount = 1
        FileClose()
    End Sub
    Private Sub btnVeHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeHide.Click
        Grid2.Visible = False
        btnVeShow.Visible = True
        btnVeShow.Enabled = True
        btnVeHide.Visible = False
        btnCompute.Enabled = True

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Disables and unchecks the Form2 option before this form closes.
        Form2.opt7.Enabled = False
        Form2.opt7.Checked = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Results go to file number 2; tamping data, if wanted, goes to a second chosen file as number
    ''' 3.
    ''' </summary>
    Private Sub btnFI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFI1.Click
        If SFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        strFI1 = SFD1.FileName
        FileOpen(2, strFI1, OpenMode.Output)
        Call Print_Results()
        FileClose()
        strTamping = InputBox("Do You want Tamping Data?", "Say Yes or No", "NO")
        ' "NO" in any case, or Cancel, which gives empty text, skips this step.
        If UCase(strTamping) <> "NO" And strTamping <> "" Then
            If SFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            strFI2 = SFD1.FileName
            FileOpen(3, strFI2, OpenMode.Output)
            Call Print_Tamping()
            FileClose()
        End If
    End Sub
    ''' <summary>
    ''' Print calls add no line breaks, so each station row ends when the next row's TAB(2) lands
    ''' behind the current column and moves to a new line.
    ''' </summary>
    Private Sub Print_Results()
        Dim intL2, intL3, intL4 As Integer
        Dim sngL1 As Single
        Print(2, TAB(5), "PWAY SECTION ", TAB(22), txtZ1.Text, TAB(40), "CURVE NO", TAB(52), txtZ2.Text)
        Print(2, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(2, TAB(5), strMethod)
        Print(2, TAB(5), "Transition Type-", TAB(22), strTr)
        Print(2, TAB(5), "Transition Length in Station Units -", TAB(45), intL)
        Print(2, TAB(5), "Total Slewing Effort in mms", TAB(33), txtTotslew.Text)
        Call Draw_line()
        Print(2, TAB(0), TAB(2), "STN NO.")
        Print(2, TAB(11), "V(E)")
        Print(2, TAB(21), "V(P)")
        Print(2, TAB(31), "SLEWS")
        Print(2, TAB(45), "VERSINE ")
        Print(2, TAB(55), "V(E) +")
        Print(2, TAB(65), "V(P) *")
        Print(2, TAB(45), "DIAGRAM")
        Print(2, TAB(2))
        Call Draw_line()
        ' Finds the largest measured versine, which picks the diagram scale in mm per column: 2 up
        ' to 50, 4 up to 100, 8 above.
        sngL1 = sngV(1)
        For intI = 2 To intK
            If Not (sngL1 > sngV(intI)) Then
                sngL1 = sngV(intI)
            End If
        Next
        If sngL1 <= 50 Then
            intL4 = 2
        ElseIf sngL1 <= 100 Then
            intL4 = 4
        Else
            intL4 = 8
        End If
        For intI = 1 To intK
            Print(2, TAB(2), intI - intK9)
            Print(2, TAB(12), sngV(intI), TAB(22), sngV1(intI))
            Print(2, TAB(32), sngS(intI))
            ' Column 50 is the zero axis; '+' marks the measured versine and '*' the proposed one.
            ' A versine of 40 at scale 2 lands in column 70.
            intL2 = 50 + Int(sngV(intI) / intL4 + 0.5)
            intL3 = 50 + Int(sngV1(intI) / intL4 + 0.5)
            ' Each branch prints its marks in left-to-right column order, because a TAB to an
            ' earlier column would start a new line; '.' marks a coinciding mark or a mark on the
            ' axis.
            If intL2 < 50 And intL3 >= 50 Then
                If intL3 = 50 Then
                    Print(2, TAB(intL2), "+", TAB(50), ".")
                Else
                    Print(2, TAB(intL2), "+", TAB(50), "|", TAB(intL3), "*")
                End If
            ElseIf intL2 < 50 And intL2 = intL3 Then
                Print(2, TAB(intL2), ".", TAB(50), "|")
            ElseIf intL2 < 50 And intL3 < 50 Then
                If intL2 < intL3 Then
                    Print(2, TAB(intL2), "+", TAB(intL3), "*", TAB(50), "|")
                Else
                    Print(2, TAB(intL3), "*", TAB(intL2), "+", TAB(50), "|")
                End If
            ElseIf intL3 < 50 And intL2 = 50 Then
                Print(2, TAB(intL3), "*", TAB(50), ".")
            ElseIf intL3 < 50 Then
                Print(2, TAB(intL3), "*", TAB(50), "|", TAB(intL2), "+")
            ElseIf intL2 > 50 And intL3 = 50 Then
                Print(2, TAB(50), ".", TAB(intL2), "+")
            ElseIf intL2 = 50 And intL3 > 50 Then
                Print(2, TAB(50), ".", TAB(intL3), "*")
            ElseIf intL2 = 50 And intL3 = 50 Then
                Print(2, TAB(50), ".")
            ElseIf intL2 = intL3 Then
                Print(2, TAB(50), "|", TAB(intL2), ".")
            ElseIf intL2 > intL3 Then
                Print(2, TAB(50), "|", TAB(intL3), "*", TAB(intL2), "+")
            Else
                Print(2, TAB(50), "|", TAB(intL2), "+", TAB(intL3), "*")
            End If
        Next
        Print(2)
        Call Draw_line()
        Print(2, TAB(10), "POSITIVE SLEWS OUTSIDE")
        Print(2)
        Call Draw_line()
        FileClose()
        lblN4.Enabled = True
        lblN4.Visible = True
        txtFI1.Enabled = True
        txtFI1.Visible = True
        txtFI1.Text = strFI1
    End Sub
    ''' <summary>
    ''' Prints a rule of 76 dashes from column 2, and the final TAB(2) moves output to the next
    ''' line.
    ''' </summary>
    Private Sub Draw_line()
        Dim intJ As Integer
        Print(2, TAB(2), "-")
        For intJ = 1 To 75
            Print(2, "-")
        Next intJ
        Print(2, TAB(2))
    End Sub
    Private Sub Print_Tamping()
        Dim intNS, intJ As Integer
        Dim strD As String
        ' This local table hides the field sngFS and holds up to 300 stations.
        Dim sngFS(300, 20) As Single
        ' Only the three listed densities are accepted, each selecting a fixed sleeper count intNS
        ' per station interval.
        strD = InputBox("Give sleeper Density 1660/1540/1310 sleepers/km", "Sleeper Density ?", "1660")
        If strD = "1660" Then
            intNS = 17
        ElseIf strD = "1540" Then
            intNS = 15
        ElseIf strD = "1310" Then
            intNS = 13
        Else
            MsgBox("Sleeper Density has to be 1660, 1540 or 1310", MsgBoxStyle.OkOnly, "Sleeper Density ?")
            Exit Sub
        End If
        For intI = 1 To intK
            sngFS(intI, 1) = sngS(intI)
        Next
        ' Sleeper slews are linearly interpolated from this station's slew toward the next and
        ' rounded to whole mm. With slews 10 and 27 and intNS = 17, sleeper 9 gets 10 + 8*17/17 =
        ' 18.
        For intI = 1 To intK
            For intJ = 2 To intNS - 1
                sngFS(intI, intJ) = (sngS(intI)) - ((intJ - 1) * (sngS(intI) - sngS(intI + 1))) / intNS
                sngFS(intI, intJ) = Int(sngFS(intI, intJ) + 0.5)
            Next intJ
        Next intI
        Print(3, TAB(5), "PWAY SECTION NO", TAB(22), strZ1, TAB(40), "CURVE NO", TAB(57), strZ2)
        Print(3, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(3)
        Print(3, TAB(20), "DATA FOR DESIGN TAMPING")
        Print(3, TAB(5), strMethod)
        Print(3, TAB(2), "-")
        Call Short_line()
        Print(3, TAB(2), "STN NO", TAB(20), "DESIGNED SLEWS AT SLEEPER NO")
        ' Only odd-numbered sleepers from 1 to intNS-2 are printed, three columns apart.
        For intJ = 1 To intNS - 1 Step 2
            Print(3, TAB(5 + (intJ * 3)), intJ)
        Next intJ
        Print(3)
        Call Short_line()
        For intI = 1 To intK
            Print(3, TAB(2), intI - intK9)
            For intJ = 1 To intNS - 1 Step 2
                Print(3, TAB(5 + (intJ * 3)), sngFS(intI, intJ))
            Next intJ
        Next intI
        Print(3, TAB(2), "-")
        Call Short_line()
        Print(3)
        Print(3, TAB(2), "   Sleeper no 1 is assumed to coincide with the ")
        Print(3, TAB(2), " -leading station no of the half chord ")
        lblN5.Enabled = True
        lblN5.Visible = True
        txtFI2.Enabled = True
        txtFI2.Visible = True
        txtFI2.Text = strFI2

    End Sub
    ''' <summary>
    ''' Same as Draw_line but 56 dashes on file 3.
    ''' </summary>
    Public Sub Short_line()
        Dim intJ As Integer
        Print(3, TAB(2), "-")
        For intJ = 1 To 55
            Print(3, "-")
        Next intJ
        Print(3, TAB(2))
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call CaptureScreen()
        PDG1.PrinterSettings = PrintDocument1.PrinterSettings
        If PDG1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PDG1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub
    ''' <summary>
    ''' Copies the screen area under the form's bounds, so any window on top of the form is captured
    ''' as well.
    ''' </summary>
    Private Sub CaptureScreen()
        Dim mygraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        If Memoryimage IsNot Nothing Then Memoryimage.Dispose()
        Memoryimage = New Bitmap(s.Width, s.Height, mygraphics)
        Dim memorygraphics As Graphics = Graphics.FromImage(Memoryimage)
        memorygraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memorygraphics.Dispose()
        mygraphics.Dispose()
    End Sub
    Private Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(Memoryimage, 0, 0)
    End Sub
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        btnShow.Visible = False
        btnHide.Visible = True
        Grid1.Visible = False
        btnGR1.Visible = True
        btnGR1.Enabled = True
        btnGR2.Visible = False
        btnGR2.Enabled = False
        Grid2.Visible = False
        btnVeShow.Enabled = True
        btnVeHide.Enabled = False
        Chart1.Series("Ex. Versines").Points.Clear()
        Chart1.Series("Proposed Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = 2
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20
        Dim sngVM, sngTM As Single
        Dim intOpt, intK5, intM1 As Integer
        sngVM = sngV(1)
        For intI = 2 To intK 'To find the maximum versine
            If sngVM < sngV(intI) Then
                sngVM = sngV(intI)
            End If
        Next intI 'intI        'To separate Ve, Vp and Slew or only the versines
        intOpt = 0
        intM1 = 0
        ' Yes plots slews and scales Y from the slew range. No leaves slews out and scales Y from
        ' the largest versine.
        intOpt = MsgBox("Default Chart is for Ve,Vp and Slew", vbYesNo, "Click No if you want Chart for Ve and Vp only")
        lblN6.Visible = False
        Chart1.Visible = True
        Chart1.Left = 0
        Chart1.Top = 75
        Chart1.Width = 800
        Chart1.Height = 550
        sngTM = Math.Abs(sngSMAX) + Math.Abs(sngSMIN)
        ' X interval is about one twenty-fifth of the station count, at least 1; Y interval is 10
        ' times the rounded range over 200, at least 20. Example: 60 stations and a slew range of
        ' 450 give 2 and 20.
        intK5 = Int(intK / 25 + 0.5)
        If intK5 < 1 Then
            intK5 = 1
        End If
        If intOpt = vbYes Then
            intM1 = 10 * Int(sngTM / 200 + 0.5)
        Else : intM1 = 10 * Int(sngVM / 200 + 0.5)
        End If
        If intM1 < 20 Then
            intM1 = 20
        End If
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = intK5
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = intM1
        For intI = 1 To intK
            Chart1.Series("Ex. Versines").Points.AddXY(intI - intK9, sngV(intI))
            Chart1.Series("Proposed Versines").Points.AddXY(intI - intK9, sngV1(intI))
            If intOpt = vbYes Then
                Chart1.Series("Slews").Points.AddXY(intI - intK9, sngS(intI))
            End If
        Next intI
        Chart1.Visible = True
        btnHide.Visible = True
        btnHide.Enabled = True
    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        btnShow.Visible = True
        btnHide.Visible = False
        btnShow.Enabled = True
        lblN6.Visible = True
        Chart1.Visible = False
    End Sub
    ''' <summary>
    ''' Shows the current date and time on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblTime.Text = Date.Now
    End Sub

    Private Sub btnFI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFI.Click
        If OFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        txtFI.Text = OFD1.FileName
    End Sub

    Private Sub Chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk1.CheckedChanged
        lblO.Visible = Chk1.Checked
        txtO.Visible = Chk1.Checked
        btnGO.Visible = Chk1.Checked
        ' Unchecking hides and clears every obligatory point and slew entry.
        If Not Chk1.Checked Then
            txtO.Text = ""
            lblOB.Visible = False
            txtSL.Visible = False
            For Each txtBox As TextBox In {txtOB1, txtOB2, txtOB3, txtOB4, txtOB5, txtSL1, txtSL2, txtSL3, txtSL4, txtSL5}
                txtBox.Visible = False
                txtBox.Text = ""
            Next
        End If
    End Sub

    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGO.Click
        intOB = Val(txtO.Text)
        ' Only five obligatory point and slew box pairs exist, so the count is capped at 5.
        If intOB > 5 Then
            intOB = 5
            txtO.Text = 5
        End If
        lblOB.Visible = True
        txtSL.Visible = True
        ' The count shows that many OB and SL boxes and hides the rest.
        txtOB1.Visible = intOB >= 1 : txtSL1.Visible = intOB >= 1
        txtOB2.Visible = intOB >= 2 : txtSL2.Visible = intOB >= 2
        txtOB3.Visible = intOB >= 3 : txtSL3.Visible = intOB >= 3
        txtOB4.Visible = intOB >= 4 : txtSL4.Visible = intOB >= 4
        txtOB5.Visible = intOB >= 5 : txtSL5.Visible = intOB >= 5
    End Sub
End Class
