' Builds a proposed versine list for a curve from the measured one and reports how it compares,
' using two methods. Part_Curve averages a chosen stretch of stations, with optional repeated
' three-point smoothing. Restricted_Slews eases the largest versine jump until the extreme slew
' reaches a limit the user gives. Both write sngV1 from sngV, then call slews and
' Correcting_couple, and report through Max_min_slews, Cum_existing and cum_Proposed. They share
' form-level state: the station bounds, the sum target sngSM and the flag intPart. clear_all
' resets the form, and btnFI1_Click writes the results to files the user chooses.
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Private Sub Part_Curve()
        ' The typed station numbers are offset by intK9 to give array indices. intK31..intK32 is
        ' the stretch to average, and the loops below assume it lies within 1..intK.
        intK31 = Val(txtN1.Text)
        intK32 = Val(txtN2.Text)
        intK31 = intK31 + intK9
        intK32 = intK32 + intK9
        ' Stations before and after the stretch keep their measured versines.
        For intI = 1 To intK31 - 1
            sngV1(intI) = sngV(intI)
        Next
        ' sngX is declared Object, so the sum is late-bound. The mean is then written to every
        ' station in the stretch; for example, 40, 50 and 60 over three stations give 50 each.
        Dim sngX As Object = 0
        For intI = intK31 To intK32
            sngX = sngX + sngV(intI)
        Next
        For intI = intK31 To intK32
            sngV1(intI) = sngX / (intK32 - intK31 + 1)
        Next
        For intI = intK32 + 1 To intK
            sngV1(intI) = sngV(intI)
        Next
        Dim sngZ, sngY, sngC As Single
        sngZ = 0
        For intI = 1 To intK
            sngZ = sngZ + (sngV1(intI))
        Next
        ' The excess of the new total over sngSM is removed evenly from the stretch, so the
        ' proposed versines add up to sngSM. Example: a total of 1206 against 1200 over 3 stations
        ' gives sngC = 2, and each station is lowered by 2.
        sngY = sngZ - sngSM
        sngC = sngY / (intK32 - intK31 + 1)
        For intI = intK31 To intK32
            sngV1(intI) = sngV1(intI) - sngC
        Next
        Call slews()
        Call Correcting_couple()
        ' intPart is read after Correcting_couple. When it is 1, rounding and reporting are
        ' skipped.
        If (intPart <> 1) Then
            Call Rounding()
            Call Max_min_slews()
            Call Part_Curve1()
        End If
        Dim intQ As Integer
        ' Only a Yes answer runs the smoothing loop. Any other answer keeps the averaged result.
        intQ = MsgBox("If slews/Residual Slew by default method are considered excessive then Do you want to try with successive averaging method?", MsgBoxStyle.YesNo, "Try iterative averaging method?")
        If intQ = vbYes Then
            ' sngV2 holds the previous pass, starting from the measured versines. The two end
            ' stations of the stretch are first set to their measured values.
            For intI = intK31 To intK32
                sngV2(intI) = sngV(intI)
            Next
            sngV1(intK31) = sngV2(intK31)
            sngV1(intK32) = sngV2(intK32)
            intQ = vbYes
            While intQ = vbYes
                For intI = intK31 + 1 To intK32 - 1
                    ' Every pass reads only sngV2, so all inner stations are smoothed from the
                    ' same previous pass. Example: neighbours 40, 55 and 46 give 47 for the middle
                    ' station.
                    sngV1(intI) = (sngV2(intI - 1) + sngV2(intI) + sngV2(intI + 1)) / 3
                Next
                sngZ = 0
                For intI = 1 To intK
                    sngZ = sngZ + (sngV1(intI))
                Next
                ' This is the same sum correction as in the averaging step, so each pass keeps the
                ' total at sngSM.
                sngY = sngZ - sngSM
                sngC = sngY / (intK32 - intK31 + 1)
                For intI = intK31 To intK32
                    sngV1(intI) = sngV1(intI) - sngC
                Next
                Call slews()
                Call Correcting_couple()
                ' If intPart holds vbOK after the couple correction, the method ends at once,
                ' without rounding or reporting.
                If (intPart = vbOK) Then
                    Exit Sub
                End If
                Call Rounding()
                Call Max_min_slews()
                Call Part_Curve1()
                intQ = MsgBox("Do you want one more iteration?", MsgBoxStyle.YesNo, "Continue with further iterations?")
                ' The corrected pass becomes the input to the next one.
                For intI = intK31 To intK32
                    sngV2(intI) = sngV1(intI)
                Next
            End While
        End If
    End Sub
    Private Sub Part_Curve1()
        ' Finds the largest absolute change in proposed versine between neighbouring stations
        ' inside the stretch. "####" shows it as a whole number.
        sngMaxvar = Abs(sngV1(intK31 + 2) - sngV1(intK31 + 1))
        For intI = intK31 + 1 To intK32 - 1
            If Abs(sngV1(intI + 1) - sngV1(intI)) > sngMaxvar Then
                sngMaxvar = Abs(sngV1(intI + 1) - sngV1(intI))
            End If
        Next
        lblN6.Visible = True
        lblN7.Visible = True
        lblN8.Visible = True
        lblN6.Text = "Realigned by Averaging method"
        lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
        lblN8.Text = Format(sngMaxvar, "####")
        ' Cum_existing and cum_Proposed take intK14..intK17 as their range, so it must be set
        ' before they are called. Here it covers every station.
        intK14 = 1
        intK17 = intK
        Call Cum_existing()
        Call cum_Proposed()
        Call Max_min_slews()
    End Sub
    Private Sub Cum_existing()
        ' Counts the stations where the measured versine sngV lies within 4 mm and within 5 mm of
        ' sngV3, then turns the counts into percentages of the range. A station within 4 mm counts
        ' in both. Example: 8 of 10 stations within 5 mm gives 80.
        intPer4 = 0
        intPer5 = 0
        For intI = intK14 To intK17
            If Abs(sngV3(intI) - sngV(intI)) <= 4 Then intPer4 += 1
            If Abs(sngV3(intI) - sngV(intI)) <= 5 Then intPer5 += 1
        Next
        sngPer4 = (intPer4 * 100) / (intK17 - intK14 + 1)
        sngPer5 = (intPer5 * 100) / (intK17 - intK14 + 1)
        '.....end of finding % to zero precise element--------
        lblCum1.Visible = True
        lblCum2.Visible = True
        lblCum3.Visible = True
        lblCum4.Visible = True
        lblCum3.Text = Format(sngPer4, "###.##")
        lblCum4.Text = Format(sngPer5, "###.##")
    End Sub
    Private Sub cum_Proposed()
        ' Uses the same measure as Cum_existing but for the proposed sngV1, so the two sets of
        ' labels can be compared side by side.
        intPer41 = 0
        intPer51 = 0
        For intI = intK14 To intK17
            If Abs(sngV3(intI) - sngV1(intI)) <= 4 Then intPer41 += 1
            If Abs(sngV3(intI) - sngV1(intI)) <= 5 Then intPer51 += 1
        Next
        sngPer41 = (intPer41 * 100) / (intK17 - intK14 + 1)
        sngPer51 = (intPer51 * 100) / (intK17 - intK14 + 1)
        '.....end of finding % to zero precise element--------
        For intI = 4 To 6
            lblCum5.Visible = True
            lblCum6.Visible = True
            lblCum7.Visible = True
        Next
        lblCum6.Text = Format(sngPer41, "###.##")
        lblCum7.Text = Format(sngPer51, "###.##")
    End Sub
    Public Sub clear_all()
        ' Returns the form to its starting state. Option buttons are cleared and re-enabled, entry
        ' boxes and result labels are hidden and emptied, the chart series are cleared, and only
        ' the first-step buttons stay enabled.
        Opt1.Checked = False
        opt2.Checked = False
        opt3.Checked = False
        opt4.Checked = False
        opt5.Checked = False
        opt6.Checked = False
        opt7.Checked = False
        Opt1.Visible = True
        opt2.Visible = True
        opt3.Visible = True
        opt4.Visible = True
        opt5.Visible = True
        opt6.Visible = True
        opt7.Visible = True
        Opt1.Enabled = True
        opt2.Enabled = True
        opt3.Enabled = True
        opt4.Enabled = True
        opt5.Enabled = True
        opt6.Enabled = True
        opt7.Enabled = True
        txtN1.Visible = False
        txtN2.Visible = False
        txtN1.Text = ""
        txtN2.Text = ""
        lblL1.Visible = False
        txtL1.Visible = False
        txtL1.Text = ""
        txtNB.Text = ""
        lblL.Text = "Transition Length in station Units ?"
        lblK.Visible = False
        txtFI1.Visible = False
        txtFI2.Visible = False
        lblNB.Visible = False
        lblN1.Visible = False
        lblN2.Visible = False
        lblN3.Visible = False
        lblN4.Visible = False
        lblN5.Visible = False
        lblN6.Visible = False
        lblN7.Visible = False
        lblN8.Visible = False
        lblN9.Visible = False
        lblN10.Visible = False
        lblN7.Text = ""
        lblN8.Text = ""
        txtAdmSlew.Visible = False
        txtNPasses.Visible = False
        txtAdmSlew.Text = ""
        txtNPasses.Text = ""
        btnNB.Visible = False
        txtMaxSlew.Visible = False
        txtMinSlew.Visible = False
        txtNB.Visible = False
        txtNB.Text = " "
        txtNB.ReadOnly = False
        btnNB.Text = "Next"
        txtStn1.Visible = False
        txtStn1.Text = ""
        txtStn2.Visible = False
        txtStn2.Text = ""
        txtK.Visible = False
        txtK.Text = ""
        intN2 = 0
        txtN1.Visible = False
        txtN2.Visible = False
        txtN3.Visible = False
        txtN4.Visible = False
        txtN5.Visible = False
        txtV1.Visible = False
        txtV2.Visible = False
        txtV3.Visible = False
        txtV4.Visible = False
        txtV5.Visible = False
        txtN1.Text = ""
        txtN2.Text = ""
        txtN3.Text = ""
        txtN4.Text = ""
        txtN5.Text = ""
        txtV1.Text = ""
        txtV2.Text = ""
        txtV3.Text = ""
        txtV4.Text = ""
        txtV5.Text = ""
        txtTotslew.Visible = False
        lblN9.Visible = False
        lblV1.Visible = False
        lblCum1.Visible = False
        lblCum2.Visible = False
        lblCum3.Visible = False
        lblCum4.Visible = False
        lblCum5.Visible = False
        lblCum6.Visible = False
        lblCum7.Visible = False
        ' Only entries 1 to 12 of intP are zeroed. intP(14), set in btnFI1_Click, keeps its value.
        For intI = 1 To 12
            intP(intI) = 0
        Next
        Chart1.Series("Ex. Versines").Points.Clear()
        Chart1.Series("Proposed Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = 2
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20
        Grid1.Visible = False
        Grid2.Visible = False
        btnVeShow.Enabled = True
        btnVeHide.Enabled = False
        btnGR1.Enabled = False
        btnGR2.Enabled = False
        btnShow.Enabled = False
        btnShow.Visible = True
        btnFI.Enabled = True
        btnFI1.Enabled = False
        btnNext1.Visible = True
        btnNext1.Enabled = True
        btnCompute.Enabled = True
        lblSpeed.Visible = False
        lblNum.Visible = False
        txtSpeed.Visible = False
        Grid1.Visible = False
        txtVar.Visible = False
        txtNum.Visible = False
        btnNeed.Visible = True
        btnNeed.Enabled = True
        ' FileClose with no arguments closes every file opened with FileOpen. Form4 and Form5 are
        ' also closed.
        FileClose()
        Form4.Close()
        Form5.Close()
    End Sub
    Private Sub Restricted_Slews()
        Dim intC, intQ, intR As Integer
        Dim sngA, sngV5, sngD As Single
        Dim strA As String
        ' Offers 100 by default. The loop below runs until the largest slew magnitude reaches this
        ' value.
        strA = InputBox("Give Maximum admissible Slew", "Restriced Slew Solution", "100")
        ' Cancel or non-numeric input ends the method.
        If Not IsNumeric(strA) Then Exit Sub
        sngA = CSng(strA)
        intC = 0
        For intI = 1 To intK
            sngV1(intI) = sngV(intI)
        Next
        ' sngD starts at 10, so the loop runs at least once unless the admissible slew is 10 or
        ' less.
        sngD = 10
        intQ = 0
        While sngD < sngA
            ' sngV5 ends as the largest absolute jump between neighbouring versines. It starts
            ' from the signed first difference, so a negative start is overtaken by any absolute
            ' value.
            sngV5 = sngV1(2) - sngV1(1)
            ' The same pairs as the smoothing below, up to the last station.
            For intI = 1 To intK - 1
                If sngV5 < (Abs(sngV1(intI + 1) - sngV1(intI))) Then
                    sngV5 = Abs(sngV1(intI + 1) - sngV1(intI))
                End If

            Next
            ' Only the first pair with that largest jump is eased: the higher versine drops by 0.5
            ' and the lower rises by 0.5, so the total stays the same. Example: 60 and 50 become
            ' 59.5 and 50.5. intQ grows by one for each pair checked before the match.
            For intI = 2 To intK
                If Abs(sngV1(intI) - sngV1(intI - 1)) = sngV5 Then
                    If sngV1(intI) > sngV1(intI - 1) Then
                        sngV1(intI) = sngV1(intI) - 0.5
                        sngV1(intI - 1) = sngV1(intI - 1) + 0.5
                    ElseIf sngV1(intI) < sngV1(intI - 1) Then
                        sngV1(intI) = sngV1(intI) + 0.5
                        sngV1(intI - 1) = sngV1(intI - 1) - 0.5
                    End If
                    Exit For
                End If
                intQ = intQ + 1
            Next
            Call slews()
            Call Correcting_couple()
            ' If intPart holds vbOK after the couple correction, the form is reset and the method
            ' ends.
            If (intPart = vbOK) Then
                Call clear_all()
                Exit Sub
            End If
            ' Oblig_pts runs only when intOB is positive.
            If intOB > 0 Then Call Oblig_pts()
            Call Max_min_slews()
            ' sngD becomes the larger magnitude of the two extreme slews from Max_min_slews, so
            ' the loop stops once either extreme reaches sngA.
            If Abs(sngSMAX) > Abs(sngSMIN) Then sngD = Abs(sngSMAX) Else sngD = Abs(sngSMIN)
            ' The loop ends after the warning.
            If intC < 1 Then
                If intQ > 10000 Then
                    intR = MsgBox("The max Admissible slew not reached even after Ten thousand passes !", MsgBoxStyle.Exclamation, "Conluding after  hundred passes ")
                    intC = intC + 1
                    Exit While
                End If
            End If
        End While
        Call Rounding()
        ' This report spans intK15..intK16, which are set elsewhere, not the averaging stretch.
        sngMaxvar = Abs(sngV1(intK15 + 2) - sngV1(intK15 + 1))
        For intI = intK15 + 1 To intK16 - 1
            If (Abs(sngV1(intI + 1) - sngV1(intI))) > sngMaxvar Then sngMaxvar = Abs(sngV1(intI + 1) - sngV1(intI))
        Next
        lblN6.Visible = True
        lblN7.Visible = True
        lblN8.Visible = True
        lblN6.Text = "Realigned by Restricted Slew method"
        lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
        lblN8.Text = Format(sngMaxvar, "####")
        intK14 = 1
        intK17 = intK
        Call Cum_existing()
        Call cum_Proposed()
        Call Max_min_slews()
        ' intQ and sngA reach the text boxes through implicit conversion to text.
        txtNPasses.Text = intQ
        txtAdmSlew.Text = sngA
        lblN10.Visible = True
        txtNPasses.Visible = True
        txtAdmSlew.Visible = True
    End Sub
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Call clear_all()
    End Sub
    Private Sub btnFI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFI1.Click
        '-----Printing Resultys in the form of table-----
        If SFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        strFI1 = SFD1.FileName
        ' The results file is opened as file number 2 and closed right after Print_Results.
        FileOpen(2, strFI1, OpenMode.Output)
        Call Print_Results()
        FileClose()
        ' A Yes answer opens Form8. Any other answer asks for a second file, opened as number 3,
        ' for Print_Tamping.
        intP(14) = MsgBox("Click Yes if you want slews at 1.2/1.3 m interval and Tamping Data for 3 point _ Lining System  Click NO  if you want slews at alternate _ sleepers within the stations", MsgBoxStyle.YesNo, "Do you want Tamping Data?")
        If intP(14) <> vbYes Then
            ' Cancelling here skips only the second file, since the results file has already been
            ' written.
            If SFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            strFI2 = SFD1.FileName
            FileOpen(3, strFI2, OpenMode.Output)
            Call Print_Tamping()
            FileClose()
        End If
        If intP(14) = vbYes Then
            Form8.Show()
        End If
    End Sub

End Class
