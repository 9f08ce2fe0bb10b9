''' <summary>
''' Designs a track curve realignment from measured versines. It reads the versines from a file and
''' finds their centre of gravity. It then fits a circular curve with two equal straight-ramp
''' transitions of the given length around that centre, and derives the slews that move the measured
''' track onto the proposed one. btnCompute_Click runs the steps in a fixed order (Circular,
''' AssignVersine1, Slews, Max_Min_Slews, Correcting_Couple, optional Oblig_Pts, Rounding,
''' Max_Min_Slews), and all of them share the form-level arrays indexed by station from 1 to intK.
''' The grid, chart, listing and tamping handlers read those arrays after a compute, while
''' btnVeShow_Click rereads the measured file on its own.
''' </summary>
Public Class Form4

    Dim strZ1, strZ2, strFI, strFI1, strFI2 As String
    Dim strType As String
    ''' <summary>
    ''' Holds the first station number as typed until a handler turns it into 1 minus that number,
    ''' so array index i shows as station i - intK9.
    ''' </summary>
    Public intK9 As Integer
    Dim intK, intOB, intNB As Integer
    Dim intN1(5) As Integer, intO(5) As Integer
    ''' <summary>
    ''' sngV holds measured versines, sngV1 proposed versines and sngS slews, all for indices 1 to
    ''' intK; index 0 is not used, and index 300 is the highest station that fits.
    ''' </summary>
    Dim sngV(300) As Single, sngV1(300) As Single, sngS(300) As Single
    ''' <summary>
    ''' sngA holds per-station versine differences; sngSS and sngFS hold the half-slews and their
    ''' first differences while Rounding works.
    ''' </summary>
    Dim sngA(300) As Single, sngFS(300) As Single, sngSS(300) As Single
    Dim sngPRV(5) As Single, sngO1(10) As Single, sngSM, sngS1, sngL2, sngM1, sngC As Single
    ''' <summary>
    ''' sngPV is the proposed circular versine; AssignVersine1 keeps adjusting it after Circular has
    ''' fixed sngP and sngQ from its first value.
    ''' </summary>
    Dim sngS2, sngS3, sngM3 As Single, sngP, sngQ, sngPV, sngH1 As Single
    ''' <summary>
    ''' sngK10 to sngK13 are fractional station positions: curve start, end of the first transition,
    ''' start of the second transition and curve end.
    ''' </summary>
    Dim sngK10, sngK11, sngK12, sngK13, sngCG As Single
    ''' <summary>
    ''' intK14 to intK16 are the whole parts of sngK10 to sngK12, and intK17 is the whole part of
    ''' sngK13 + 1, so it is the first station past the curve.
    ''' </summary>
    Dim intK14, intN4, intK15, intK16, intK17 As Integer
    Dim sngSMAX, sngSMIN, sngSMAX1, sngSMIN1, sngTotslew, sngMaxvar As Single
    Dim strMethod, strTamping, strTr, strResult As String
    ''' <summary>
    ''' intP(1), intP(2) and intP(4) become 1 when the matching message box is dismissed with OK,
    ''' and btnCompute_Click then stops.
    ''' </summary>
    Dim intP(4) As Integer, intPart As Integer
    Dim intI, intL, intL1, intN, intM1 As Integer
    Dim intStn1, intStn2 As Integer
    ''' <summary>
    ''' Screen image kept between CaptureScreen and the PrintPage handler; the earlier image is
    ''' disposed before a new one is made.
    ''' </summary>
    Dim Memoryimage As Bitmap

    ''' <summary>
    ''' Takes section, curve number, first station and input file name from Form2's text boxes.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtZ1.Text = Form2.txtZ1.Text
        Me.txtZ2.Text = Form2.txtZ2.Text
        Me.txtK9.Text = Form2.txtK9.Text
        Me.txtFI.Text = Form2.txtFI.Text
        Me.btnVeShow.Enabled = True
        Me.txtL.Focus()
    End Sub

    Private Sub btnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompute.Click
        ' Clears the abort flags so a flag left by an earlier run cannot end this one.
        For intI = 1 To 4
            intP(intI) = 0
        Next intI
        If Me.txtL.Text = "" Then
            ' A message box with only an OK button returns 1, so this sets intP(4) to 1 and the
            ' next line leaves.
            intP(4) = MsgBox("Enter Transition Length!", , _
                "Forgot to give Transition Length Particulars")
        End If
        If intP(4) = 1 Then Exit Sub

        strZ1 = Me.txtZ1.Text
        strZ2 = Me.txtZ2.Text
        strFI = txtFI.Text
        intK = 1
        ' File 1 stays open until one of the FileClose calls below, and each later Exit Sub closes
        ' it first.
        FileOpen(1, strFI, OpenMode.Input)
        ' Each value goes through txtV and Val, so a non-numeric entry becomes 0; intK ends one
        ' past the last value read.
        Do While Not EOF(1)
            Dim strtemp As String = Me.txtV.Text
            Input(1, strtemp)
            Me.txtV.Text = strtemp
            sngV(intK) = Val(Me.txtV.Text)
            Me.txtV.Text = ""
            intK = intK + 1
        Loop

        intK = intK - 1
        Me.lblK.Visible = True
        Me.txtK.Visible = True
        txtK.Text = Format$(intK, "###")
        intK9 = Val(Me.txtK9.Text)
        intL = Val(Me.txtL.Text)
        intOB = Val(Me.txtO.Text)
        ' Example: first station 5 gives intK9 = -4, so index 1 shows as station 5.
        intK9 = 1 - intK9
        sngSM = 0
        For intI = 1 To intK
            sngSM = sngSM + sngV(intI)
        Next intI
        ' sngM1 totals each versine times the number of stations after it, so sngC = intK -
        ' sngM1/sngSM is the versine-weighted mean index. Example: versines 10, 20, 10 give sngSM
        ' 40, sngM1 40 and sngC 2.
        sngS1 = 0
        sngM1 = 0
        For intI = 2 To intK
            sngS1 = sngS1 + sngV(intI - 1)
            sngM1 = sngM1 + sngS1
        Next intI

        sngC = intK - sngM1 / sngSM
        intN = Int(sngC)
        sngS2 = 0
        For intI = 1 To intN
            sngS2 = sngS2 + sngV(intI)
        Next intI
        sngS3 = 0
        sngM3 = 0
        For intI = 1 To intN - 1
            sngS3 = sngS3 + sngV(intI)
            sngM3 = sngM3 + sngS3
        Next intI
        strType = InputBox("Give Value of proposed Versine in mms", _
            "Want to redsign the Curve?")
        ' A cancelled or empty answer gives Val = 0 and ends the run.
        sngPV = Val(strType)
        If sngPV = 0 Then
            FileClose()
            Exit Sub
        End If
        strMethod = "Design as True Circular curve"
        ' Circular sets intP(1) or intP(2) when the fitted curve does not fit between the first
        ' and last stations.
        Circular()
        If intP(1) = 1 Then
            FileClose()
            Exit Sub
        End If
        If intP(2) = 1 Then
            FileClose()
            Exit Sub

        End If

        ' Slews depends on the proposed versines being set, and this first Max_Min_Slews shows the
        ' slews before the end slew is corrected.
        AssignVersine1()
        Slews()

        Max_Min_Slews()
        Correcting_Couple()
        ' intPart is 1 when Correcting_Couple found the end slew too large to correct.
        If intPart = 1 Then
            FileClose()
            Exit Sub
        End If
        If intOB > 0 Then Oblig_Pts()
        ' Rounding negates and rounds the slews and rebuilds sngV1 from them, so the second
        ' Max_Min_Slews shows the final values.
        Rounding()
        Max_Min_Slews()
        ' Largest change between neighbouring proposed versines from intK15 + 1 to intK16, the
        ' circular part after rounding.
        sngMaxvar = Math.Abs(sngV1(intK15 + 2) - sngV1(intK15 + 1))
        For intI = intK15 + 1 To intK16 - 1
            If (Math.Abs(sngV1(intI + 1) - sngV1(intI))) > sngMaxvar Then _
                sngMaxvar = Math.Abs(sngV1(intI + 1) - sngV1(intI))
        Next intI
        Me.lblN6.Enabled = True
        Me.lblN7.Enabled = True
        Me.lblN8.Enabled = True
        Me.lblN6.Text = "Designed as true Circular Curve"
        Me.lblN6.Visible = True
        Me.lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
        Me.lblN8.Text = Format$(sngMaxvar, "####")
        Me.txtV1.Text = Format$(sngPV, "###.#")
        Me.lblV1.Visible = True
        Me.txtV1.Visible = True

        FileClose()

        Me.btnGR1.Visible = True
        Me.btnGR1.Enabled = True
        Me.btnGR2.Visible = False
        Me.btnShow.Enabled = True
        Me.btnShow.Visible = True
        Me.btnFI1.Enabled = True
        Me.btnNext1.Visible = False
        ' Compute stays disabled until clear_all re-enables it.
        Me.btnCompute.Enabled = False
    End Sub

    Private Sub Circular()

        ' Both transitions get the same length, so sngP and sngQ are the same per-station rise of
        ' the ramps.
        intL1 = intL
        sngP = sngPV / intL
        sngQ = sngPV / intL1
        ' A trapezoid with plateau sngPV and ramps intL and intL1 has area sngPV·(sngL2 - (intL +
        ' intL1)/2). Setting this equal to the measured total sngSM gives this length.
        sngL2 = sngSM / sngPV + (intL + intL1) / 2
        ' With intL1 = intL this reduces to sngL2/2, the midpoint of the curve. Example: intL 4,
        ' sngPV 50 and sngSM 600 give sngL2 16 and sngCG 8.
        sngCG = (2.0 * (intL ^ 2 - intL1 ^ 2) + 3 * _
                  (sngL2 ^ 2 + intL1 ^ 2 - intL1 * sngL2 - intL ^ 2)) _
                  / (6 * sngL2 - 3 * (intL + intL1))
        ' Moves the curve so its centre falls on sngC. Example: sngC 20 with the numbers above
        ' gives 12, 16, 24 and 28, so intK14..intK17 are 12, 16, 24 and 29.
        sngK10 = sngC - sngCG
        sngK11 = sngK10 + intL
        sngK12 = sngK10 + sngL2 - intL1
        sngK13 = sngK10 + sngL2
        intK14 = Int(sngK10)
        intK15 = Int(sngK11)
        intK16 = Int(sngK12)
        intK17 = Int(sngK13 + 1)
        ' lblN8 then shows 1 - intK14, the number of stations missing before the first one.
        If intK14 < 1 Then
            intP(1) = MsgBox("Add stations before starting station, Revise first station number and re-run the program using Reset button", vbExclamation, _
              "The Calculated beginning of the curve is before the First station !")
            Me.lblN7.Text = "Number of stations to be Added before starting station"
            Me.lblN8.Text = 1 - intK14
            Me.lblN7.Visible = True
            Me.lblN8.Visible = True
            Me.btnCompute.Enabled = False
        End If
        ' Needs intK17 <= intK; otherwise lblN shows how many stations are missing at the end.
        If intK17 > intK Then
            intP(2) = MsgBox("Add stations after last station ,and re-run the program using Reset button", vbExclamation, _
              "The Calculated end of the curve is after the last station !")
            Me.lblN1.Text = "Number of stations to be Added after last station"
            Me.lblN.Text = intK17 - intK
            Me.lblN1.Visible = True
            Me.lblN.Visible = True
            Me.btnCompute.Enabled = False
        End If

    End Sub

    Private Sub btnVeShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeShow.Click
        ' Overwrites intK and sngV, the same arrays the compute uses.
        Read_ExVersines()
        Me.Grid2.Visible = True
        Me.Grid2.RowCount = 1
        Me.Grid1.Visible = False
        Me.btnGR1.Visible = True
        Me.btnGR2.Visible = False
        Me.btnShow.Visible = True
        Me.btnHide.Visible = False
        Me.Grid1.Left = 300
        Me.Grid2.Height = 450
        Me.Grid2.Width = 180
        intK9 = Val(Me.txtK9.Text)
        intK9 = 1 - intK9

        For intI = 1 To intK
            ' Station number paired with the measured versine, using the index-to-station mapping
            ' of intK9.
            Me.Grid2.Rows.Add(intI - intK9, sngV(intI))
        Next intI
        Me.btnVeShow.Visible = False
        Me.btnVeHide.Visible = True
        Me.btnVeHide.Enabled = True
        Me.btnCompute.Enabled = False
    End Sub

    Private Sub Read_ExVersines()
        ' Reads each value straight into sngV with no Val step, and leaves intK9 as typed; callers
        ' turn it into 1 minus that value.
        strFI = txtFI.Text
        intK = 1
        FileOpen(1, strFI, OpenMode.Input)
        Do While Not EOF(1)
            Input(1, sngV(intK))
            intK = intK + 1
        Loop
        intK = intK - 1
        Me.lblK.Visible = True
        Me.txtK.Visible = True
        txtK.Text = Format$(intK, "###")
        intK9 = Val(Me.txtK9.Text)
        intL = Val(Me.txtL.Text)
        FileClose(1)

    End Sub

    Private Sub btnGR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGR1.Click
        Me.Grid1.Visible = True
        Me.Grid1.RowCount = 1
        Me.Grid2.Visible = False
        Me.btnVeShow.Visible = True
        Me.btnVeHide.Visible = False
        Me.btnGR1.Visible = True
        Me.btnGR2.Visible = False
        Me.Grid1.Left = 400
        Me.Grid1.Height = 518
        Me.Grid1.Width = 270

        intK9 = Val(Me.txtK9.Text)
        intK9 = 1 - intK9
        For intI = 1 To intK
            ' Each row shows station, measured versine, proposed versine and slew.
            Grid1.Rows.Add((intI - intK9), sngV(intI), sngV1(intI), sngS(intI))

        Next intI

        btnGR2.Enabled = True
        btnGR2.Visible = True
        btnGR1.Visible = False
        btnCompute.Enabled = False
    End Sub

    Private Sub btnGR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGR2.Click
        Me.btnGR1.Visible = True
        Me.btnGR2.Visible = False
        Me.Grid1.Visible = False
        Me.btnVeShow.Enabled = True
    End Sub

    Private Sub AssignVersine1()
        Dim sng1, sngV2 As Single
        ' The 5 only makes the loop run at least once.
        sngV2 = 5
        ' Repeats until the proposed versines sum to within 0.1 mm of the measured total. sngPV is
        ' shifted on each pass by the excess of the sum, shared among the stations intK15+1 to
        ' intK17-1 that move with it, while sngP and sngQ keep the slopes set in Circular.
        Do While sngV2 > 0.1
            For intI = 1 To intK
                If intI <= intK14 Then
                    sngV1(intI) = 0
                ElseIf intI > intK14 And intI <= intK15 Then
                    ' This simplifies to sngP·(intI - sngK10). Example: sngK10 = 12.0 gives sngP
                    ' at station 13 and 2·sngP at station 14.
                    sngV1(intI) = (intK14 + 1 - sngK10) * sngP + sngP * _
                         (intI - (intK14 + 1))
                ElseIf intI > intK15 And intI <= intK16 Then
                    sngV1(intI) = sngPV
                ElseIf intI > intK16 And intI < intK17 Then
                    ' Falls from sngPV by sngQ for each station past sngK12, which reaches zero at
                    ' sngK13.
                    sngV1(intI) = sngPV - (intK16 + 1 - sngK12) * sngQ - _
                         (intI - (intK16 + 1)) * sngQ
                ElseIf intI >= intK17 Then
                    sngV1(intI) = 0
                End If
            Next intI
            sng1 = 0
            For intI = 1 To intK
                sng1 = sng1 + sngV1(intI)
            Next intI
            sngV2 = Math.Abs(sng1 - sngSM)
            sngPV = sngPV - (sng1 - sngSM) / (intK17 - 1 - intK15)
        Loop
    End Sub

    Private Sub Slews()
        For intI = 1 To intK
            ' sngA is proposed minus measured versine at each station.
            sngA(intI) = sngV1(intI) - sngV(intI)
        Next intI
        sngS(1) = 0
        sngS1 = 0
        sngH1 = 0
        ' Each slew is the running sum of running sums of sngA up to the station before. Example:
        ' sngA 1, -1, 0 gives 0, 1, 1 before doubling.
        For intI = 2 To intK
            sngS1 = sngS1 + sngA(intI - 1)
            sngH1 = sngH1 + sngS1
            sngS(intI) = sngH1
        Next intI
        For intI = 2 To intK
            ' Doubling gives 0, 2, 2 in that example; station 1 is always 0.
            sngS(intI) = sngS(intI) * 2
        Next intI
    End Sub

    ''' <summary>
    ''' Finds the largest and smallest slew, then the stations where they occur. With ties the last
    ''' match wins, and because of the ElseIf, a station equal to both sets only intStn1.
    ''' </summary>
    Private Sub Max_Min_Slews()
        sngSMAX = sngS(1)
        sngSMIN = sngS(1)
        For intI = 2 To intK
            If sngSMAX < sngS(intI) Then sngSMAX = sngS(intI)
            If sngSMIN > sngS(intI) Then sngSMIN = sngS(intI)
        Next intI
        For intI = 1 To intK
            If sngS(intI) = (sngSMAX) Then
                intStn1 = intI - intK9

            ElseIf sngS(intI) = (sngSMIN) Then
                intStn2 = intI - intK9

            End If
        Next intI
        Me.lblN3.Visible = True
        Me.lblN2.Visible = True
        Me.txtMaxSlew.Enabled = True
        Me.txtMaxSlew.Visible = True
        Me.txtMaxSlew.Text = Format$(sngSMAX, "####")
        Me.txtMinSlew.Enabled = True
        Me.txtMinSlew.Visible = True
        Me.txtMinSlew.Text = Format$(sngSMIN, "####")
        Me.txtStn1.Enabled = True
        Me.txtStn1.Visible = True
        Me.txtStn1.Text = Format$(intStn1, "####")
        Me.txtStn2.Enabled = True
        Me.txtStn2.Visible = True
        Me.txtStn2.Text = Format$(intStn2, "####")
    End Sub

    Private Sub Correcting_Couple()
        Dim intM As Integer = 0
        Dim intM1, intM3 As Integer
        Dim sng2 As Single
        intPart = 0
        ' intM is how many stations are shifted at each end of the curve. Example: intK14 12 and
        ' intK17 29 give Int(6.5) = 6 and intM3 = 42.
        intM = Int((intK17 - 1 - (intK14 + 1)) / 2 - 1)
        intM3 = intM * (intM + 1)
        ' Corrects only while half the end slew is at most 3·intM3, which is 126 in the example.
        ' Otherwise the loop is skipped and the message below appears.
        Do While (1 / 2 * Math.Abs(sngS(intK))) <= 3 * intM3

            Do While Math.Abs(sngS(intK)) >= 0.25
                ' Lowers the first intM proposed versines after intK14 by sng2 and raises their
                ' mirror stations by sng2, leaving the middle one unchanged. In the example,
                ' stations 13 to 18 go down and 20 to 25 go up. Slews is then recomputed and the
                ' step repeats until the end slew is under 0.25.
                sng2 = 1 / 2 * sngS(intK) / intM3
                For intM1 = 1 To intM
                    sngV1(intK14 + 1 + (intM1 - 1)) = _
                        sngV1(intK14 + 1 + (intM1 - 1)) - sng2
                    sngV1(intK14 + 1 + 2 * intM - (intM1 - 1)) = _
                        sngV1(intK14 + 1 + 2 * intM - (intM1 - 1)) + sng2

                Next intM1
                Slews()
            Loop
            ' Leaves after the first pass, so the outer Do works only as a test.
            Exit Sub
        Loop
        ' A dismissal with OK returns 1 into intPart, which stops btnCompute_Click.
        intPart = MsgBox("residual Slew is too excessive at the end of curve!", vbExclamation, _
               "Select another option!")
        If intPart = 1 Then Exit Sub

    End Sub

    Private Sub Rounding()
        For intI = 1 To intK - 1
            ' Negates each slew, then keeps half of the rounded value. Example: -12.3 becomes
            ' 12.3, Int(12.8) = 12, so 6 is kept. 7.5 becomes -7.5, Int(-7.0) = -7, so -3.5 is
            ' kept.
            sngS(intI) = -1 * sngS(intI)
            sngSS(intI) = 0.5 * Int(sngS(intI) + 0.5)
        Next intI
        ' Forces the last station's slew to zero.
        sngSS(intK) = 0
        sngS(intK) = 0
        For intI = 1 To intK - 1
            sngFS(intI) = sngSS(intI + 1) - sngSS(intI)
        Next intI
        For intI = 2 To intK
            ' Second difference of the half-slews; versines are rebuilt from the measured ones
            ' minus it, and station 1 keeps its measured versine.
            sngA(intI) = sngFS(intI) - sngFS(intI - 1)
        Next intI
        sngA(1) = 0
        For intI = 1 To intK
            sngV1(intI) = sngV(intI) - sngA(intI)
        Next intI
        sngTotslew = 0
        For intI = 1 To intK
            ' Final slews are the rounded negated values, and sngTotslew adds up their absolute
            ' sizes.
            sngS(intI) = 2 * sngSS(intI)
            sngTotslew = sngTotslew + Math.Abs(sngS(intI))
        Next intI
        txtTotslew.Text = sngTotslew
        lblN9.Visible = True
        txtTotslew.Visible = True

    End Sub

    ''' <summary>
    ''' Each obligatory station needs seven stations on both sides inside 1 to intK, because the
    ''' versine pass below reads from intAA - 7 to intAA + 7.
    ''' </summary>
    Private Sub Oblig_Pts()
        Dim intAA, intBB, intCC, intDD As Integer
        Dim sng1 As Single
        If intOB = 1 Then
            ' Turns the entered station number back into an array index. The slew limit is stored
            ' negated to match sngS before Rounding negates it.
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
            intAA = intO(intI)
            ' Only acts when the slew and the limit have the same sign or the limit is zero. A
            ' zero slew is skipped, and so is a slew no larger than its limit.
            If sngS(intAA) * sngO1(intI) >= 0 Then
                If sngS(intAA) = 0 Then
                    GoTo lb1
                Else
                    GoTo lb
                End If
