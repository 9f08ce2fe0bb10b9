' Writes a reverse-curve realignment report to file 2 and a design-tamping table to file 3,
' adjusts slews at obligatory stations, and drives the controls of the input and results screens.
' The station arrays sngV, sngV1 and sngS, the count intK and the offset intK9 are shared fields
' filled elsewhere. Display station numbers are array index minus intK9, and Oblig_pts converts
' back by adding intK9. Oblig_pts rewrites sngS and sngV1, so its changes appear only in output
' produced after it runs. Print adds no line break, so each new line comes from TAB moving down a
' line when its column has already been passed.
Partial Public Class Form6
    Inherits System.Windows.Forms.Form
    Private Sub Print_Results()

        Print(2, TAB(5), "PWAY SECTION NO.", TAB(22), strZ1, TAB(40), "CURVE NO", TAB(52), strZ2)
        Print(2, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(2, TAB(5), "*** SOLUTION OF REALIGNMRNT OF REVERSE CURVE ***")
        Print(2, TAB(5), strMethod)
        Print(2)
        Draw_line()
        'Print heading
        Print(2, TAB(2), "STN NO.")
        Print(2, TAB(11), "V(E)")
        Print(2, TAB(21), "V(P)")
        Print(2, TAB(31), "SLEWS")
        Print(2, TAB(45), "VERSINE")
        Print(2, TAB(55), "V(E) +")
        Print(2, TAB(65), "V(P) *")
        Print(2, TAB(45), "DIAGRAM")
        Draw_line()
        'Draw scale
        Dim floatmaxi As Single, intscale As Integer, int55to1 As Integer, int55to2 As Integer
        ' The scale is chosen from the V(E) and V(P) magnitudes.
        floatmaxi = Math.Max(Math.Abs(sngV(1)), Math.Abs(sngV1(1)))        'longest ve or vp
        For intI = 2 To intK
            If floatmaxi > Math.Max(Math.Abs(sngV(intI)), Math.Abs(sngV1(intI))) Then Continue For
            floatmaxi = Math.Max(Math.Abs(sngV(intI)), Math.Abs(sngV1(intI)))        'longest ve or vp
        Next
        If floatmaxi <= 50 Then
            intscale = 4        'scale 1 = 4 mm
        ElseIf floatmaxi <= 100 Then
            intscale = 6        'scale 1 = 6 mm
        Else
            intscale = 8        'scale 1 = 8 mm
        End If
        For intI = 1 To intK
            'station number
            Print(2, TAB(2), intI - intK9)
            Print(2, TAB(12), sngV(intI), TAB(22), sngV1(intI))
            Print(2, TAB(32), sngS(intI))
            ' Column 55 is the zero axis, and each value is divided by the scale and rounded half
            ' up. At scale 4, -30 gives Int(-7.5 + 0.5) = -7, which is column 48, and +30 gives 8,
            ' which is column 63.
            int55to1 = CInt(55 + Int(sngV(intI) / intscale + 0.5))
            int55to2 = CInt(55 + Int(sngV1(intI) / intscale + 0.5))
            'diagram
            If int55to1 < 55 And int55to2 < 55 Then   'both bend in one direction
                If int55to1 = int55to2 Then
                    Print(2, TAB(int55to1), ".", TAB(55), "|")
                ElseIf int55to1 > int55to2 Then
                    Print(2, TAB(int55to2), "*", TAB(int55to1), "+", TAB(55), "|")
                Else
                    Print(2, TAB(int55to1), "+", TAB(int55to2), "*", TAB(55), "|")
                End If
            ElseIf int55to1 > 55 And int55to2 > 55 Then
                If int55to1 = int55to2 Then
                    Print(2, TAB(55), "|", TAB(int55to1), ".")
                ElseIf int55to1 > int55to2 Then
                    Print(2, TAB(55), "|", TAB(int55to2), "*", TAB(int55to1), "+")
                Else
                    Print(2, TAB(55), "|", TAB(int55to1), "+", TAB(int55to2), "*")
                End If
            ElseIf int55to1 < 55 And int55to2 = 55 Then      'one bends and one has no ordinate
                Print(2, TAB(int55to1), "+", TAB(55), ".")
            ElseIf int55to2 < 55 And int55to1 = 55 Then
                Print(2, TAB(int55to2), "*", TAB(55), ".")
            ElseIf int55to1 > 55 And int55to2 = 55 Then      'one bends and one has no ordinate
                Print(2, TAB(55), ".", TAB(int55to1), "+")
            ElseIf int55to2 > 55 And int55to1 = 55 Then
                Print(2, TAB(55), ".", TAB(int55to2), "*")
            ElseIf int55to1 = 55 And int55to2 = 55 Then
                Print(2, TAB(55), ".")
            ElseIf int55to1 < 55 And int55to2 > 55 Then      'both bend and in opposite directions
                Print(2, TAB(int55to1), "+", TAB(55), "|", TAB(int55to2), "*")
            ElseIf int55to1 > 55 And int55to2 < 55 Then
                Print(2, TAB(int55to2), "*", TAB(55), "|", TAB(int55to1), "+")
            End If
        Next
        Draw_line()
        Print(2, TAB(20), "POSITIVE SLEWS OUTSIDE")
        ' Shows the report file name, strFI1, in the results panel.
        lblN4.Visible = True : txtFI1.Visible = True : txtFI1.Text = strFI1
    End Sub
    Private Sub Print_Tamping()
        ' This sngV is a local two-dimensional table that shadows the shared sngV, so the station
        ' array read by Print_Results is not changed.
        Dim intnochords As Integer, intl As Integer
        Dim sngV(200, 20) As Single
        Dim strDen As String
        ' The density fixes the number of sleepers per chord. Any other answer, including an empty
        ' one from Cancel, closes all open files with FileClose and prints nothing.
        strDen = InputBox("Give sleeper Density 1660/1540/1310 sleepers/km", "Sleeper Density ?", "1660")
        If strDen = "1660" Then
            intnochords = 17
        ElseIf strDen = "1540" Then
            intnochords = 15
        ElseIf strDen = "1310" Then
            intnochords = 13
        Else
            MsgBox("Sleeper Density has to be 1660, 1540 or 1310", MsgBoxStyle.OkOnly, "Sleeper Density ?")
            FileClose()
            Exit Sub
        End If
        For intI = 1 To intK
            ' Column 1 holds the station's own slew, which is sleeper 1.
            sngV(intI, 1) = sngS(intI)
        Next
        For intI = 1 To intK
            For intl = 2 To intnochords - 1
                ' Slews between stations step linearly from this station's slew toward the next
                ' one and are rounded half up. With 17 sleepers, sngS(i)=20 and sngS(i+1)=3,
                ' sleeper 2 gets 20 - 17/17 = 19 and sleeper 16 gets 20 - 15 = 5. The last station
                ' reads sngS(intK + 1), so that element must exist.
                sngV(intI, intl) = sngS(intI) - (((intl - 1) * (sngS(intI) - sngS(intI + 1)) / intnochords))
                sngV(intI, intl) = Int(sngV(intI, intl) + 0.5)
            Next
        Next intI
        Print(3, TAB(5), "PWAY SECTION NO", TAB(22), strZ1, TAB(40), "CURVE NO", TAB(57), strZ2)
        Print(3, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(3)
        Print(3, TAB(20), "DATA FOR DESIGN TAMPING")
        Print(3, TAB(5), strMethod)
        Short_line()
        Print(3, TAB(2), "STN NO", TAB(20), "DESIGNED SLEWS AT SLEEPER NO")
        ' Only odd sleeper numbers are printed; for 17 that is 1, 3 … 15, at columns 8 to 50.
        For intl = 1 To intnochords - 1 Step 2    'print heading
            Print(3, TAB(5 + intl * 3), intl)
        Next
        Print(3)
        Short_line()
        For intI = 1 To intK
            Print(3, TAB(2), intI - intK9)
            For intl = 1 To intnochords - 1 Step 2
                Print(3, TAB(5 + intl * 3), sngV(intI, intl))
            Next
        Next intI
        Print(3)
        Short_line()
        Print(3)
        Print(3, TAB(2), "Sleeper no 1 is assumed to coincide with the ")
        Print(3, TAB(2), "leading station no of the half chord ")
        lblN5.Visible = True
        txtFI2.Visible = True
        txtFI2.Text = SFD1.FileName
        ' With no arguments, FileClose closes every file opened with FileOpen, including report
        ' file 2.
        FileClose()
    End Sub
    ''' <summary>
    ''' Draws a rule of 76 dashes from column 2 of file 2, and the trailing TAB(2) moves later
    ''' output to a fresh line.
    ''' </summary>
    Private Sub Draw_line()
        Print(2, TAB(2), "-")
        For intI As Integer = 1 To 75
            Print(2, "-")
        Next
        Print(2, TAB(2))
    End Sub
    ''' <summary>
    ''' Same rule as Draw_line, but 56 dashes long and written to file 3.
    ''' </summary>
    Private Sub Short_line()

        Print(3, TAB(2), "-")
        For intI As Integer = 1 To 55
            Print(3, "-")
        Next
        Print(3, TAB(2))
    End Sub
    Private Sub Oblig_pts()
        Dim intObStn As Integer, inta As Integer, sngV2 As Single, intl As Integer, intm As Integer
        'slide adjust the obligatory points to the exact position
        If intOB = 1 Then
            intO(1) = Val(txtOB1.Text) + intK9
            sngO1(1) = -Val(txtSL1.Text)
        End If
        If intOB = 2 Then
            intO(1) = Val(txtOB1.Text) + intK9 : intO(2) = Val(txtOB2.Text) + intK9
            sngO1(1) = -Val(txtSL1.Text) : sngO1(2) = -Val(txtSL2.Text)
        End If
        If intOB = 3 Then
            intO(1) = Val(txtOB1.Text) + intK9 : intO(2) = Val(txtOB2.Text) + intK9 : intO(3) = Val(txtOB3.Text) + intK9
            sngO1(1) = -Val(txtSL1.Text) : sngO1(2) = -Val(txtSL2.Text) : sngO1(3) = -Val(txtSL3.Text)
        End If
        If intOB = 4 Then
            intO(1) = Val(txtOB1.Text) + intK9 : intO(2) = Val(txtOB2.Text) + intK9
            intO(3) = Val(txtOB3.Text) + intK9 : intO(4) = Val(txtOB4.Text) + intK9
            sngO1(1) = -Val(txtSL1.Text) : sngO1(2) = -Val(txtSL2.Text)
            sngO1(3) = -Val(txtSL3.Text) : sngO1(4) = -Val(txtSL4.Text)
        End If
        If intOB = 5 Then
            intO(1) = Val(txtOB1.Text) + intK9 : intO(2) = Val(txtOB2.Text) + intK9
            intO(3) = Val(txtOB3.Text) + intK9 : intO(4) = Val(txtOB4.Text) + intK9
            intO(5) = Val(txtOB5.Text) + intK9 : sngO1(1) = -Val(txtSL1.Text)
            sngO1(2) = -Val(txtSL2.Text) : sngO1(3) = -Val(txtSL3.Text)
            sngO1(4) = -Val(txtSL4.Text) : sngO1(5) = -Val(txtSL5.Text)
        End If
        For intI = 1 To intOB
            intObStn = intO(intI)
            ' Stations within 7 of either end of the array are skipped, because the taper reaches
            ' 5 stations out and the recalculation below reads 7 out.
            If intObStn < 7 Or intObStn + 7 > UBound(sngS) Then Continue For
            'this is the section to adjust the slews to the exact position
            If sngS(intObStn) * sngO1(intI) < 0 Then Continue For
            If sngS(intObStn) * sngO1(intI) > 0 Then
                If Math.Abs(sngS(intObStn)) - Math.Abs(sngO1(intI)) <= 0 Then Continue For
            Else
                If sngS(intObStn) = 0 Then Continue For
            End If
            'make an adjustment which would bring the given new slew to zero
            'everywhere
            sngV2 = (sngS(intObStn) - sngO1(intI)) / -10
            'in all subsequent slewing process the user would have to
            'add this correction further
            sngS(intObStn) = sngS(intObStn) + sngV2 * 10        '10
            sngS(intObStn - 1) = sngS(intObStn - 1) + sngV2 * 9.5        '9.5
            sngS(intObStn + 1) = sngS(intObStn + 1) + sngV2 * 9.5
            sngS(intObStn - 2) = sngS(intObStn - 2) + sngV2 * 8
            sngS(intObStn + 2) = sngS(intObStn + 2) + sngV2 * 8
            sngS(intObStn - 3) = sngS(intObStn - 3) + sngV2 * 5.5
            sngS(intObStn + 3) = sngS(intObStn + 3) + sngV2 * 5.5
            sngS(intObStn - 4) = sngS(intObStn - 4) + sngV2 * 3
            sngS(intObStn + 4) = sngS(intObStn + 4) + sngV2 * 3
            sngS(intObStn - 5) = sngS(intObStn - 5) + sngV2
            sngS(intObStn + 5) = sngS(intObStn + 5) + sngV2
            'slew adjustment was completed above
            'this is the section which re does the station to sleeper to station
            For inta = 1 To 13
                intl = intObStn - 7
                intm = intl + inta
                sngV1(intm) = sngV(intm) - sngS(intm) + (sngS(intm - 1) + sngS(intm + 1)) * 0.5
            Next inta
        Next intI
    End Sub
    Private Sub btnVeHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Grid2.Visible = False
        btnVeShow.Enabled = True
        btnVeHide.Enabled = False
        btnCompute.Enabled = True
    End Sub
    Private Sub btnNext1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Yes leads to file entry through btnFI. No reads the first station number now and opens
        ' Form3 with it preset for keyboard entry.
        intP(8) = MsgBox("Data Entry through a file?", MsgBoxStyle.YesNo, "Select Data Entry mode")
        If intP(8) = MsgBoxResult.Yes Then
            'if data is to be entered through a file the file button should
            'be visible 
            btnFI.Visible = True
            txtFI.Visible = True
            btnFI.Focus()
        Else
            'if data is to be entered through the keyboard the file button should not
            'be visible 
            intK9 = Val(txtK9.Text)
            Form3.Show()
            Form3.txtK.Text = intK9
            Form3.txtV.Focus()
            Form3.txtV.Text = ""
        End If
        btnNext1.Enabled = False : btnVeShow.Enabled = True
        btnCompute.Enabled = True
        Opt1.Enabled = True : opt2.Enabled = True
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub btnFI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any error in the dialog jumps to L0, which ends the handler without a message.
        On Error GoTo L0
        If OFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        txtFI.Text = OFD1.FileName
        txtL1.Focus()
        Exit Sub
L0:
    End Sub
    Private Sub txtK9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim strChar As String
        strChar = e.KeyChar
        ' Digits, minus and control keys such as backspace pass, and minus is accepted at any
        ' position. Any other key is swallowed and a message is shown.
        If Char.IsDigit(CChar(strChar)) Or strChar = "-" Or Char.IsControl(CChar(strChar)) Then
        Else
            e.Handled = True
            MsgBox("First Station Number has to be a an integer", MsgBoxStyle.OkCancel, "Re-enter the First Station Number")
        End If
    End Sub
    Public Sub Max_min_slews()
        ' Both extremes start at station 1, and the strict comparisons keep the first station on
        ' ties. The ElseIf skips the minimum test for a new maximum, which, being above the
        ' current maximum, cannot also be a new minimum.
        sngSMAX = sngS(1) : sngSMIN = sngS(1)
        intStn1 = 1 - intK9 : intStn2 = 1 - intK9
        For intI = 2 To intK
            If sngSMAX < sngS(intI) Then
                sngSMAX = sngS(intI) : intStn1 = intI - intK9
            ElseIf sngSMIN > sngS(intI) Then
                sngSMIN = sngS(intI) : intStn2 = intI - intK9
            End If
        Next intI
        lblN3.Visible = True : txtMaxSlew.Visible = True
        txtMaxSlew.Text = Format(sngSMAX, "####") : txtStn1.Enabled = True
        txtStn1.Visible = True : txtStn1.Text = Format(intStn1, "###")
        txtMinSlew.Enabled = True : txtMinSlew.Visible = True
        txtMinSlew.Text = Format(sngSMIN, "####") : txtStn2.Visible = True
        txtStn2.Text = Format(intStn2, "###")
    End Sub
    Private Sub btnGR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnGR2.Visible = False : Grid1.RowCount = 1
        Grid1.Visible = True : Grid1.Left = 400
        Grid1.Top = 100 : Grid1.Height = 500 : Grid1.Width = 260
        ' Sets the shared intK9 to 1 minus the entered first station, so row 1 shows that station:
        ' entering 5 gives intK9 = -4, and 1 - (-4) = 5. Code run later reads this value of intK9.
        intK9 = Val(txtK9.Text) : intK9 = 1 - intK9
        For intI = 1 To intK
            Grid1.Rows.Add(intI - intK9, sngV(intI), sngV1(intI), sngS(intI))
        Next
        Grid1.Height = Grid1.Height - 12 : btnGR2.Visible = True
        btnGR2.Enabled = True : btnGR1.Visible = False : btnCompute.Enabled = False
    End Sub
    Private Sub btnGR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnGR1.Visible = True : btnGR2.Visible = False
        btnGR1.Enabled = True : Grid1.Visible = False
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The form is captured before the dialog opens, so the image shows the form and not the
        ' dialog. printDocument1_PrintPage then draws that bitmap at the top-left of the page.
        CaptureScreen()
        PDG1.PrinterSettings = PrintDocument1.PrinterSettings
        If PDG1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        PrintDocument1.PrinterSettings = PDG1.PrinterSettings
        PrintDocument1.Print()
    End Sub
    Private Sub CaptureScreen()
        Dim grUser As Graphics, rectScreen As System.Drawing.Size, grImage As Graphics
        grUser = Me.CreateGraphics
        rectScreen = Me.Size
        ' The previous capture is disposed before it is replaced. CopyFromScreen copies the screen
        ' pixels under the form, so any window overlapping the form is captured too.
        If Memoryimage IsNot Nothing Then Memoryimage.Dispose()
        Memoryimage = New Bitmap(rectScreen.Width, rectScreen.Height, grUser)
        grUser.Dispose()
        grImage = Graphics.FromImage(Memoryimage)
        grImage.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, rectScreen)
        grImage.Dispose()
    End Sub
    Private Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        e.Graphics.DrawImage(Memoryimage, 0, 0)
    End Sub
    Private Sub Opt1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Choosing Opt1 shows the txtJn entry and locks opt2, while opt2 hides the entry and
        ' re-enables Opt1.
        lblJn.Visible = True
        txtJn.Visible = True
        opt2.Enabled = False
        txtJn.Focus()
    End Sub
    Private Sub opt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblJn.Visible = False
        txtJn.Visible = False
        Opt1.Enabled = True
    End Sub
End Class
