' Form2 judges whether a railway curve needs realignment and computes proposed versines and slews
' for it. Every method shares form-level arrays indexed from 1 to intK: sngV holds the existing
' versines, sngV1 the proposed ones, sngV3 the designed reference and sngS the slews. The Need
' button runs Calculate_OCC, then Designed_Versines, then check_Need, and each step depends on the
' one before it. Compound must set sngPRV, intN1 and the transition stations intK14..intK17 before
' assignversine2 and the other methods read them. average and Part_Curve smooth the versines by
' repeated three-point averaging, and the user decides after each round whether to run another.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Public Sub Rounding()
        ' Negates the slews and halves them, rounding to the nearest 0.5. For example, a slew of
        ' -3.4 becomes 3.4, Int(3.9) gives 3, and 0.5 * 3 gives 1.5.
        For intI = 1 To intK - 1
            sngS(intI) = -1 * sngS(intI)
            sngSS(intI) = 0.5 * Int(sngS(intI) + 0.5)
        Next intI
        ' The last station is pinned to zero slew, so the curve ends on the existing track.
        sngSS(intK) = 0
        sngS(intK) = 0
        For intI = 1 To intK - 1
            sngFS(intI) = sngSS(intI + 1) - sngSS(intI)
        Next intI
        ' sngA is the second difference of the halved slews, so the proposed versine is the
        ' existing versine minus that curvature change.
        For intI = 2 To intK
            sngA(intI) = sngFS(intI) - sngFS(intI - 1)
        Next intI
        sngA(1) = 0
        For intI = 1 To intK
            sngV1(intI) = sngV(intI) - sngA(intI)
        Next intI

        sngTotslew = 0
        For intI = 1 To intK
            ' Doubling undoes the halving above, so the stored slews are rounded to whole units.
            sngS(intI) = 2 * sngSS(intI)
            sngTotslew = sngTotslew + Math.Abs(sngS(intI))
        Next intI
        Me.txtTotslew.Text = sngTotslew
        Me.lblN9.Visible = True
        Me.txtTotslew.Visible = True
    End Sub
    Public Sub Calculate_OCC()

        Read_ExVersines()
        intOB = Val(txtO.Text)
        ' Flips intK9 between a value and one minus that value, so each call reverses the previous
        ' one.
        intK9 = 1 - intK9
        sngSM = 0
        For intI = 1 To intK
            sngSM = sngSM + sngV(intI)
        Next intI
        sngS1 = 0 : sngM1 = 0
        ' sngS1 is the running sum of versines before station i, and sngM1 accumulates those sums
        ' into a second summation.
        For intI = 2 To intK
            sngS1 = sngS1 + sngV(intI - 1)
            sngM1 = sngM1 + sngS1
        Next intI
        ' sngC is the fractional station of the versine centroid. For versines 10, 10, 10: sngSM
        ' is 30, sngM1 is 30, so sngC is 3 - 1 = 2.
        sngC = intK - sngM1 / sngSM
        intN = Int(sngC)
        sngS2 = 0
        For intI = 1 To intN
            sngS2 = sngS2 + sngV(intI)
        Next intI
        sngS3 = 0 : sngM3 = 0
        For intI = 1 To intN - 1
            sngS3 = sngS3 + sngV(intI)
            sngM3 = sngM3 + sngS3
        Next intI
        ' Interpolates the second summation linearly at the fractional station sngC. In the 10,
        ' 10, 10 example, intN is 2, sngS2 is 20, sngM3 is 10, so sngOCC is 2 * (10 + 0) = 20.
        sngOCC = 2 * (sngM3 + (sngC - intN) * sngS2)

    End Sub
    Private Sub Designed_Versines()
        ' The starting values differ by more than 10, so the loop body always runs at least once.
        sngSMAX1 = 250 : sngSMIN1 = 50
        Do While Math.Abs(sngSMAX1 - sngSMIN1) > 10
            Circular()
            ' Compound sets these flags from the MsgBox result, which is 1 for OK, when the curve
            ' would start before the first station or end after the last.
            If intP(10) = 1 Or intP(11) = 1 Then
                more_curlen() : FileClose(1) : Exit Sub
            End If
            AssignVersine1()
            slews() : Max_min_slews()
            sngSMAX1 = Math.Abs(sngSMAX)
            sngSMIN1 = Math.Abs(sngSMIN)
            ' Shifts sngOCC by the mean of the extreme slews, so the next pass brings the maximum
            ' and minimum slew magnitudes within 10 of each other.
            sngOCC = sngOCC - 0.5 * (sngSMAX + sngSMIN)
            Circular()
        Loop

        Rounding()
        For intI = 1 To intK
            ' sngV3 keeps the designed versines as the reference that Cum_existing and
            ' cum_Proposed compare against.
            sngV3(intI) = sngV1(intI)
        Next intI
        Me.lblN3.Visible = False : Me.lblN2.Visible = False
        Me.lblN9.Visible = False
        Me.txtStn1.Visible = False : Me.txtStn2.Visible = False
        Me.txtMaxSlew.Visible = False
        Me.txtMinSlew.Visible = False : Me.txtTotslew.Visible = False
    End Sub

    Private Sub btnGR1_Click(sender As Object, e As EventArgs) Handles btnGR1.Click
        Grid1.Visible = True
        ' Drops the previous rows before the listing is rebuilt.
        Grid1.RowCount = 1
        btnGR1.Visible = False
        btnGR1.Enabled = False
        btnGR2.Visible = True
        btnGR2.Enabled = True
        Grid2.Visible = False
        btnVeShow.Enabled = True
        btnVeHide.Enabled = False
        btnShow.Visible = True
        btnHide.Visible = False
        Grid1.Left = 40
        Grid1.Top = 100
        Grid1.Height = 412
        Grid1.Width = 270
        intK9 = Val(txtK9.Text)
        ' Each row shows intI - intK9, which is intI plus the txtK9 value minus 1. With txtK9 = 5,
        ' row 1 is labelled 5.
        intK9 = 1 - intK9
        For intI = 1 To intK
            Grid1.Rows.Add(intI - intK9, sngV(intI), sngV1(intI), sngS(intI))
        Next intI
        Me.btnCompute.Enabled = False
        Me.lblCum1.Visible = False
        Me.lblCum2.Visible = False
        Me.lblCum3.Visible = False
        Me.lblCum4.Visible = False
        Me.lblCum5.Visible = False
        Me.lblCum6.Visible = False
        Me.lblCum7.Visible = False
    End Sub

    Private Sub btnGR2_Click(sender As Object, e As EventArgs) Handles btnGR2.Click
        Me.btnGR1.Visible = True
        Me.btnGR1.Enabled = True
        Me.btnGR2.Visible = False
        Me.btnGR2.Enabled = False
        Me.Grid1.Visible = False
        Me.lblCum1.Visible = True
        Me.lblCum2.Visible = True
        Me.lblCum3.Visible = True
        Me.lblCum4.Visible = True
        Me.lblCum5.Visible = True
        Me.lblCum6.Visible = True
        Me.lblCum7.Visible = True
    End Sub

    Private Sub btnNeed_Click(sender As Object, e As EventArgs) Handles btnNeed.Click
        intP(4) = 0
        ' An empty transition length shows a message, and its OK result of 1 stops the whole run.
        If txtL.Text = ("") Then intP(4) = (MsgBox("Enter Transition Length!", , "Forgot to give Transition Length Particulars"))
        If intP(4) = 1 Then Exit Sub
        Calculate_OCC()
        Designed_Versines()
        check_Need()
    End Sub
    Private Sub check_Need()
        Dim sngIn(300) As Single, sngAVG As Single, sngpg As Single
        ' Speeds under 50 match none of the branches below, so sngTrmx keeps its default of 0.
        strP40 = InputBox("give the Sectional Speed in km/hr", "Select Speed !", 100)
        If Not IsNumeric(strP40) Then FileClose() : Exit Sub
        intP50 = strP40
        sngAVG = 0
        ' Averages the versines from intK15 to intK16, the stretch between the two transitions.
        For intI = intK15 To intK16
            sngAVG = sngAVG + sngV(intI)
        Next intI
        sngAVG = sngAVG / (intK16 - intK15 + 1)
        ' The permissible variation is a quarter of the average versine, rounded, with a floor set
        ' by the speed. For example, an average of 48 gives Int(12.5) = 12, and at 100 km/h that
        ' is raised to 15.
        Dim sngTr1 As Single = Int(0.25 * sngAVG + 0.5), sngTrmx As Single
        If (intP50 >= 120) Then
            If (sngTr1 > 10) Then sngTrmx = Int(0.25 * sngAVG + 0.5) Else sngTrmx = 10
        End If

        If (intP50 < 120 And intP50 >= 80) Then
            If (sngTr1 > 15) Then sngTrmx = Int(0.25 * sngAVG + 0.5) Else sngTrmx = 15
        End If

        If (intP50 < 80 And intP50 >= 50) Then
            If (sngTr1 > 40) Then sngTrmx = Int(0.25 * sngAVG + 0.5) Else sngTrmx = 40
        End If

        Dim intN As Integer = 0
        For intI = 1 To intK - 1
            sngIn(intI) = sngV(intI + 1) - sngV(intI)
            If Math.Abs(sngIn(intI)) > sngTrmx Then intN = intN + 1
        Next intI
        ' The count covers intK - 1 station pairs but is divided by intK.
        sngpg = intN / intK * 100
        txtSpeed.Text = Format(intP50, "###")
        txtVar.Text = Format(sngTrmx, "##")
        txtNum.Text = Format(sngpg, "###.#")
        Me.lblSpeed.Visible = True
        Me.lblNum.Visible = True
        Me.txtSpeed.Visible = True
        Me.txtVar.Visible = True
        Me.txtNum.Visible = True
        If sngpg < 20 Then
            intP30 = (MsgBox("Percentage Number of Stations with variation in excess of Permissible is less than 20", , " Realignment of curve is not requird !"))
        Else
            intP30 = (MsgBox("Percentage Number of Stations with variation in excess of Permissible is more than 20", , " Realignment of curve is requird!"))
        End If
        btnCompute.Enabled = True
        FileClose()
    End Sub
    Public Sub assignversine2()
        Dim n As Integer

        ' Fills the first arc. Stations up to intK14 get zero, the entry transition rises by sngP
        ' per station, and the rest of the arc holds sngPRV(1).
        For intI = 1 To intN1(1) - 1
            If intI <= intK14 Then
                sngV1(intI) = 0
            ElseIf (intI > intK14 And intI <= intK15) Then
                sngV1(intI) = ((intK14 + 1 - sngK10) * sngP) + (sngP * (intI - (intK14 + 1)))
            ElseIf intI > intK15 Then
                sngV1(intI) = sngPRV(1)
            End If
        Next intI
        ' Each junction between arcs gets the mean of the two arc versines. Compound already sets
        ' the junction at intN1(intNB - 1).
        sngV1(intN1(1)) = (sngPRV(1) + sngPRV(2)) / 2
        For n = 2 To intNB - 1
            For intI = intN1(n - 1) + 1 To intN1(n) - 1
                sngV1(intI) = sngPRV(n)
            Next intI
            If n <> intNB - 1 Then
                sngV1(intN1(n)) = (sngPRV(n) + sngPRV(n + 1)) / 2
            End If
        Next n
        ' Fills the last arc. It holds sngPRV(intNB) up to intK16, falls by sngQ per station
        ' through the exit transition, and is zero from intK17 on.
        For intI = intN1(intNB - 1) + 1 To intK
            If intI <= intK16 Then
                sngV1(intI) = sngPRV(intNB)
            ElseIf (intI > intK16 And intI < intK17) Then
                sngV1(intI) = (sngPRV(intNB) - ((intK16 + 1 - sngK12) * sngQ) - ((intI - (intK16 + 1)) * sngQ))
            ElseIf intI >= intK17 Then
                sngV1(intI) = 0
            End If
        Next intI
        Dim sngDif As Single
        For n = 1 To intNB - 1
            ' For a step between arcs greater than 20 and at most 40, the change is spread over
            ' three stations. For example, 100 to 130 gives 107.5, 115 and 122.5.
            If (sngPRV(n + 1) - sngPRV(n) > 20 And sngPRV(n + 1) - sngPRV(n) <= 40) Then
                sngDif = sngPRV(n + 1) - sngPRV(n)
                sngV1(intN1(n) - 1) = sngV1(intN1(n)) - (sngDif / 4)
                sngV1(intN1(n) + 1) = sngV1(intN1(n)) + (sngDif / 4)
            ElseIf (sngPRV(n) - sngPRV(n + 1) > 20 And sngPRV(n) - sngPRV(n + 1) <= 40) Then
                sngDif = sngPRV(n) - sngPRV(n + 1)
                sngV1(intN1(n) - 1) = sngV1(intN1(n)) + (sngDif / 4)
                sngV1(intN1(n) + 1) = sngV1(intN1(n)) - (sngDif / 4)
            End If

        Next

        For n = 1 To intNB - 1
            ' For a step greater than 40 and at most 90, the change is spread over five stations.
            ' For example, 100 to 160 gives 110, 120, 130, 140 and 150. Steps of 20 or less, or
            ' over 90, are left as they are.
            If (sngPRV(n + 1) - sngPRV(n) > 40 And sngPRV(n + 1) - sngPRV(n) <= 90) Then
                sngDif = sngPRV(n + 1) - sngPRV(n)
                sngV1(intN1(n) - 1) = sngV1(intN1(n)) - (sngDif / 6)
                sngV1(intN1(n) + 1) = sngV1(intN1(n)) + (sngDif / 6)
                sngV1(intN1(n) - 2) = sngV1(intN1(n)) - (sngDif / 3)
                sngV1(intN1(n) + 2) = sngV1(intN1(n)) + (sngDif / 3)
            ElseIf (sngPRV(n) - sngPRV(n + 1) > 40 And sngPRV(n) - sngPRV(n + 1) <= 90) Then
                sngDif = sngPRV(n) - sngPRV(n + 1)
                sngV1(intN1(n) - 1) = sngV1(intN1(n)) + (sngDif / 6)
                sngV1(intN1(n) + 1) = sngV1(intN1(n)) - (sngDif / 6)
                sngV1(intN1(n) - 2) = sngV1(intN1(n)) + (sngDif / 3)
                sngV1(intN1(n) + 2) = sngV1(intN1(n)) - (sngDif / 3)
            End If
        Next
    End Sub
    Public Sub Compound()
        Dim sngS1 As Single, sngS2 As Single, sngSum As Single, sngSD As Single, sngSDV As Single, intJ As Integer
        ' These locals hide the same-named names used by Rounding and Calculate_OCC, which are
        ' left untouched. Their size of 5 limits intNB - 1 to 5.
        Dim sngS(5) As Single, sngSS(5) As Single
        sngS(1) = 0 : sngSS(1) = 0
        For intI = 1 To intN1(1) - 1
            sngS(1) = sngS(1) + sngV(intI)
            sngSS(1) = sngSS(1) + sngS(1)
        Next intI
        sngS1 = sngS(1)
        sngS2 = sngSS(1)
        ' The first arc versine is the smaller root of a quadratic built from the first and second
        ' summations and the transition length intL.
        sngPRV(1) = ((8 * sngS2) - (4 * sngS1) - System.Math.Sqrt((8 * sngS2 - 4 * sngS1) ^ 2 - ((16 * ((intL ^ 2 - 4) / 3 + 1)) * sngS1 ^ 2))) / (2 * ((intL ^ 2 - 4) / 3 + 1))
        sngSD = sngS(1) + sngPRV(1) / 2
        For intI = 2 To intNB - 1
            sngS(intI) = 0 : sngSS(intI) = 0
            For intJ = 1 To intN1(intI) - 1
                sngS(intI) = sngS(intI) + sngV(intJ)
                sngSS(intI) = sngSS(intI) + sngS(intI)
            Next intJ
            ' Each middle arc versine comes from the rise in the second summation across its span,
            ' after removing what the versine total sngSD so far contributes. sngSD then grows by
            ' this arc's versine times its length.
            sngPRV(intI) = (((2 * sngSS(intI)) - (2 * sngSS(intI - 1)) - (2 * (intN1(intI) - intN1(intI - 1)) * sngSD)) / (((intN1(intI) - intN1(intI - 1)) ^ 2)))
            sngSD = sngSD + sngPRV(intI) * (intN1(intI) - intN1(intI - 1))
        Next intI
        ' The last arc uses sngSM and sngC from Calculate_OCC, so that method must run first.
        ' sngSDV is the versine total still unassigned.
        sngSum = (2 * sngSS(intNB - 1)) - (2 * sngSM * (intN1(intNB - 1) - sngC))
        sngSDV = sngSM - sngSD
        sngPRV(intNB) = (sngSum - System.Math.Sqrt((sngSum ^ 2) - (sngSDV ^ 2 * (intL ^ 2 - 4) / 3))) / ((intL ^ 2 - 4) / 6)
        sngQ = sngPRV(intNB) / intL1
        sngV1(intN1(intNB - 1)) = (sngPRV(intNB - 1) + sngPRV(intNB)) / 2
        sngP = sngPRV(1) / intL
        ' sngK10 is the fractional start of the entry transition, and sngK13 is the fractional end
        ' of the exit transition. The Int values intK14..intK17 bound the transitions and the
        ' circular part used elsewhere.
        sngK10 = intN1(1) - ((sngS1 + (sngPRV(1) / 2)) / sngPRV(1)) - (intL / 2)
        sngK11 = sngK10 + intL
        intK14 = Int(sngK10)
        intK15 = Int(sngK11)
        sngK13 = intN1(intNB - 1) + (sngSDV / sngPRV(intNB)) + (intL1 / 2)
        sngK12 = sngK13 - intL1
        intK16 = Int(sngK12)
        intK17 = Int(sngK13 + 1)

        ' If the curve would begin before station 1, this shows the number of stations to add, 1 -
        ' intK14, and disables Compute.
        If intK14 < 1 Then intP(10) = (MsgBox("Add stations before starting station, Revise first station number and re-run the program using Reset button", vbExclamation, "The Calculated beginning of the curve is before the First station !")) : lblN7.Text = "Number of stations to be Added before starting station" : lblN8.Text = 1 - intK14 : lblN7.Visible = True : lblN8.Visible = True : Me.btnCompute.Enabled = False
        If intK17 > intK Then intP(11) = (MsgBox("Add stations after last station ,and re-run the program using Reset button", vbExclamation, "The Calculated end of the curve is after the last station !")) : lblN7.Text = "Number of stations to be Added after last station" : lblN8.Text = intK17 - intK : lblN7.Visible = True : lblN8.Visible = True : Me.btnCompute.Enabled = False
    End Sub
    Public Sub average()
        Dim sngSV As Single, sngSP As Single, sngAVGS As Single, str100 As Integer
        For intI = 1 To intK : sngV2(intI) = sngV(intI) : Next intI
        str100 = 6
        ' MsgBox returns 6 for Yes, so the loop repeats while the user asks for another round.
        Do While str100 = 6
            sngSP = 8
            Do While Math.Abs(sngSP) >= 6
                For intI = 2 To intK - 1
                    ' Three-point moving average over the interior. The end stations of sngV1 are
                    ' not set here.
                    sngV1(intI) = (sngV2(intI - 1) + sngV2(intI) + sngV2(intI + 1)) / 3
                Next intI
                sngSV = 0
                For intI = 1 To intK
                    sngSV = sngSV + sngV1(intI)
                Next intI
                ' Spreads the gain in the versine total evenly over the interior stations, so the
                ' total stays equal to sngSM.
                sngSP = sngSV - sngSM
                sngAVGS = sngSP / (intK - 2)
                For intI = 2 To (intK - 1)
                    sngV1(intI) = sngV1(intI) - sngAVGS
                Next intI
                sngSP = sngSP - sngAVGS * (intK - 2)
            Loop
            slews()
            Correcting_couple()
            If intPart = 1 Then Reset() : Exit Sub
            If intOB > 0 Then Oblig_pts()
            ' Rounding rebuilds sngV1 from sngV and the rounded slews, and that version is what
            ' feeds the next round.
            Rounding()
            Max_min_slews()
            sngMaxvar = Math.Abs(sngV1(intK15 + 2) - sngV1(intK15 + 1))
            For intI = intK15 + 1 To (intK16 - 1)
                If (Math.Abs(sngV1(intI + 1) - sngV1(intI))) > sngMaxvar Then sngMaxvar = Math.Abs(sngV1(intI + 1) - sngV1(intI))
            Next intI
            lblN6.Visible = True : lblN7.Visible = True : lblN8.Visible = True
            lblN6.Text = "Realigned by Averaging method"
            lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
            lblN8.Text = Format(sngMaxvar, "####")
            ' Widens the range to all stations, so the percentage statistics cover the whole
            ' curve.
            intK14 = 1
            intK17 = intK
            Cum_existing() 'percentage variation for existing versines
            cum_Proposed() 'percentage variation for Proposed versines
            str100 = MsgBox("One more round of iteration Yes/No ?", MsgBoxStyle.YesNo, "Want to Continue?")
            If str100 = 6 Then
                For intI = 2 To intK - 1
                    sngV2(intI) = sngV1(intI)
                Next intI
            End If
        Loop

        Max_min_slews()
    End Sub
    Private Sub Part_Curve()
        intK31 = Val(txtN1.Text)
        intK32 = Val(txtN2.Text)
        ' Converts station numbers to array indices. With intK9 set to 1 minus the first station,
        ' as in btnGR1_Click, station 8 maps to index 4 when the first station is 5.
        intK31 = intK31 + intK9
        intK32 = intK32 + intK9
        Dim sngSV As Single, sngSP As Single, sngAVGS As Single
        Dim objSum As Object
        Dim intAns As Integer, intMore As Integer
        For intI = 1 To intK31 - 1
            sngV1(intI) = sngV(intI)
        Next intI
        objSum = 0
        For intI = intK31 To intK32
            objSum = objSum + sngV(intI)
        Next intI
        ' The default method replaces the chosen stretch with its mean versine. Stations outside
        ' it keep their existing values.
        For intI = intK31 To intK32
            sngV1(intI) = objSum / (intK32 - intK31 + 1)
        Next intI
        For intI = intK32 + 1 To intK
            sngV1(intI) = sngV(intI)
        Next intI
        sngSV = 0
        For intI = 1 To intK
            sngSV = sngSV + sngV1(intI)
        Next intI
        sngSP = sngSV - sngSM
        sngAVGS = sngSP / (intK32 - intK31 + 1)
        For intI = intK31 To intK32
            sngV1(intI) = sngV1(intI) - sngAVGS
        Next intI
        slews()
        Correcting_couple()
        If intPart <> 1 Then
            Rounding()
            Max_min_slews()
            Part_Curve1()
        End If
        intAns = MsgBox("If slews/Residual Slew by default method are considered excessive then Do you want to try with successive averaging method?", MsgBoxStyle.YesNo, "Try iterative averaging method?")
        If intAns = 6 Then
            For intI = intK31 To intK32
                sngV2(intI) = sngV(intI)
            Next intI
            ' The end stations of the stretch start from their existing versines, and only the
            ' stations between them are averaged.
            sngV1(intK31) = sngV2(intK31)
            sngV1(intK32) = sngV2(intK32)
            intMore = 6
            Do While intMore = 6
                For intI = intK31 + 1 To intK32 - 1
                    sngV1(intI) = (sngV2(intI - 1) + sngV2(intI) + sngV2(intI + 1)) / 3
                Next intI
                sngSV = 0
                For intI = 1 To intK
                    sngSV = sngSV + sngV1(intI)
                Next intI
                sngSP = sngSV - sngSM
                ' The correction for the versine total is spread over the whole stretch, ends
                ' included.
                sngAVGS = sngSP / (intK32 - intK31 + 1)
                For intI = intK31 To intK32
                    sngV1(intI) = sngV1(intI) - sngAVGS
                Next intI
                slews()
                Correcting_couple()
                If intPart = 1 Then Exit Sub
                Rounding()
                Max_min_slews()
                Part_Curve1()
                intMore = MsgBox("Do you want one more iteration?", MsgBoxStyle.YesNo, "Continue with further iterations?")
                For intI = intK31 To intK32
                    sngV2(intI) = sngV1(intI)
                Next intI
            Loop
        End If
    End Sub
    Private Sub Part_Curve1()
        ' Finds the largest station-to-station change in the realigned stretch. The starting value
        ' is the pair after intK31.
        sngMaxvar = Math.Abs(sngV1(intK31 + 2) - sngV1(intK31 + 1))
        For intI = intK31 + 1 To (intK32 - 1)
            If (Math.Abs(sngV1(intI + 1) - sngV1(intI))) > sngMaxvar Then sngMaxvar = Math.Abs(sngV1(intI + 1) - sngV1(intI))
        Next intI
        lblN6.Visible = True : lblN7.Visible = True : lblN8.Visible = True
        lblN6.Text = "Realigned by Averaging method"
        lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
        lblN8.Text = Format(sngMaxvar, "####")
        intK14 = 1
        intK17 = intK
        Cum_existing()
        cum_Proposed()
        Max_min_slews()
    End Sub
    Private Sub Cum_existing()
        intPer4 = 0 : intPer5 = 0
        For intI = intK14 To intK17
            ' Counts the stations whose existing versine lies within 4 mm and within 5 mm of the
            ' designed versine. For example, 15 of 20 stations gives 75.00.
            If Math.Abs(sngV3(intI) - sngV(intI)) <= 4 Then intPer4 = intPer4 + 1
            If Math.Abs(sngV3(intI) - sngV(intI)) <= 5 Then intPer5 = intPer5 + 1
        Next intI
        sngPer4 = intPer4 * 100 / (intK17 - intK14 + 1)
        sngPer5 = intPer5 * 100 / (intK17 - intK14 + 1)
        lblCum1.Visible = True
        lblCum2.Visible = True
        lblCum3.Visible = True
        lblCum4.Visible = True
        lblCum3.Text = Format(sngPer4, "###.##")
        lblCum4.Text = Format(sngPer5, "###.##")
    End Sub
    Private Sub cum_Proposed()
        intPer41 = 0 : intPer51 = 0
        For intI = intK14 To intK17
            ' The same test as Cum_existing, but applied to the proposed versines sngV1.
            If Math.Abs(sngV3(intI) - sngV1(intI)) <= 4 Then intPer41 = intPer41 + 1
            If Math.Abs(sngV3(intI) - sngV1(intI)) <= 5 Then intPer51 = intPer51 + 1
        Next intI
        sngPer41 = intPer41 * 100 / (intK17 - intK14 + 1)
        sngPer51 = intPer51 * 100 / (intK17 - intK14 + 1)
        For intI = 4 To 6
            lblCum5.Visible = True
            lblCum6.Visible = True
            lblCum7.Visible = True
        Next intI
        lblCum6.Text = Format(sngPer41, "###.##")
        lblCum7.Text = Format(sngPer51, "###.##")
    End Sub
End Class