lb:
                If (Math.Abs(sngS(intAA)) - Math.Abs(sngO1(intI))) > 0 Then
                   
                    ' Sets the slew at the station exactly to the limit and tapers the same change
                    ' over five stations on each side. Example: slew 30 and limit 10 give sng1 =
                    ' -2, so the station gets -20, its neighbours -19, -16, -11, -6 and -2.
                    sng1 = (sngS(intAA) - sngO1(intI)) / -10
                    sngS(intAA) = sngS(intAA) + sng1 * 10
                    sngS(intAA - 1) = sngS(intAA - 1) + sng1 * 9.5
                    sngS(intAA + 1) = sngS(intAA + 1) + sng1 * 9.5
                    sngS(intAA - 2) = sngS(intAA - 2) + sng1 * 8
                    sngS(intAA + 2) = sngS(intAA + 2) + sng1 * 8
                    sngS(intAA - 3) = sngS(intAA - 3) + sng1 * 5.5
                    sngS(intAA + 3) = sngS(intAA + 3) + sng1 * 5.5
                    sngS(intAA - 4) = sngS(intAA - 4) + sng1 * 3
                    sngS(intAA + 4) = sngS(intAA + 4) + sng1 * 3
                    sngS(intAA - 5) = sngS(intAA - 5) + sng1
                    sngS(intAA + 5) = sngS(intAA + 5) + sng1

                    ' Recomputes proposed versines for the 13 stations intAA - 6 to intAA + 6 from
                    ' the changed slews.
                    For intDD = 1 To 13
                        intBB = intAA - 7
                        intCC = intBB + intDD
                        sngV1(intCC) = sngV(intCC) - sngS(intCC) + _
                            (sngS(intCC - 1) + sngS(intCC + 1)) * 0.5


                    Next intDD

                End If

