''' <summary>
''' Works out a realignment of a reverse curve from measured versines and reports the slews needed
''' to reach it. btnCompute_Click checks the inputs and loads the versines into sngV. It finds their
''' centre of gravity, then runs Case1 (junction station given) or case2 (junction unknown, equal
''' transitions) to set the peak versines and the fractional boundary stations. Versines builds the
''' proposed profile sngV1 from these, Slews integrates the difference twice into sngS,
''' correcting_couple pushes the end slew toward zero, and Oblig_pts, Rounding and Max_min_slews
''' finish the result. All steps share the class fields and must run in that order; the grid, chart,
''' file and print buttons only read what they leave behind.
''' </summary>
Public Class Form6
    ''' <summary>
    ''' Holds 1 minus the first station number after a compute, so station = index - intK9; a first
    ''' station of 10 gives intK9 = -9, and index 1 prints as station 10.
    ''' </summary>
    Public intK9 As Integer
    ''' <summary>
    ''' Count of versines read; data sits at indexes 1 to intK of the 200-slot arrays, with index 0
    ''' unused.
    ''' </summary>
    Public intK As Integer
    Public strMethod As String
    Public strZ1 As String
    Public strZ2 As String
    ''' <summary>
    ''' Slews per station. Before Rounding they are raw, doubled integrations; after Rounding they
    ''' are twice the rounded half-slew with the sign flipped.
    ''' </summary>
    Public sngS(200) As Single
    ''' <summary>
    ''' Proposed versines, first as the designed profile, then rebuilt from the rounded slews.
    ''' </summary>
    Public sngV1(200) As Single
    Private strFI As String
    Private strFI1 As String
    Private strFI2 As String
    ''' <summary>
    ''' Number of obligatory points, 0 to 5, read from txtO; 0 skips Oblig_pts.
    ''' </summary>
    Private intOB As Integer
    Private intK25 As Integer
    ''' <summary>
    ''' Obligatory station indexes in slots 1 to 5, with their required slews, negated, in sngO1.
    ''' </summary>
    Private intO(5) As Integer
    ''' <summary>
    ''' Measured versines as read from the input file.
    ''' </summary>
    Private sngV(200) As Single
    ''' <summary>
    ''' Proposed minus measured versine in Slews; Rounding reuses it for the second difference of
    ''' the rounded slews.
    ''' </summary>
    Private sngA(200) As Single
    Private sngFS(200) As Single
    Private sngSS(200) As Single
    ''' <summary>
    ''' Peak versine of the leading part in slot 1 and of the trailing part in slot 2; case2 makes
    ''' slot 2 the negative of slot 1.
    ''' </summary>
    Private sngPV(2) As Single
    Private sngO1(10) As Single
    ''' <summary>
    ''' Sum of all measured versines; sngM1 holds their running moment, and sngC the
    ''' centre-of-gravity index derived from both.
    ''' </summary>
    Private sngSM As Single
    Private sngS1 As Single
    Private sngM1 As Single
    Private sngC As Single
    Private sngS2 As Single
    Private sngS3 As Single
    Private sngM3 As Single
    ''' <summary>
    ''' Versine change per station along the leading (sngP) and trailing (sngQ) transitions.
    ''' </summary>
    Private sngP As Single
    Private sngQ As Single
    Private sngH1 As Single
    ''' <summary>
    ''' Fractional boundary stations of the profile; intK17 to intK23 hold their integer parts,
    ''' which Versines uses as index ranges.
    ''' </summary>
    Private sngK10 As Single
    Private sngK11 As Single
    Private sngK12 As Single
    Private sngK13 As Single
    Private sngL As Single
    Private sngL1 As Single
    Private sngL2 As Single
    Private sngL3 As Single
    Private sngK14 As Single
    Private sngK15 As Single
    Private sngK16 As Single
    Private intK17 As Integer
    Private intK18 As Integer
    Private intK19 As Integer
    Private intK20 As Integer
    Private intK21 As Integer
    Private intK22 As Integer
    Private intK23 As Integer
    Private intN4 As Integer
    Private sngSMAX As Single
    Private sngSMIN As Single
    Private sngSG As Single
    Private strTamping As String
    Private strResult As String
    ''' <summary>
    ''' Message box results; slots 1 to 11 are cleared before each compute, and slot 12 holds the
    ''' tamping choice.
    ''' </summary>
    Private intP(12) As Integer
    Private intI As Integer
    Private intN As Integer
    Private intStn1 As Integer
    Private intStn2 As Integer
    ''' <summary>
    ''' Set to vbOK by correcting_couple when the end slew cannot be corrected; btnCompute_Click
    ''' then resets the form.
    ''' </summary>
    Private intPart As Integer
    ''' <summary>
    ''' Screen copy of the form, kept between CaptureScreen and the PrintPage handler.
    ''' </summary>
    Private Memoryimage As Bitmap
    ''' <summary>
    ''' Unchecking blanks txtO, so intOB reads as 0 on the next compute and no obligatory points are
    ''' applied.
    ''' </summary>
    Private Sub Chk1_CheckedChanged(sender As Object, e As EventArgs) Handles Chk1.CheckedChanged
        If Chk1.Checked = True Then
            lblO.Visible = True
            txtO.Visible = True
            btnGO.Visible = True
        Else
            lblO.Visible = False
            txtO.Visible = False
            txtO.Text = ""
            txtSL.Visible = False
            btnGO.Visible = False
            lblOB.Visible = False
            txtOB1.Visible = False
            txtOB2.Visible = False
            txtOB3.Visible = False
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = False
            txtSL2.Visible = False
            txtSL3.Visible = False
            txtSL4.Visible = False
            txtSL5.Visible = False
            txtOB1.Text = ""
            txtOB2.Text = ""
            txtOB3.Text = ""
            txtOB4.Text = ""
            txtOB5.Text = ""
            txtSL1.Text = ""
            txtSL2.Text = ""
            txtSL3.Text = ""
            txtSL4.Text = ""
            txtSL5.Text = ""
        End If
    End Sub
    Private Sub btnCompute_Click(sender As Object, e As EventArgs) Handles btnCompute.Click
        ' Clears the results of any earlier prompt so each check starts fresh.
        For intI = 1 To 11
            intP(intI) = 0
        Next
        If txtZ1.Text = "" Then
            ' A message box with only an OK button returns vbOK, so any missing field ends the click.
            intP(1) = MsgBox("Select Section Particulars !", , "Forgot to give Section Particulars")
            If intP(1) = vbOK Then Exit Sub
        End If
        If (txtZ2.Text = "") Then
            intP(2) = MsgBox("Enter Curve number! !", , "Forgot to give Curve number")
            If intP(2) = vbOK Then Exit Sub
        End If
        If (txtFI.Text = "") Then
            intP(3) = MsgBox("Select Input file !", , "Forgot to select input file")
            If intP(3) = vbOK Then Exit Sub
        End If
        If txtL1.Text = "" Then
            intP(4) = MsgBox("Enter Transition Length!", , "Forgot to give Transition Length Particulars")
            If intP(4) = vbOK Then Exit Sub
        End If
        If txtK9.Text = "" Then
            intP(5) = MsgBox("Enter Station Number of First Station !", , "Forgot to enter details of First Station Number")
            If intP(5) = vbOK Then Exit Sub
        End If
        ' The trailing length is required only while its box is shown.
        If txtL2.Visible = True And txtL2.Text = "" Then
            intP(6) = MsgBox("Enter Trailing Transition Length !", , "Forgot to give Trailing Transition Length Particulars")
            If intP(6) = vbOK Then Exit Sub
        End If
        If Opt1.Checked = False And opt2.Checked = False Then
            intP(7) = MsgBox("Select an option for output Type !", , "Forgot to select anoption button for output Type !")
            If intP(7) = vbOK Then Exit Sub
        End If
        If Opt1.Checked = True And txtJn.Text = "" Then
            intP(8) = MsgBox("Select the Junction Station!", , "Forgot to select Junction Station in case 1!")
            If intP(8) = vbOK Then Exit Sub
        End If
        lblInst.Visible = False
        strZ1 = txtZ1.Text
        strZ2 = txtZ2.Text
        strFI = txtFI.Text
        intK = 1
        ' File number 1 stays open until FileClose below, or until Clear_all on the reset path.
        ' Each Input reads one value; Val turns text that is not numeric into 0.
        FileOpen(1, strFI, OpenMode.Input)
        Do While Not EOF(1)
            Input(1, txtV.Text)
            sngV(intK) = Val(txtV.Text)
            intK = intK + 1
            txtV.Text = ""
        Loop
        ' intK ends one past the last value read, so this makes it the count; an empty file leaves
        ' 0.
        intK = intK - 1
        lblK.Visible = True
        txtK.Visible = True
        txtK.Text = Format(intK, "###")
        intK9 = Val(txtK9.Text)
        intOB = Val(txtO.Text)
        ' Turns the first station number into the offset used everywhere as station = index -
        ' intK9.
        intK9 = (1 - intK9)
        'computing the c.g. of curve and its distance from origin
        sngSM = 0
        For intI = 1 To intK
            sngSM = sngSM + sngV(intI)
        Next
        ' sngS1 is the running sum of the first i-1 versines and sngM1 the sum of those running
        ' sums. For versines 1, 2, 3 they end at 3 and 4.
        sngS1 = 0
        sngM1 = 0
        For intI = 2 To intK
            sngS1 = sngS1 + sngV(intI - 1)
            sngM1 = sngM1 + sngS1
        Next
        ' K - M1/SM equals the sum of i*v(i) divided by the sum of v(i), which is the index of the
        ' centre of gravity. For versines 1, 2, 3 it is 3 - 4/6 = 2.333 = 14/6.
        sngC = intK - sngM1 / sngSM
        If Opt1.Checked = True Then
            'method of solution for case 1 when junction is known
            strMethod = "Junction Known case"
            sngK13 = Val(txtJn.Text)
            sngL1 = Val(txtL1.Text)
            sngL2 = Val(txtL2.Text)
            ' Converts the junction from a station number to a fractional array index; intK20 is
            ' the whole station at or before it.
            sngK13 = sngK13 + intK9
            sngL3 = sngL1 + sngL2
            intK20 = Int(sngK13)
            ' Case1 sets the boundaries and peaks that Versines, Slews and correcting_couple read,
            ' so it must run first.
            Call Case1()
            lblV1.Visible = True
            lblN2.Visible = True
            txtV1.Visible = True
            txtV1.Text = Format(sngPV(1), "###.#")
            txtV2.Visible = True
            txtV2.Text = Format(sngPV(2), "###.#")
            Call Versines()
            Call Slews()
            Call correcting_couple()
            If intPart = vbOK Then
                Call Clear_all()
                Exit Sub
            End If
        End If
        If (opt2.Checked = True) Then
            'method of solution for case 2 when junction is not known 
            'and both the transition lengths are equal
            strMethod = "Junction not known-Both radii equal"
            ' The equal transition length for case2 comes from the trailing-length box, converted
            ' implicitly from text.
            sngL = txtL2.Text
            Call case2()
            lblV1.Visible = True
            txtV1.Enabled = True
            txtV1.Visible = True
            txtV1.Text = Format(sngPV(1), "###.#")
            Call Versines()
            Call Slews()
            Call correcting_couple()
            If intPart = vbOK Then
                Call Clear_all()
                Exit Sub
            End If
        End If
        ' Obligatory points act on the unrounded slews, so they run before Rounding flips signs
        ' and rounds.
        If intOB > 0 Then
            Call Oblig_pts()
        End If
        Call Rounding()
        Call Max_min_slews()
        ' FileClose with no argument closes every open file, including number 1 from the read
        ' above.
        FileClose()
        btnShow.Visible = True
        btnShow.Enabled = True
        btnShow1.Enabled = True
        btnHide.Visible = False
        btnGR1.Visible = True
        btnGR1.Enabled = True
        btnFI1.Enabled = True
        btnNext1.Visible = False

        btnCompute.Enabled = False
        btnClose.Enabled = True


    End Sub
    Private Sub Case1()

        'equating the slope of the leading part of the curve
        Dim sngS9 As Single
        ' Sum of the versines up to the whole junction station intK20.
        sngS9 = 0
        For intI = 1 To intK20
            sngS9 = sngS9 + sngV(intI)
        Next
        Dim sngS99 As Single
        Dim sngM99 As Single
        sngS99 = 0
        sngM99 = 0
        ' Running sum and moment up to intK20 - 1, built the same way as sngS1 and sngM1.
        For intI = 1 To (intK20 - 1)
            sngS99 = sngS99 + sngV(intI)
            sngM99 = sngM99 + sngS99
        Next
        Dim sngSLEND As Single
        ' Extends the sum and moment past intK20 by the fractional part of the junction. With
        ' sngK13 = 12.4, 0.4 of the next versine and 0.4 of the running sum are added.
        sngSLEND = sngS9 + (sngK13 - intK20) * sngV(intK20 + 1)
        Dim sngMLEND As Single
        sngMLEND = sngM99 + (sngK13 - intK20) * sngS99
        ' Peak leading versine from the part's versine sum, its moment, and the transition length
        ' L1; sngP is the climb per station along that transition.
        sngPV(1) = sngSLEND / (2 * sngMLEND / sngS9 - sngL1)
        sngP = sngPV(1) / sngL1

        ' The leading part starts where a full curve of area sngS9 and height sngPV(1), plus one
        ' transition, ends at the junction. sngK11 ends the run-up and sngK12 starts the run-down
        ' L1 before the junction.
        sngK10 = sngK13 - sngS9 / sngPV(1) - sngL1
        sngK11 = sngK10 + sngL1
        sngK12 = sngK13 - sngL1
        intK19 = Int(sngK12)
        intK17 = Int(sngK10)
        intK18 = Int(sngK11)

        ''modifying the slope of the trailing part of the curve
        ''   to obtain zero residual slew
        Dim sngSLOP As Single
        ' Moment term for the trailing part, chosen so that the slew left at the last station is
        ' zero; it uses the distance from intK20 to the centre of gravity.
        sngSLOP = 2 * sngMLEND - 2 * sngSM * (intK20 - sngC)

        Dim sngSLENDT As Single
        ' The trailing part must carry whatever versine total the leading part did not.
        sngSLENDT = sngSM - sngSLEND
        ' Trailing peak, by the same formula as the leading one but using sngSLOP and L2.
        sngPV(2) = sngSLENDT / (sngSLOP / sngSLENDT - sngL2)
        sngQ = sngPV(2) / sngL2

        ' The trailing run-up ends L2 after intK20, and its run-down ends sngK16, where the
        ' trailing area is used up.
        sngK14 = intK20 + sngL2
        intK21 = Int(sngK14)
        sngK16 = intK20 + sngSLENDT / sngPV(2) + sngL2
        sngK15 = sngK16 - sngL2
        intK22 = Int(sngK15)
        intK23 = Int(sngK16)
    End Sub
    ''' <summary>
    ''' Builds a piecewise-linear profile. It is zero, then rises by sngP, stays at sngPV(1), falls
    ''' to the junction, then does the same with sngQ and sngPV(2), then is zero. Boundaries must be
    ''' ascending, and the first matching range wins.
    ''' </summary>
    Private Sub Versines()
        For intI = 1 To intK
            If intI <= intK17 Then
                sngV1(intI) = 0
            Else
                If intI > intK17 And intI <= intK18 Then
                    ' Each station gets sngP times its distance past the fractional start. With
                    ' sngK10 = 3.4, index 4 gets 0.6*sngP and index 5 gets 1.6*sngP.
                    sngV1(intI) = (intK17 + 1 - sngK10) * sngP + sngP * (intI - (intK17 + 1))
                Else
                    If intI > intK18 And intI <= intK19 Then
                        sngV1(intI) = sngPV(1)
                    Else
                        If intI > intK19 And intI <= intK20 Then
                            ' Mirror of the run-up, counting down from the peak by the distance
                            ' past sngK12.
                            sngV1(intI) = sngPV(1) - (intK19 + 1 - sngK12) * sngP - (intI - (intK19 + 1)) * sngP
                        Else
                            If intI > intK20 And intI <= intK21 Then
                                ' The trailing part starts from the fractional junction sngK13. In
                                ' case2 sngQ = -sngP, so these versines go negative.
                                sngV1(intI) = (intK20 + 1 - sngK13) * sngQ + sngQ * (intI - (intK20 + 1))
                            Else
                                If intI > intK21 And intI <= intK22 Then
                                    sngV1(intI) = sngPV(2)
                                Else
                                    If intI > intK22 And intI <= intK23 Then
                                        sngV1(intI) = sngPV(2) - (intK22 + 1 - sngK15) * sngQ - (intI - (intK22 + 1)) * sngQ
                                    Else
                                        If intI > intK23 Then
                                            sngV1(intI) = 0
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next


    End Sub
    Private Sub Slews()
        lblN4.Enabled = True
        'Slews
        For intI = 1 To intK
            ' Per-station change from measured to proposed versine, which drives the slew.
            sngA(intI) = sngV1(intI) - sngV(intI)
        Next
        sngS(1) = 0
        sngS(intI) = 0
        sngS1 = 0
        sngH1 = 0


        ' Second running sum of the change, doubled below. Changes 1, 1, 1 give 0, 1, 3 and then
        ' 0, 2, 6. sngS(intK) is the end slew that correcting_couple drives toward zero.
        For intI = 2 To intK
            sngS1 = sngS1 + sngA(intI - 1)
            sngH1 = sngH1 + sngS1
            sngS(intI) = sngH1
        Next
        For intI = 2 To intK
            sngS(intI) = sngS(intI) * 2
        Next
    End Sub
    Private Sub correcting_couple()
        Dim intN7 As Integer = 0
        intPart = 0
        ' Half the stations between the end of the leading run-up and the start of the trailing
        ' run-down, less one. With intK18 = 10 and intK22 = 40 this gives (28/2) - 1 = 13, and
        ' intNI = 13 * 14 = 182.
        intN7 = Int((intK22 - 1 - (intK18 + 1)) / 2 - 1)
        Dim sngSNI As Single
        Dim intNI As Integer
        intNI = intN7 * (intN7 + 1)

        ' Corrects only when half the end slew is at most 3*intNI; with intNI = 182 the end slew
        ' may reach 1092.
        If 0.5 * Math.Abs(sngS(intK)) <= 3 * intNI Then

TREATING_THE_END_KINK:

            ' Takes sngSNI from the intN7 stations after intK18 and adds it to the same number
            ' counting back from intK18 + 2*intN7. The versine sum is unchanged and only the end
            ' slew moves.
            sngSNI = 0.5 * sngS(intK) / intNI
            For intI = 1 To intN7
                sngV1(intK18 + 1 + (intI - 1)) = sngV1(intK18 + 1 + (intI - 1)) - sngSNI
                sngV1(intK18 + 2 * intN7 - (intI - 1)) = sngV1(intK18 + 2 * intN7 - (intI - 1)) + sngSNI
            Next

            ' Slews is recomputed after each couple, and the loop repeats until the end slew is
            ' under 0.25 in magnitude.
            Call Slews()

            If Math.Abs(sngS(intK)) < 0.25 Then
            Else
                GoTo TREATING_THE_END_KINK

            End If

        Else
            ' An OK-only message box always returns vbOK, so intPart becomes vbOK and the caller resets
            ' the form.
            intPart = MsgBox("residual Slew is too excessive at the end of curve!", MsgBoxStyle.Exclamation, "Select another option!")
            If intPart = vbOK Then GoTo ERASE_TAB

        End If

ERASE_TAB:

    End Sub
    Private Sub case2()

        ''assuming the curve is running exactly parallel to the tangent
        Dim sngS9 As Single
        ' Assumes the curve ends parallel to the tangent. sngSM, sngS9 and sngC1 are the
        ' quadratic, linear and constant terms for the junction position.
        sngS9 = 2 * sngM1 - 2 * (intK - 1) * sngSM
        Dim sngC1 As Single
        sngC1 = 0.5 * (sngSM * (intK - 1) ^ 2 + sngL * (intK - 1) * sngSM - 2 * sngM1 * (intK - 1))
        ' Takes the + root of the quadratic; the added 1 turns it into an array index. A negative
        ' discriminant makes Math.Sqrt return NaN, which carries into every later value.
        sngK13 = (-sngS9 + Math.Sqrt((sngS9 ^ 2) - (4 * sngSM * sngC1))) / (2 * sngSM) + 1
        ' Peak versine for that junction; the trailing peak is set to its negative at the end.
        sngPV(1) = sngSM / (2 * (sngK13 - 1) - (intK - 1))

        sngP = sngPV(1) / sngL
        sngQ = -sngP


        ''Arriving at the balanced labelled Points (L.P.)
        intK17 = 1
        sngK10 = intK17
        intK18 = (1 + sngL)
        sngK11 = intK18
        sngK12 = sngK13 - sngL
        sngK14 = sngK13 + sngL
        intK23 = intK
        intK22 = (intK - sngL)
        sngK15 = intK22
        intK19 = Int(sngK12)
        intK20 = Int(sngK13)
        intK21 = Int(sngK14)
        sngPV(2) = -sngPV(1)
    End Sub
    Private Sub Rounding()
        'Rounding off of Slews
        For intI = 1 To (intK - 1)
            ' Flips the sign, then rounds half of each slew half-up. A raw -7 becomes 7 and then
            ' 4; a raw 5 becomes -5 and then -2.
            sngS(intI) = -1 * sngS(intI)
            sngSS(intI) = Int(sngS(intI) / 2 + 0.5)
        Next
        ' Forces the end slew to zero.
        sngSS(intK) = 0
        sngS(intK) = 0
        sngFS(intK) = 0
        For intI = 1 To (intK - 1)
            ' First and second differences of the rounded half-slews give the versine change they
            ' imply. sngV1 is rebuilt from it, so versines and slews stay consistent.
            sngFS(intI) = sngSS(intI + 1) - sngSS(intI)
        Next
        For intI = 2 To intK
            sngA(intI) = sngFS(intI) - sngFS(intI - 1)
        Next
        sngA(1) = 0
        For intI = 1 To intK
            sngV1(intI) = sngV(intI) - sngA(intI)
        Next
        For intI = 1 To intK
            ' Reported slews are twice the rounded half-slews, so they are always even.
            sngS(intI) = 2 * sngSS(intI)
        Next
    End Sub
    ''' <summary>
    ''' Returns the form to its state before data entry and closes any open files. Arrays are left
    ''' as they are and are overwritten by the next load. Clearing intPart stops a stale vbOK from
    ''' resetting the next compute.
    ''' </summary>
    Private Sub Clear_all()
        For intI = 1 To 11
            intP(intI) = 0
        Next
        lblInst.Visible = True
        lblJn.Visible = False
        lblN3.Visible = False
        lblN4.Visible = False
        lblN2.Visible = False
        lblN5.Visible = False
        lblK.Visible = False
        Grid1.Visible = False
        txtJn.Visible = False
        txtJn.Text = ""
        txtL2.Text = ""
        txtL1.Text = ""
        txtV1.Text = ""
        txtV1.Visible = False
        txtV2.Visible = False
        txtStn1.Visible = False
        txtStn2.Visible = False
        txtV2.Text = ""
        txtK.Visible = False
        txtK.Text = ""
        txtMaxSlew.Text = ""
        txtMinSlew.Text = ""
        txtMaxSlew.Visible = False
        txtMinSlew.Visible = False
        txtFI1.Text = ""
        txtFI2.Text = ""
        Opt1.Checked = False
        opt2.Checked = False
        Opt1.Enabled = True
        opt2.Enabled = True
        btnNext1.Visible = True
        btnNext1.Enabled = True
        btnFI.Enabled = True
        btnVeShow.Enabled = True
        btnCompute.Enabled = True
        FileClose()
        intPart = 0

    End Sub
    ''' <summary>
    ''' Reads the versine file straight into sngV and lists it in Grid2 by station number. Compute
    ''' stays disabled until btnVeHide hides the grid.
    ''' </summary>
    Private Sub btnVeShow_Click(sender As Object, e As EventArgs) Handles btnVeShow.Click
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
        FileClose(1)

        Grid2.Visible = True
        Grid2.RowCount = 1
        Grid2.Top = 60
        Grid2.Left = 300
        Grid2.Height = 450
        Grid2.Width = 180
        intK9 = Val(txtK9.Text)
        intK9 = (1 - intK9)
        For intI = 1 To intK
            Grid2.Rows.Add(intI - intK9, sngV(intI))
        Next
        btnVeShow.Enabled = False
        btnVeHide.Enabled = True
        btnCompute.Enabled = False
    End Sub
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Call Clear_all()
    End Sub
    ''' <summary>
    ''' Writes the report to file number 2, then optionally the tamping table to file number 3
    ''' through a second save dialog.
    ''' </summary>
    Private Sub btnFI1_Click(sender As Object, e As EventArgs) Handles btnFI1.Click
        If SFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        strFI1 = SFD1.FileName
        FileOpen(2, strFI1, OpenMode.Output)
        Call Print_Results()
        FileClose()
        ' Yes opens Form8. No writes alternate-sleeper data here.
        ' Cancel writes nothing more.
        intP(12) = MsgBox("Click Yes if you want slews at 1.2/1.3 m interval Click No if you want slews at alternate _ sleepers within the stations", MsgBoxStyle.YesNoCancel, "Do you want Tamping Data?")
        If intP(12) = vbNo Then
            If SFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            Dim strTamp As String = SFD1.FileName
            FileOpen(3, strTamp, OpenMode.Output)
            Call Print_Tamping()
            FileClose()
        End If
        If intP(12) = vbYes Then
            Form8.Show()
        End If
    End Sub
    ''' <summary>
    ''' The layout relies on TAB. When output is already past the requested column, TAB moves to
    ''' that column on the next line, so the "DIAGRAM" heading and each station row start new lines.
    ''' </summary>
    Private Sub Print_Results()
        Print(2, TAB(5), "PWAY SECTION NO.", TAB(22), strZ1, TAB(40), "CURVE NO", TAB(52), strZ2)
        Print(2, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(2, TAB(5), "*** SOLUTION OF REALIGNMRNT OF REVERSE CURVE ***")
        Print(2, TAB(5), strMethod)
        Print(2)
        Call Draw_line()
        Print(2, TAB(2), "STN NO.")
        Print(2, TAB(11), "V(E)")
        Print(2, TAB(21), "V(P)")
        Print(2, TAB(31), "SLEWS")
        Print(2, TAB(45), "VERSINE")
        Print(2, TAB(55), "V(E) +")
        Print(2, TAB(65), "V(P) *")
        Print(2, TAB(45), "DIAGRAM")
        Call Draw_line()
        Dim intNP As Integer
        Dim intN8 As Integer
        Dim intN9 As Integer
        Dim sngV2 As Single
        ' Largest absolute existing or proposed versine, which sets the diagram scale.
        sngV2 = Math.Max(Math.Abs(sngV(1)), Math.Abs(sngV1(1)))
        For intI = 2 To intK
            If sngV2 > Math.Max(Math.Abs(sngV(intI)), Math.Abs(sngV1(intI))) = True Then
            Else
                sngV2 = Math.Max(Math.Abs(sngV(intI)), Math.Abs(sngV1(intI)))
            End If
        Next
        ' Scale of the text diagram in mm per column, picked from the largest absolute existing
        ' or proposed versine. Column 55 is the zero axis, so a versine of 40 at 4 mm per column
        ' plots at column 65.
        If sngV2 <= 50 Then
            intNP = 4
        Else
            If sngV2 <= 100 Then
                intNP = 6
            Else
                intNP = 8
            End If
        End If
        For intI = 1 To intK
            Print(2, TAB(2), intI - intK9)
            Print(2, TAB(12), sngV(intI), TAB(22), sngV1(intI))
            Print(2, TAB(32), sngS(intI))
            ' Diagram column for each versine. 40 at 4 mm per column lands at column 65; -20 lands
            ' at 55 + Int(-4.5) = 50.
            intN8 = 55 + Int(sngV(intI) / intNP + 0.5)
            intN9 = 55 + Int(sngV1(intI) / intNP + 0.5)
            ' Picks a case by which side of the axis each mark falls. Marks are then printed in
            ' ascending column order, since TAB further left would wrap to a new line. A "." marks
            ' a shared position or a point on the axis.
            If intN8 < 55 And intN9 < 55 Then GoTo 1
            If intN8 > 55 And intN9 > 55 Then GoTo 2
            If intN8 < 55 And intN9 = 55 Then GoTo 3
            If intN9 < 55 And intN8 = 55 Then GoTo 4
            If intN8 > 55 And intN9 = 55 Then GoTo 5
            If intN9 > 55 And intN8 = 55 Then GoTo 6
            If intN8 = 55 And intN9 = 55 Then GoTo 7
            If intN8 < 55 And intN9 > 55 Then GoTo 8
            If intN8 > 55 And intN9 < 55 Then GoTo 9
1:
            If intN8 = intN9 Then
                Print(2, TAB(intN8), ".", TAB(55), "|")
            ElseIf intN8 > intN9 Then
                Print(2, TAB(intN9), "*", TAB(intN8), "+", TAB(55), "|")
            Else
                Print(2, TAB(intN8), "+", TAB(intN9), "*", TAB(55), "|")
            End If
            GoTo 10
2:
            If intN8 = intN9 Then
                Print(2, TAB(55), "|", TAB(intN8), ".")
            Else
                If intN8 > intN9 Then
                    Print(2, TAB(55), "|", TAB(intN9), "*", TAB(intN8), "+")
                Else
                    Print(2, TAB(55), "|", TAB(intN8), "+", TAB(intN9), "*")
                End If
            End If
            GoTo 10
3:
            Print(2, TAB(intN8), "+", TAB(55), ".")
            GoTo 10
4:
            Print(2, TAB(intN9), "*", TAB(55), ".")
            GoTo 10
5:
            Print(2, TAB(55), ".", TAB(intN8), "+")
            GoTo 10
6:
            Print(2, TAB(55), ".", TAB(intN9), "*")
            GoTo 10
7:
            Print(2, TAB(55), ".")
            GoTo 10
8:
            Print(2, TAB(intN8), "+", TAB(55), "|", TAB(intN9), "*")
            GoTo 10
9:
            Print(2, TAB(intN9), "*", TAB(55), "|", TAB(intN8), "+")
10:
        Next

        Call Draw_line()

        Print(2, TAB(20), "POSITIVE SLEWS OUTSIDE")
        lblN4.Visible = True
        txtFI1.Visible = True
        txtFI1.Text = strFI1
    End Sub
    Private Sub Print_Tamping()
        ' Rows are stations and columns are sleepers; column 1 is the station slew itself.
        Dim sngSL(200, 20) As Single
        Dim intN6 As Integer
        Dim intN7 As Integer
        Dim strDensity As String
        ' 1660, 1540 and 1310 map to 17, 15 and 13 sleeper spaces per station.
        strDensity = InputBox("Give sleeper Density 1660/1540/1310 sleepers/km", "Sleeper Density ?", "1660")
        If strDensity = "1660" Then
            intN6 = 17
        ElseIf strDensity = "1540" Then
            intN6 = 15
        ElseIf strDensity = "1310" Then
            intN6 = 13
        Else
            MsgBox("Sleeper Density has to be 1660, 1540 or 1310", MsgBoxStyle.OkOnly, "Sleeper Density ?")
            Exit Sub
        End If
        For intI = 1 To intK
            sngSL(intI, 1) = sngS(intI)
        Next
        For intI = 1 To intK
            For intN7 = 2 To (intN6 - 1)
                ' Interpolates linearly toward the next station's slew and rounds half-up. With 17
                ' sleepers, slews 20 and 4, sleeper 9 gets 20 - 8*16/17 = 12.47, printed as 12.
                sngSL(intI, intN7) = sngS(intI) - ((intN7 - 1) * (sngS(intI) - sngS(intI + 1))) / intN6
                sngSL(intI, intN7) = Int(sngSL(intI, intN7) + 0.5)
            Next
        Next

        Print(3, TAB(5), "PWAY SECTION NO", TAB(22), strZ1, TAB(40), "CURVE NO", TAB(57), strZ2)
        Print(3, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(3)
        Print(3, TAB(20), "DATA FOR DESIGN TAMPING")
        Print(3, TAB(5), strMethod)

        Call Short_line()
        Print(3, TAB(2), "STN NO", TAB(20), "DESIGNED SLEWS AT SLEEPER NO")
        ' Only odd sleeper numbers are listed, at column 5 + 3n, giving slews at alternate
        ' sleepers.
        For intN7 = 1 To (intN6 - 1) Step 2
            Print(3, TAB(5 + intN7 * 3), intN7)
        Next
        Print(3)

        Call Short_line()
        For intI = 1 To intK
            Print(3, TAB(2), intI - intK9)
            For intN7 = 1 To (intN6 - 1) Step 2
                Print(3, TAB(5 + intN7 * 3), sngSL(intI, intN7))
            Next
        Next
        Print(3)
        Call Short_line()

        Print(3)
        Print(3, TAB(2), "Sleeper no 1 is assumed to coincide with the ")
        Print(3, TAB(2), "leading station no of the half chord ")
        lblN5.Visible = True
        txtFI2.Visible = True
        txtFI2.Text = SFD1.FileName
        ' Closes every open file, including number 3, which the caller closes again.
        FileClose()
    End Sub
    ''' <summary>
    ''' Prints a rule of 76 dashes from column 2; the final TAB(2) pushes later output onto a new
    ''' line.
    ''' </summary>
    Private Sub Draw_line()
        Dim intJ As Integer
        Print(2, TAB(2), "-")
        For intJ = 1 To 75
            Print(2, "-")
        Next
        Print(2, TAB(2))
    End Sub
    ''' <summary>
    ''' Same as Draw_line but 56 dashes long, for the tamping file.
    ''' </summary>
    Private Sub Short_line()
        Dim intJ As Integer
        Print(3, TAB(2), "-")
        For intJ = 1 To 55
            Print(3, "-")
        Next
        Print(3, TAB(2))
    End Sub
    Private Sub Oblig_pts()
        If intOB = 1 Then
            ' Station numbers become indexes through intK9. Required slews are negated to match
            ' sngS, which Rounding has not yet flipped.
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
        Dim intN As Integer
        Dim intN4 As Integer
        Dim intN8 As Integer
        Dim intN9 As Integer
        Dim sngSG As Single
        For intI = 1 To intOB
            intN = intO(intI)
            ' Skips points within 7 of either array end, since the changes below reach 7 indexes
            ' on each side.
            If intN < 7 Or intN + 7 > UBound(sngS) Then Continue For

            ' Acts only when the computed slew has the same sign and a larger magnitude, or when
            ' the required slew is 0 and the computed one is not. So slews only shrink toward the
            ' required value.
            If sngS(intN) * sngO1(intI) < 0 Then Continue For
            If sngS(intN) * sngO1(intI) > 0 Then
                If Math.Abs(sngS(intN)) - Math.Abs(sngO1(intI)) <= 0 Then Continue For
            ElseIf sngS(intN) = 0 Then
                Continue For
            End If

            ' sngSG*10 equals the required minus the computed slew, so the point lands exactly on
            ' its target. Neighbours 1 to 5 away get 9.5, 8, 5.5, 3 and 1 tenths of the same
            ' change.
            sngSG = (sngS(intN) - sngO1(intI)) / -10

            sngS(intN) = sngS(intN) + sngSG * 10
            sngS(intN - 1) = sngS(intN - 1) + sngSG * 9.5
            sngS(intN + 1) = sngS(intN + 1) + sngSG * 9.5
            sngS(intN - 2) = sngS(intN - 2) + sngSG * 8
            sngS(intN + 2) = sngS(intN + 2) + sngSG * 8
            sngS(intN - 3) = sngS(intN - 3) + sngSG * 5.5
            sngS(intN + 3) = sngS(intN + 3) + sngSG * 5.5
            sngS(intN - 4) = sngS(intN - 4) + sngSG * 3
            sngS(intN + 4) = sngS(intN + 4) + sngSG * 3
            sngS(intN - 5) = sngS(intN - 5) + sngSG
            sngS(intN + 5) = sngS(intN + 5) + sngSG

            ' Rebuilds the proposed versines at indexes intN-6 to intN+6 from the changed slews:
            ' measured minus slew plus the mean of the two neighbouring slews.
            For intN4 = 1 To 13
                intN8 = intN - 7
                intN9 = intN8 + intN4
                sngV1(intN9) = sngV(intN9) - sngS(intN9) + (sngS(intN9 - 1) + sngS(intN9 + 1)) / 2
            Next
        Next
    End Sub
    Private Sub btnVeHide_Click(sender As Object, e As EventArgs) Handles btnVeHide.Click
        Grid2.Visible = False
        btnVeShow.Enabled = True
        btnVeHide.Enabled = False
        btnCompute.Enabled = True
    End Sub
    Private Sub btnNext1_Click(sender As Object, e As EventArgs) Handles btnNext1.Click
        ' Yes offers the file picker; No opens Form3 for typed entry and passes it the raw first
        ' station number.
        intP(8) = MsgBox("Data Entry through a file?", MsgBoxStyle.YesNo, "Select Data Entry mode")
        If intP(8) = vbYes Then
            btnFI.Visible = True
            txtFI.Visible = True
            btnFI.Focus()
        Else
            intK9 = Val(txtK9.Text)
            Form3.Show()
            Form3.txtK.Text = intK9
            Form3.txtV.Focus()
            Form3.txtV.Text = ""
        End If
        btnNext1.Enabled = False
        btnVeShow.Enabled = True
        btnCompute.Enabled = True
        Opt1.Enabled = True
        opt2.Enabled = True
    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub btnFI_Click(sender As Object, e As EventArgs) Handles btnFI.Click
        ' Any error from the dialog ends the handler without a message.
        On Error GoTo OFDERR
        If OFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        txtFI.Text = OFD1.FileName
        txtL1.Focus()
        Exit Sub
OFDERR:

    End Sub
    Private Sub txtK9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtK9.KeyPress
        Dim chr As Char
        chr = e.KeyChar
        ' Blocks everything but digits, minus and control keys; the OK/Cancel answer is not used.
        If Not (Char.IsDigit(chr) Or chr = "-" Or Char.IsControl(chr)) Then
            e.Handled = True
            MsgBox("First Station Number has to be a an integer", MsgBoxStyle.OkCancel, "Re-enter the First Station Number")
        End If
    End Sub
    ''' <summary>
    ''' Finds the largest and smallest slew and their stations. The comparisons are strict, so ties
    ''' keep the earliest station.
    ''' </summary>
    Public Sub Max_min_slews()
        intStn1 = 1 - intK9
        intStn2 = 1 - intK9
        sngSMAX = sngS(1)
        sngSMIN = sngS(1)
        For intI = 2 To intK
            If sngSMAX < sngS(intI) Then
                sngSMAX = sngS(intI)
                intStn1 = intI - intK9
            Else
                If sngSMIN > sngS(intI) Then
                    sngSMIN = sngS(intI)
                    intStn2 = intI - intK9
                End If
            End If
        Next
        lblN3.Visible = True
        txtMaxSlew.Visible = True
        txtMaxSlew.Text = Format(sngSMAX, "####")
        txtStn1.Enabled = True
        txtStn1.Visible = True
        txtStn1.Text = Format(intStn1, "###")
        txtMinSlew.Enabled = True
        txtMinSlew.Visible = True
        txtMinSlew.Text = Format(sngSMIN, "####")
        txtStn2.Visible = True
        txtStn2.Text = Format(intStn2, "###")
    End Sub
    Private Sub btnGR1_Click(sender As Object, e As EventArgs) Handles btnGR1.Click
        btnGR2.Visible = False
        ' Lists station, existing and proposed versines and slews from the last compute; intK9 is
        ' rebuilt from the text box.
        Grid1.RowCount = 1
        Grid1.Visible = True
        Grid1.Left = 400
        Grid1.Top = 100
        Grid1.Height = 500
        Grid1.Width = 260
        intK9 = Val(txtK9.Text)
        intK9 = (1 - intK9)

        For intI = 1 To intK
            Grid1.Rows.Add(intI - intK9, sngV(intI), sngV1(intI), sngS(intI))
        Next
        Grid1.Height = Grid1.Height - 12

        btnGR2.Visible = True
        btnGR2.Enabled = True

        btnGR1.Visible = False
        btnCompute.Enabled = False
    End Sub
    Private Sub btnGR2_Click(sender As Object, e As EventArgs) Handles btnGR2.Click
        btnGR1.Visible = True
        btnGR2.Visible = False
        btnGR1.Enabled = True
        Grid1.Visible = False
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        CaptureScreen()
        PDG1.PrinterSettings = PrintDocument1.PrinterSettings
        If PDG1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PDG1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub
    ''' <summary>
    ''' Copies the screen area under the form into Memoryimage before the print dialog opens, so the
    ''' dialog is not in the picture.
    ''' </summary>
    Private Sub CaptureScreen()
        Dim mygraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        If Memoryimage IsNot Nothing Then Memoryimage.Dispose()
        Memoryimage = New Bitmap(s.Width, s.Height, mygraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(Memoryimage)
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        mygraphics.Dispose()
    End Sub
    Private Sub printDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws the captured form at the top-left of the page.
        e.Graphics.DrawImage(Memoryimage, 0, 0)
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires when Opt1 is cleared, which shows the junction box again.
    ''' </summary>
    Private Sub Opt1_CheckedChanged(sender As Object, e As EventArgs) Handles Opt1.CheckedChanged
        lblJn.Visible = True
        txtJn.Visible = True
        opt2.Enabled = False
        txtJn.Focus()
    End Sub
    Private Sub opt2_CheckedChanged(sender As Object, e As EventArgs) Handles opt2.CheckedChanged
        lblJn.Visible = False
        txtJn.Visible = False
        Opt1.Enabled = True
    End Sub
    Private Sub txtL1_TextChanged(sender As Object, e As EventArgs) Handles txtL1.TextChanged
        Opt1.Enabled = True
        opt2.Enabled = True
    End Sub
    Private Sub btnGO_Click(sender As Object, e As EventArgs) Handles btnGO.Click
        ' Caps the count at 5, the number of entry pairs; any other count below 1 shows none of
        ' the pairs.
        intOB = Val(txtO.Text)
        If intOB > 5 Then
            intOB = 5
            txtO.Text = 5
        End If
        lblOB.Visible = True
        txtSL.Visible = True
        If intOB = 1 Then
            txtOB1.Visible = True
            txtOB2.Visible = False
            txtOB3.Visible = False
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = False
            txtSL3.Visible = False
            txtSL4.Visible = False
            txtSL5.Visible = False
        End If
        If intOB = 2 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = False
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = False
            txtSL4.Visible = False
            txtSL5.Visible = False
        End If
        If intOB = 3 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = True
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = True
            txtSL4.Visible = False
            txtSL5.Visible = False
        End If
        If intOB = 4 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = True
            txtOB4.Visible = True
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = True
            txtSL4.Visible = True
            txtSL5.Visible = False
        End If
        If intOB = 5 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = True
            txtOB4.Visible = True
            txtOB5.Visible = True
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = True
            txtSL4.Visible = True
            txtSL5.Visible = True
        End If
    End Sub
    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        btnShow.Visible = False
        btnShow1.Enabled = False
        btnHide.Visible = True
        btnHide.Enabled = True
        lblN2.Visible = False

        Chart1.Visible = True
        Chart1.Series("Ex Versines").Points.Clear()
        Chart1.Series("Prop. Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()
        Chart1.Left = 0
        Chart1.Top = 100
        Chart1.Width = 800
        Chart1.Height = 500

        Dim sngSM As Single
        Dim intXINTERVAL, intYINTERVAL As Integer

        sngSM = Math.Abs(sngSMAX) + Math.Abs(sngSMIN)
        ' About 25 tick marks across the stations, at least 1 apart. The Y spacing is ten times
        ' the rounded slew span over 200, at least 10. For spans of 150 and -90, 240/200 rounds to
        ' 1, giving 10.
        intXINTERVAL = Int(intK / 25 + 0.5)
        intYINTERVAL = 10 * Int(sngSM / 200 + 0.5)
        If intXINTERVAL < 1 Then intXINTERVAL = 1
        If intYINTERVAL < 10 Then intYINTERVAL = 10
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = intXINTERVAL
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = intYINTERVAL
        For intI = 1 To intK
            Chart1.Series("Ex Versines").Points.AddXY(intI - intK9, sngV(intI))
            Chart1.Series("Prop. Versines").Points.AddXY(intI - intK9, sngV1(intI))
            Chart1.Series("Slews").Points.AddXY(intI - intK9, sngS(intI))
        Next
    End Sub
    Private Sub btnHide_Click(sender As Object, e As EventArgs) Handles btnHide.Click
        btnShow.Enabled = True
        btnShow1.Enabled = True
        btnHide.Visible = False
        btnShow.Visible = True
        lblN2.Visible = True
        Chart1.Visible = False
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lblTime.Text = DateTime.Now
    End Sub
    ''' <summary>
    ''' Same chart setup as btnShow_Click, but leaves the slew series empty.
    ''' </summary>
    Private Sub btnShow1_Click(sender As Object, e As EventArgs) Handles btnShow1.Click
        btnShow.Visible = False
        btnShow1.Enabled = False
        btnHide.Visible = True
        btnHide.Enabled = True
        lblN2.Visible = False

        Chart1.Visible = True
        Chart1.Series("Ex Versines").Points.Clear()
        Chart1.Series("Prop. Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()
        Chart1.Left = 0
        Chart1.Top = 100
        Chart1.Width = 800
        Chart1.Height = 500

        Dim sngSM As Single
        Dim intXINTERVAL, intYINTERVAL As Integer

        sngSM = Math.Abs(sngSMAX) + Math.Abs(sngSMIN)
        intXINTERVAL = Int(intK / 25 + 0.5)
        intYINTERVAL = 10 * Int(sngSM / 200 + 0.5)
        If intXINTERVAL < 1 Then intXINTERVAL = 1
        If intYINTERVAL < 10 Then intYINTERVAL = 10
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = intXINTERVAL
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = intYINTERVAL
        For intI = 1 To intK
            Chart1.Series("Ex Versines").Points.AddXY(intI - intK9, sngV(intI))
            Chart1.Series("Prop. Versines").Points.AddXY(intI - intK9, sngV1(intI))
        Next
    End Sub
End Class