lb1:
            End If
        Next intI
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        clear_all()
    End Sub

    ''' <summary>
    ''' Returns the form to its state before a compute and clears the flags and chart series.
    ''' </summary>
    Private Sub clear_all()

        Me.lblK.Visible = False
        Me.txtFI2.Visible = False
        Me.lblN1.Visible = False
        Me.lblN2.Visible = False
        Me.lblN3.Visible = False
        Me.lblN4.Visible = False
        Me.lblN5.Visible = False
        Me.lblN6.Visible = False
        Me.lblN7.Visible = False
        Me.lblN8.Visible = False
        Me.lblN9.Visible = False
        Me.lblN.Visible = False
        Me.lblN7.Text = ""
        Me.lblN8.Text = ""
        Me.lblN.Text = ""
        Me.txtMaxSlew.Visible = False
        Me.txtMinSlew.Visible = False
        Me.txtStn1.Visible = False
        Me.txtStn1.Text = ""
        Me.txtStn2.Visible = False
        Me.txtStn2.Text = ""
        Me.txtK.Visible = False
        Me.txtK.Text = ""
        Me.txtV1.Visible = False
        Me.txtV1.Text = ""
        Me.txtTotslew.Visible = False
        Me.lblN9.Visible = False
        Me.lblV1.Visible = False

        For intI = 1 To 4
            intP(intI) = 0

        Next intI

        Chart1.Series("Ex Versines").Points.Clear()

        Chart1.Series("Prop. Versines").Points.Clear()

        Chart1.Series("Slews").Points.Clear()

        Chart1.ChartAreas("ChartArea1").AxisX.Interval = 2
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20
        Me.Grid1.Visible = False
        Me.Grid2.Visible = False
        Me.Chart1.Visible = False
        Me.btnVeShow.Visible = True
        Me.btnVeShow.Enabled = True
        Me.btnVeHide.Visible = False
        Me.btnGR1.Enabled = False
        Me.btnShow.Enabled = False
        Me.btnFI.Enabled = True
        Me.btnFI1.Enabled = False
        Me.btnNext1.Visible = True
        Me.btnNext1.Enabled = True
        Me.btnCompute.Enabled = True
        Me.Grid1.RowCount = 1

        ' Closes any file still open from an aborted run.
        FileClose()
    End Sub

    Private Sub btnVeHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeHide.Click
        Me.Grid2.Visible = False
        Me.btnVeShow.Visible = True
        Me.btnVeShow.Enabled = True
        Me.btnVeHide.Visible = False
        Me.btnCompute.Enabled = True
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Turns off Form2's opt7 option as this form closes.
        Form2.opt7.Enabled = False
        Form2.opt7.Checked = False
        Me.Close()
    End Sub

    Private Sub btnFI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFI1.Click

        ' A cancelled dialog writes nothing.
        If SFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        strFI1 = SFD1.FileName
        FileOpen(2, strFI1, OpenMode.Output)
        Print_Results()
        FileClose()
        strTamping = InputBox("Do You want Tamping Data?", _
              "Say Yes or No", "NO")
        ' An answer of "NO" in any case, or an empty answer, skips the tamping data.
        If UCase(strTamping) <> "NO" AndAlso strTamping <> "" Then
            SFD1.ShowDialog()
            strFI2 = SFD1.FileName
            FileOpen(3, strFI2, OpenMode.Output)
            Print_Tamping()
            FileClose()
        End If

    End Sub

    ''' <summary>
    ''' Writes to file 2, which the caller opens; the header comes first, then one row per station
    ''' with a text diagram.
    ''' </summary>
    Private Sub Print_Results()
        Print(2, TAB(5), "PWAY SECTION ", TAB(22), txtZ1.Text, _
                  TAB(40), "CURVE NO", TAB(52), txtZ2.Text)
        Print(2, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(2, TAB(5), strMethod)
        Print(2, TAB(5), "Transition Type-", TAB(22), strTr)
        Print(2, TAB(5), "Transition Length in Station Units -", TAB(45), intL)
        Print(2, TAB(5), "Total Slewing Effort in mms", TAB(33), txtTotslew.Text)
        Draw_line()
        Print(2, TAB(0), TAB(2), "STN NO.")
        Print(2, TAB(11), "V(E)")
        Print(2, TAB(21), "V(P)")
        Print(2, TAB(31), "SLEWS")
        Print(2, TAB(45), "VERSINE ")
        Print(2, TAB(55), "V(E) +")
        Print(2, TAB(65), "V(P) *")
        Print(2, TAB(45), "DIAGRAM")
        Print(2, TAB(2))
        Draw_line()
        Dim intA As Integer, intB As Integer, intC As Integer, sng As Single

        sng = sngV(1)
        For intI = 2 To intK
            If sng <= sngV(intI) Then sng = sngV(intI)
        Next intI


        ' Columns per mm of versine come from the largest measured versine: 2 up to 50, 4 up to
        ' 100, 8 above.
        If sng <= 50 Then
            intA = 2
        ElseIf sng <= 100 Then
            intA = 4
        Else : intA = 8
        End If

        For intI = 1 To intK
            Print(2, TAB(2), intI - intK9)
            Print(2, TAB(12), sngV(intI), TAB(22), _
                  sngV1(intI))
            Print(2, TAB(32), sngS(intI))
            ' Column 50 is the zero line. Example: with scale 4, a versine of 73 gives 50 +
            ' Int(18.25 + 0.5) = 68.
            intB = 50 + Int(sngV(intI) / intA + 0.5)
            intC = 50 + Int(sngV1(intI) / intA + 0.5)
            ' '+' marks measured, '*' proposed and '.' a shared or zero position; rows that fit
            ' none of these sign combinations get no marks.
            If intB < 50 And intC >= 50 Then
                If intC = 50 Then
                    Print(2, TAB(intB), "+", TAB(50), ".")
                Else
                    Print(2, TAB(intB), "+", TAB(50), "|", TAB(intC), "*")
                End If
            ElseIf intB > 50 And intC > 50 Then
                If intB = intC Then
                    Print(2, TAB(50), "|", TAB(intB), ".")
                ElseIf intB > intC Then
                    Print(2, TAB(50), "|", TAB(intC), "*", TAB(intB), "+")
                Else : Print(2, TAB(50), "|", TAB(intB), "+", TAB(intC), "*")
                End If
            ElseIf intB > 50 And intC = 50 Then
                Print(2, TAB(50), ".", TAB(intB), "+")
            ElseIf intB = 50 And intC > 50 Then
                Print(2, TAB(50), ".", TAB(intC), "*")
            ElseIf intB = 50 And intC = 50 Then
                Print(2, TAB(50), ".")
            End If
        Next intI
        Print(2)
        Draw_line()
        Print(2, TAB(10), "POSITIVE SLEWS OUTSIDE")
        Print(2)
        Draw_line()

        ' Closes every open file, so the caller's own FileClose has nothing left to close.
        FileClose()
        Me.lblN4.Enabled = True
        Me.lblN4.Visible = True
        Me.txtFI1.Enabled = True
        Me.txtFI1.Visible = True
        Me.txtFI1.Text = strFI1

    End Sub

    ''' <summary>
    ''' A rule of dashes from column 2 in file 2.
    ''' </summary>
    Private Sub Draw_line()
        Print(2, TAB(2), "-")
        For intI = 1 To 75
            Print(2, "-")
        Next
        Print(2, TAB(2))
    End Sub

    Private Sub Print_Tamping()
        ' Holds up to 300 stations and 20 sleeper positions.
        Dim sngB(300, 20) As Single

        Dim strDensity As String
        Dim intIP As Integer, intIT As Integer
       
        strDensity = InputBox("Give sleeper Density 1660/1540/1310 sleepers/km" _
            , "Sleeper Density ?", "1660")


        ' intIT is sleepers per station interval. Any other answer leaves it at 0, so no sleeper
        ' columns are computed or printed.
        If strDensity = "1660" Then
            intIT = 17
        ElseIf strDensity = "1540" Then
            intIT = 15
        ElseIf strDensity = "1310" Then
            intIT = 13

        End If

        For intI = 1 To intK
            sngB(intI, 1) = sngS(intI)
        Next intI

        For intI = 1 To intK
            For intIP = 2 To intIT - 1
                ' Linear interpolation between this station's slew and the next one's, rounded.
                ' Example: 10 and 27 with intIT 17 give 11 at sleeper 2.
                sngB(intI, intIP) = sngS(intI) - ((intIP - 1) * _
                (sngS(intI) - sngS(intI + 1))) / intIT
                sngB(intI, intIP) = Int(sngB(intI, intIP) + 0.5)

            Next intIP
        Next intI

        Print(3, TAB(5), "PWAY SECTION NO", TAB(22), strZ1, _
                             TAB(40), "CURVE NO", TAB(57), strZ2)
        Print(3, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(3)
        Print(3, TAB(20), "DATA FOR DESIGN TAMPING")
        Print(3, TAB(5), strMethod)
        Print(3, TAB(2), "-")
        Call Short_line()

        Print(3, TAB(2), "STN NO", TAB(20), "DESIGNED SLEWS AT SLEEPER NO")
        ' Only odd sleeper numbers are printed, at column 5 + 3·sleeper.
        For intIP = 1 To intIT - 1 Step 2
            Print(3, TAB(5 + intIP * 3), intIP)

        Next intIP
        Print(3)
        Call Short_line()

        For intI = 1 To intK
            Print(3, TAB(2), intI - intK9)
            For intIP = 1 To intIT - 1 Step 2

                Print(3, TAB(5 + intIP * 3), sngB(intI, intIP))

            Next intIP

        Next intI
        Print(3, TAB(2), "-")
        Call Short_line()
        Print(3)
        Print(3, TAB(2), "   Sleeper no 1 is assumed to coincide with the ")
        Print(3, TAB(2), " -leading station no of the half chord ")
        Me.lblN5.Enabled = True
        Me.lblN5.Visible = True
        Me.txtFI2.Enabled = True
        Me.txtFI2.Visible = True
        Me.txtFI2.Text = strFI2
    End Sub


    ''' <summary>
    ''' The shorter dash rule used for file 3.
    ''' </summary>
    Sub Short_line()
        Print(3, TAB(2), "-")
        For intI = 1 To 55
            Print(3, "-")
        Next
        Print(3, TAB(2))
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call CaptureScreen()
        PDG1.PrinterSettings = PrintDocument1.PrinterSettings
        If PDG1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PDG1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        ' The bitmap has the form's size and is copied from the screen at the form's location, so
        ' anything covering the form is captured too.
        If Memoryimage IsNot Nothing Then Memoryimage.Dispose()
        Memoryimage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(Memoryimage)
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub

    Private Sub printDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Needs CaptureScreen to have run first, as btnPrint_Click does.
        e.Graphics.DrawImage(Memoryimage, 0, 0)
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.btnShow.Visible = False
        Me.btnHide.Visible = True
        Me.Grid1.Visible = False
        Me.btnGR1.Visible = True
        Me.btnGR1.Enabled = True
        Me.btnGR2.Visible = False
        Me.btnGR2.Enabled = False
        Me.Grid2.Visible = False
        Me.btnVeShow.Enabled = True
        Me.btnVeHide.Enabled = False
        Dim sng1 As Single
        Dim intA1, intB1, intA2 As Integer
        Chart1.Series("Ex Versines").Points.Clear()

        Chart1.Series("Prop. Versines").Points.Clear()

        Chart1.Series("Slews").Points.Clear()

        Chart1.ChartAreas("ChartArea1").AxisX.Interval = 2
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20
        sng1 = sngV(1)
        For intI = 2 To intK
            If sng1 < sngV(intI) Then sng1 = sngV(intI)
        Next intI
        intA1 = 0
        intA2 = 0
        ' MsgBox returns 6 for Yes, and only then is the slews series plotted.
        intA1 = MsgBox("Default Chart is for Ve,Vp and Slew", MsgBoxStyle.YesNo, "Click No if you want Chart for Ve and Vp only")
        Me.lblN6.Visible = False
        Chart1.Visible = True
        Me.Chart1.Left = 0
        Me.Chart1.Top = 75
        Me.Chart1.Width = 800
        Me.Chart1.Height = 550

        Dim sngSS1 As Single = Math.Abs(sngSMAX) + Math.Abs(sngSMIN)
        ' One X label for about every 25 stations, and at least 1. Example: 60 stations give
        ' Int(2.9) = 2.
        Dim intB2 As Integer = Int(intK / 25 + 0.5)
        
        If intB2 < 1 Then intB2 = 1

        ' The Y interval is 10·Int(x/200 + 0.5), with a minimum of 20. x is the largest versine on
        ' No and the slew range otherwise. Example: 700 gives 40.
        If intA1 = 6 Then
            intA2 = 10 * Int(sngSS1 / 200 + 0.5)
        Else : intA2 = 10 * Int(sng1 / 200 + 0.5)
        End If

        If intA2 < 20 Then intA2 = 20
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = intB2
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = intA2

        For intI = 1 To intK
            Chart1.Series("Ex Versines").Points.AddXY(intI - intK9, sngV(intI))
            Chart1.Series("Prop. Versines").Points.AddXY(intI - intK9, sngV1(intI))

            If intA1 = 6 Then
                Chart1.Series("Slews").Points.AddXY(intI - intK9, sngS(intI))
            End If

        Next intI
        Chart1.Visible = True
        Me.btnHide.Visible = True
        Me.btnHide.Enabled = True

    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        Me.btnShow.Visible = True
        Me.btnHide.Visible = False
        Me.btnShow.Enabled = True
        Me.lblN6.Visible = True
        Me.Chart1.Visible = False
    End Sub

   
   
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Shows the current date and time on each timer tick.
        Me.lblTime.Text = Date.Now
    End Sub
End Class
