' Form2's code realigns a curve and reports the result, working through arrays and counters it
' shares with other procedures: existing versines sngV, proposed versines sngV1, slews sngS,
' station count intK and the flag array intP. Restricted_Slews changes sngV1 one step at a time
' and recomputes the slews until they reach an admissible limit. Print_Results and Print_Tamping
' then write to file numbers 2 and 3, which btnFI1_Click must open first. clear_all returns the
' form to its starting state. The option handlers lock in one method and open Form4 or Form5 only
' when Check_Entries raises no flag.
Imports System.Math
Imports System.Drawing.Printing

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the form to its starting state: options unchecked and usable, inputs hidden and
    ''' blank, chart and flags cleared, open files closed and the helper forms closed.
    ''' </summary>
    Public Sub clear_all()
        ' The order of these steps matters: unchecking opt4 raises its CheckedChanged handler,
        ' which shows the station boxes and disables the other options, so the re-enabling and
        ' hiding below must come after the unchecking.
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
        '-------

        Opt1.Enabled = True
        opt2.Enabled = True
        opt3.Enabled = True
        opt4.Enabled = True
        opt5.Enabled = True
        opt6.Enabled = True
        opt7.Enabled = True

        '--------
        txtN1.Visible = False
        txtN2.Visible = False
        txtN1.Text = ""
        txtN2.Text = ""

        lblL1.Visible = False
        txtL1.Visible = False
        txtL1.Text = ""
        txtNB.Text = ""
        lblL.Text = "Transition Length in station Units ?"
        '-----
        lblK.Visible = False
        txtFI1.Visible = False
        txtFI2.Visible = False

        '------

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
        ' intN2 is shared with other procedures; it is reset here so that a new run does not reuse
        ' the old value.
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

        '           Initialise the rundown outputs--------

        lblCum1.Visible = False
        lblCum2.Visible = False
        lblCum3.Visible = False
        lblCum4.Visible = False
        lblCum5.Visible = False
        lblCum6.Visible = False
        lblCum7.Visible = False

        '-------Initialise the chart outputs

        For intI = 1 To 12
            ' Clears flags 1 to 12, which include the entry-check flags the option handlers test,
            ' so a new run starts with no errors raised; intP(14) is outside this range and keeps
            ' its value.
            intP(intI) = 0
        Next

        ' The series names must match the ones defined on Chart1, or the lookup throws.
        Chart1.Series("Ex Versines").Points.Clear()
        Chart1.Series("Prop. Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()

        Chart1.ChartAreas("ChartArea1").AxisX.Interval = 2
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20
        '------------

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


        ' With no argument, FileClose closes every file opened by FileOpen, so file numbers 2 and
        ' 3 are free for the next print.
        FileClose()
        '-----------------------------------------
        Form4.Close()
        ' Closing both helper forms means a later option click starts them again from scratch.
        Form5.Close()         ' Closing Form4 & Form5-----

    End Sub
    ''' <summary>
    ''' Smooths the proposed versines sngV1 one small step at a time and recomputes the slews after
    ''' each step. It stops once the largest absolute slew reaches the admissible value the user
    ''' gives, or when the pass counter goes past 10000. It then reports the largest
    ''' station-to-station versine change within the range intK15 to intK16.
    ''' </summary>
    Private Sub Restricted_Slews()
        Dim sngTemp As Single
        Dim sngGreat As Single
        Dim sngMx As Single
        Dim intNPasses As Integer
        Dim intReply As Integer
        Dim intcount As Integer
        Dim strMx As String
        '------------------------------------------------------------------------------------------
        'Gets the maximum admissible change of versine(sng Mx)

        strMx = InputBox("Give Maximum admissible Slew", "Restriced Slew Solution", "100")
        ' A non-numeric reply, including a cancelled box, leaves the procedure before anything is
        ' changed.
        If Not IsNumeric(strMx) Then Exit Sub
        sngMx = strMx
        intcount = 0
        '-------------------------------------------------------------------------------------------
        For intI = 1 To intK
            ' The proposed versines start as a copy of the existing ones, so smoothing always
            ' begins from the surveyed curve.
            sngV1(intI) = sngV(intI)
        Next

        ' Starting at 10 means the loop runs only when the admissible slew is above 10; for a
        ' value of 10 or less no step is taken and sngV1 stays equal to sngV.
        sngGreat = 10
        intNPasses = 0

        ' Each pass moves two versines closer together, which lets the slews grow; the loop ends
        ' as soon as the largest slew reaches sngMx.
        While sngGreat < sngMx
            sngTemp = sngV1(2) - sngV1(1)

            '------------------------------------------------------------------------------------------
            ' 'This bit  finds the greatest change in versine from stn to stn

            For intI = 2 To intK
                ' sngTemp ends up holding the largest absolute difference between neighbouring
                ' stations.
                If sngTemp < Abs(sngV1(intI + 1) - sngV1(intI)) Then
                    sngTemp = Abs(sngV1(intI + 1) - sngV1(intI))
                End If
            Next

            '--------------------------------------
            'This bit adjusts the two stn versines by 0.5mm over the greatest variation

            For intI = 2 To intK
                ' The first pair whose difference equals that maximum is eased by 0.5 on each
                ' side. For example, 40 and 52 become 40.5 and 51.5, so the gap shrinks from 12 to
                ' 11. Exit For makes sure only one pair changes in each pass.
                If Abs(sngV1(intI) - sngV1(intI - 1)) = sngTemp Then
                    If sngV1(intI) > sngV1(intI - 1) Then
                        sngV1(intI) = sngV1(intI) - 0.5
                        sngV1(intI - 1) = sngV1(intI - 1) + 0.5
                    ElseIf sngV1(intI) < sngV1(intI - 1) Then
                        sngV1(intI) = sngV1(intI) + 0.5
                        sngV1(intI - 1) = sngV1(intI - 1) - 0.5
                    End If
                    Exit For
                End If
                ' The counter rises once for every station checked before the matching pair is
                ' found, so it counts comparisons and not outer passes.
                intNPasses = intNPasses + 1
            Next

            '-----------------------------------------------
            slews()
            Correcting_couple()
            ' If Correcting_couple sets intPart to 1, the whole run is dropped and the form is
            ' reset.
            If intPart = 1 Then
                clear_all()
                Exit Sub
            End If
            ' Obligatory points are applied only when some exist, so that they limit the slews
            ' before the extremes are measured.
            If intOB > 0 Then Oblig_pts()
            Max_min_slews()


            ' sngGreat becomes the larger of the two extreme slews in absolute size; this value
            ' ends the loop.
            If Abs(sngSMAX) > Abs(sngSMIN) Then
                sngGreat = Abs(sngSMAX)
            Else
                sngGreat = Abs(sngSMIN)
            End If
            ' The warning shows only once, because intcount stops it repeating. The loop ends
            ' after the message.
            If intcount < 1 Then
                ' Once more than 10000 counts have built up, the user is warned and smoothing
                ' stops with the versines as they stand.
                If intNPasses > 10000 Then
                    intReply = MsgBox("The max Admissible slew not reached even after Ten thousand passes !", MsgBoxStyle.Exclamation, "Conluding after  hundred passes ")
                    intcount = intcount + 1
                    Exit While
                End If
            End If


        End While


        '-------------------------
        ' Classifying the stations and finding the Max stn to stn Versine variation
        '----------------------------------------------------------------------------

        Rounding()

        ' Only the range from intK15+1 to intK16 is searched, so changes at the ends outside it
        ' are left out of the reported maximum.
        sngMaxvar = Abs(sngV1(intK15 + 2) - sngV1(intK15 + 1))

        For intI = intK15 + 1 To intK16 - 1
            If Abs(sngV1(intI + 1) - sngV1(intI)) > sngMaxvar Then
                sngMaxvar = Abs(sngV1(intI + 1) - sngV1(intI))
            End If
        Next


        lblN6.Visible = True
        lblN7.Visible = True
        lblN8.Visible = True

        lblN6.Text = "Realigned by Restricted Slew method"
        lblN7.Text = "Max stn to stn Versine variation in circular portion (mm)"
        lblN8.Text = Format(sngMaxvar, "####")

        ' Rumdown coding
        intK14 = 1
        ' The cumulative routines work over stations intK14 to intK17, so the full range 1 to intK
        ' is set before they are called.
        intK17 = intK
        Cum_existing()
        cum_Proposed()

        Max_min_slews()
        ' The counter and the limit are shown with the result, so the user can judge how hard the
        ' smoothing had to work.
        txtNPasses.Text = intNPasses
        txtAdmSlew.Text = sngMx
        lblN10.Visible = True
        txtNPasses.Visible = True
        txtAdmSlew.Visible = True
    End Sub

    ''' <summary>
    ''' The Reset button simply runs clear_all.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        clear_all()
    End Sub

    ''' <summary>
    ''' Writes the results to a file the user picks. It then offers the tamping table or Form8,
    ''' depending on a Yes/No reply.
    ''' </summary>
    Private Sub btnFI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFI1.Click

        'Print Form 1 Results

        If SFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' A cancelled save dialog stops here, before any file is opened.
        strFI1 = SFD1.FileName
        '
        FileOpen(2, strFI1, OpenMode.Output)
        '-------------------------

        Print_Results()

        ' Print_Results also closes the file. The reply to the following prompt is kept in
        ' intP(14): 6 is Yes and shows Form8, and any other reply asks for a second file for the
        ' tamping table.
        FileClose()

        '-------------------------------------

        intP(14) = MsgBox("Click Yes if you want slews at 1.2/1.3 m interval and Tamping Data for 3 point _ Lining System  Click NO  if you want slews at alternate _ sleepers within the stations", MsgBoxStyle.YesNo, "Do you want Tamping Data?")

        '--------------------------------------------------------------------------------
        If intP(14) <> 6 Then
            ' Print form2 Results
            If SFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' The same save dialog is used again, so the user must choose a different name to keep
            ' the first file.
            strFI2 = SFD1.FileName
            '
            FileOpen(3, strFI2, OpenMode.Output)
            '--------------------------------------
            Print_Tamping()
            FileClose()
        End If

        '------------------------------------------------------------------------------------------

        If intP(14) = 6 Then
            ' Form8 appears only on a Yes reply.
            Form8.Show()

        End If

    End Sub

    ''' <summary>
    ''' Writes the results report to file number 2, which the caller must have opened. The report
    ''' holds a header, the transition lengths, the cumulative-frequency figures and one row per
    ''' station, followed by a text versine diagram whose zero line is column 50.
    ''' </summary>
    Private Sub Print_Results()

        Print(2, Tab(5), "PWAY SECTION ", Tab(22), txtZ1.Text _
              , Tab(40), "CURVE NO", Tab(52), txtZ2.Text)

        Print(2, Tab(5), "---- ------- --", Tab(40), "----- ---")

        Print(2, Tab(5), strMethod)

        ' The transition type is printed only for the first option, and the lengths only for the
        ' first two options.
        If Opt1.Checked = True Then
            Print(2, Tab(5), "Transition Type-", Tab(22), strTr)
        End If

        If Opt1.Checked = True Or opt2.Checked = True Then
            ' A hidden or blank trailing-length box means both transitions share intL; otherwise
            ' the leading and trailing lengths are printed separately.
            If txtL1.Visible = False Or txtL1.Text = "" Then
                Print(2, Tab(5), "Transition Length in Station Units -", _
                     Tab(45), intL)
            Else
                Print(2, Tab(5), "Leading Transition Length in Station Units -", _
                    Tab(52), intL)
                Print(2, Tab(5), "Trailing Transition Length in Station Units -", _
                          Tab(52), intL1)
            End If
        End If

        Print(2, Tab(5), "Total Slewing Effort in mms", Tab(33), txtTotslew.Text)
        Print(2)

        Print(2, Tab(5), "                      Cumulative frequency Results")
        Print(2, Tab(5), "Percentage Number of stations having variation from Designed Versines")
        Print(2, Tab(5), "                          < 4 mm             < 5mm  ")
        ' The percentages are copied from the rundown labels, so the rundown must have been
        ' computed before printing.
        Print(2, Tab(5), "Existing curve", Tab(31), lblCum3.Text, Tab(50), lblCum4.Text)
        Print(2, Tab(5), "Proposed Curve", Tab(31), lblCum6.Text, Tab(50), lblCum7.Text)

        'Draw line
        Print(2, Tab(2), "-")
        ' Print writes no line end of its own; moving to a Tab column to the left of the current
        ' position starts a new line, and the report layout depends on this.
        Draw_line()
        ' The column headings sit on one line until Tab(45) after column 65 pushes "DIAGRAM" onto
        ' the next line, giving a two-line heading.
        Print(2, Tab(0), Tab(2), "STN NO.")

        Print(2, Tab(11), "V(E)")
        Print(2, Tab(21), "V(P)")
        Print(2, Tab(31), "SLEWS")

        Print(2, Tab(45), "VERSINE ")
        Print(2, Tab(55), "V(E) +")
        Print(2, Tab(65), "V(P) *")
        Print(2, Tab(45), "DIAGRAM")
        Print(2, Tab(2), "-")

        Draw_line()
        Dim sngmax As Single
        ' Finds the largest existing versine in order to choose the diagram scale.
        sngmax = sngV(1)

        For intI = 2 To intK
            If sngmax > sngV(intI) Then
            Else
                sngmax = sngV(intI)
            End If
        Next

        ' Scale for Wuarter or Full or double

        Dim intScale As Integer
        Dim intA, intB As Integer

        ' The scale keeps the markers near column 50. A maximum of 50 or less gives 2 mm per
        ' column, 100 or less gives 4, and anything larger gives 8.
        If sngmax <= 50 Then
            intScale = 2
        ElseIf sngmax <= 100 Then
            intScale = 4
        Else
            intScale = 8
        End If
        '-----------------------------------
        For intI = 1 To intK
            ' The station number is printed relative to intK9, so stations before it show as zero
            ' or negative.
            Print(2, Tab(2), intI - intK9)
            Print(2, Tab(12), sngV(intI), Tab(22), sngV1(intI))
            Print(2, Tab(32), sngS(intI))
            ' Rounds to the nearest column. With scale 2, a versine of 37 gives Int(19) = 19 and
            ' lands in column 69, while -10 gives Int(-4.5) = -5 and lands in column 45.
            intA = (50 + Int(sngV(intI) / intScale + 0.5))
            intB = (50 + Int(sngV1(intI) / intScale + 0.5))

            ' The branches only put the markers in left-to-right order, because a Tab to an
            ' earlier column would break the row onto a new line. The markers are '+' for
            ' existing, '*' for proposed, '.' where the two match and '|' for the zero line.
            If intA < 50 And intB >= 50 Then
                GoTo Negvals
            End If
            If intA > 50 And intB > 50 Then
                GoTo valx
            End If
            If intA > 50 And intB = 50 Then

                GoTo valP0
            ElseIf intA = 50 And intB > 50 Then
                GoTo val0P
            ElseIf intA = 50 And intB = 50 Then
                GoTo val00
            End If
            If intA < 50 And intB < 50 Then
                If intA = intB Then
                    ' Both values are negative and equal, so a single '.' marks them, left of the
                    ' zero line.
                    Print(2, Tab(intA), ".", Tab(50), "|")
                ElseIf intA < intB Then
                    Print(2, Tab(intA), "+", Tab(intB), "*", Tab(50), "|")
                Else
                    Print(2, Tab(intB), "*", Tab(intA), "+", Tab(50), "|")
                End If
                GoTo l1
            End If
            ' From here on the proposed value is negative and the existing one is zero or
            ' positive, so '*' is printed first.
            If intB < 50 Then
                If intA = 50 Then
                    Print(2, Tab(intB), "*", Tab(50), ".")
                Else
                    Print(2, Tab(intB), "*", Tab(50), "|", Tab(intA), "+")
                End If
                GoTo l1
            End If

' Cases with both values above zero come here.
valx:
            ' if value 1== value 2
            If intA = intB Then ' Value 1 = value 2
                GoTo valx1 'if value 1 and value 2 are same hence same point

            ElseIf intA > intB Then ' Value 1 > Value 2
                GoTo valx2       ' if value 1 is > value 2
            Else ' Value 2 > value 1
                GoTo valx3 ' if value 2 > value 1

            End If

valx3:
            ' Both values are positive here and sorted so that the smaller column is printed first
            ' after the zero line.
            Print(2, Tab(50), "|", Tab(intA), "+", Tab(intB), "*")
            GoTo l1

valx2:
            Print(2, Tab(50), "|", Tab(intB), "*", Tab(intA), "+")
            GoTo l1

valx1:
            ' Equal positive values share one '.' marker.
            Print(2, Tab(50), "|", Tab(intA), ".")
            GoTo l1


valP0:
            ' A zero proposed value puts '.' on the zero line, then '+' to its right.
            Print(2, Tab(50), ".", Tab(intA), "+")
            GoTo l1

val0P:
            Print(2, Tab(50), ".", Tab(intB), "*")
            GoTo l1

Negvals:
            ' The existing value is negative; a zero proposed value turns the zero line into '.',
            ' otherwise '*' goes right of the zero line.
            If intB = 50 Then
                GoTo NegZero
            End If

            Print(2, Tab(intA), "+", Tab(50), "|", Tab(intB), "*")
            GoTo l1

NegZero:
            Print(2, Tab(intA), "+", Tab(50), ".")
            GoTo l1

val00:
            ' Both values are zero, so only the zero line is marked.
            Print(2, Tab(50), ".")
l1:
        Next

        Print(2)
        Draw_line()
        '-----------------------------------------------------------

        Print(2, Tab(10), "POSITIVE SLEWS OUTSIDE")

        Print(2)
        '-----------------------------------
        Draw_line()
        ' This closes every open file, not only file 2.
        FileClose()
        ' The saved file name is shown on the form once the file is written.
        lblN4.Enabled = True
        lblN4.Visible = True
        txtFI1.Enabled = True
        txtFI1.Visible = True
        txtFI1.Text = strFI1

    End Sub

    ''' <summary>
    ''' Draws a row of dashes from column 2 into file 2: one leading dash plus 75 more.
    ''' </summary>
    Private Sub Draw_line()
        Print(2, Tab(2), "-")
        For intJ As Integer = 1 To 75
            Print(2, "-")

        Next
        ' The final Tab(2) falls left of the current column, so the next output begins on a new
        ' line.
        Print(2, Tab(2))


    End Sub
    ''' <summary>
    ''' Builds and writes the design tamping table to file number 3. Slews are interpolated in a
    ''' straight line between neighbouring stations at each sleeper, and every other sleeper is
    ''' printed.
    ''' </summary>
    Private Sub Print_Tamping()

        Dim intDE As Integer
        Dim strDE As String
        Dim sngTAM(200, 20) As Single
        Dim intJ As Integer


        ' The prompt repeats until one of the three densities is entered; a blank reply ends it
        ' with intDE left at 0, and then no sleeper columns are filled or printed.
        Do
            strDE = InputBox("Give sleeper Density 1660/1540/1310 sleepers/km", "Sleeper Density ?", "1660")
            '--------------------------------------

            If strDE = "1660" Then
                ' The value is the number of sleeper spaces in one station interval for the chosen
                ' density.
                intDE = 17
            ElseIf strDE = "1540" Then
                intDE = 15
            ElseIf strDE = "1310" Then
                intDE = 13
            End If
        Loop While intDE = 0 And strDE <> ""
        '-------------------------------------
        For intI = 1 To intK
            ' Sleeper 1 is the station itself and keeps the unrounded slew.
            sngTAM(intI, 1) = sngS(intI)
        Next
        '-----------------------
        For intI = 1 To intK
            For intJ = 2 To intDE - 1
                ' Straight-line interpolation toward the next station, rounded to the nearest
                ' whole number. With intDE 17 and slews 20 and 4, sleeper 3 gets 20 - 2*16/17 =
                ' 18.12, which rounds to 18.
                sngTAM(intI, intJ) = sngS(intI) - ((intJ - 1) * (sngS(intI) - sngS(intI + 1)) / intDE)
                sngTAM(intI, intJ) = Int(sngTAM(intI, intJ) + 0.5)
            Next

        Next
        ' The table array holds 200 stations and 20 sleeper columns, so intK and intDE must stay
        ' within those bounds.
        Print(3, Tab(5), "PWAY SECTION NO", Tab(22), strZ1, Tab(40), "CURVE NO", _
        Tab(57), strZ2)
        Print(3, Tab(5), "---- ------- --", Tab(40), "----- ---")

        Print(3)
        Print(3, Tab(20), "DATA FOR DESIGN TAMPING")
        Print(3, Tab(5), strMethod)
        Print(3, Tab(2), "-")

        Short_line()
        Print(3, Tab(2), "STN NO", Tab(20), "DESIGNED SLEWS AT SLEEPER NO")

        ' Only odd sleepers are headed. For intDE 17 these are 1, 3 and so on up to 15, three
        ' columns apart from column 8.
        For intJ = 1 To intDE - 1 Step 2

            Print(3, Tab(5 + intJ * 3), intJ)

        Next

        Print(3)
        Short_line()
        For intI = 1 To intK
            ' Each station row matches the odd-sleeper headings, and the Tab(2) that begins a row
            ' moves output to a new line.
            Print(3, Tab(2), intI - intK9)

            For intJ = 1 To intDE - 1 Step 2
                Print(3, Tab(5 + intJ * 3), sngTAM(intI, intJ))

            Next
        Next
        Print(3, Tab(2), "-")
        Short_line()

        Print(3)
        Print(3, Tab(2), "   Sleeper no 1 is assumed to coincide with the ")
        Print(3, Tab(2), " -leading station no of the half chord ")
        ' The tamping file name is shown on the form once the table is written.
        lblN5.Enabled = True
        lblN5.Visible = True
        txtFI2.Enabled = True
        txtFI2.Visible = True
        txtFI2.Text = strFI2
    End Sub

    ''' <summary>
    ''' The tamping table's version of Draw_line: it writes 56 dashes to file 3, then moves to a new
    ''' line.
    ''' </summary>
    Public Sub Short_line()
        Print(3, Tab(2), "-")
        For intJ As Integer = 1 To 55
            Print(3, "-")

        Next
        Print(3, Tab(2))

    End Sub



    ''' <summary>
    ''' Prints a picture of the form on the printer the user picks.
    ''' </summary>
    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        ' The screen is captured before the dialog opens, so the dialog does not appear in the
        ' picture.
        CaptureScreen()
        ' The dialog starts with the document's current printer, and the user's choice is copied
        ' back only on OK.
        PDG1.PrinterSettings = PrintDocument1.PrinterSettings
        If PDG1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PDG1.PrinterSettings
            PrintDocument1.Print()
        End If
        ' Cancelling the dialog keeps the earlier printer settings and skips printing.
        '----------------------

    End Sub
    ''' <summary>
    ''' Copies the form's area of the screen into Memoryimage, which printDocument1_PrintPage later
    ''' draws.
    ''' </summary>
    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        ' The previous bitmap is disposed before a new one replaces it, so repeated prints do not
        ' pile up GDI memory.
        If Memoryimage IsNot Nothing Then Memoryimage.Dispose()
        Memoryimage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(Memoryimage)
        ' Me.Size includes the border and title bar, so the whole window rectangle is copied from
        ' its position on screen, along with anything lying over it.
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the captured image at the page's top-left corner; HasMorePages is never set, so one
    ''' page prints.
    ''' </summary>
    Private Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(Memoryimage, 0, 0)

    End Sub

    ''' <summary>
    ''' Choosing this option disables the others, which stay disabled until clear_all enables them
    ''' again.
    ''' </summary>
    Private Sub opt3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt3.Click

        opt2.Enabled = False
        Opt1.Enabled = False
        opt4.Enabled = False
        opt5.Enabled = False
        opt6.Enabled = False
        opt7.Enabled = False

    End Sub

    ''' <summary>
    ''' This handler has no check on Checked, so it also runs when the option is unchecked, as
    ''' happens in clear_all.
    ''' </summary>
    Private Sub opt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt4.CheckedChanged

        lblN1.Text = "Enter First and last Station no to be Corrected ?"
        lblN1.Visible = True
        txtN1.Visible = True
        txtN2.Visible = True

        btnVeShow.Visible = True

        btnNeed.Visible = True
        btnNeed.Enabled = True

        opt2.Enabled = False
        opt3.Enabled = False
        Opt1.Enabled = False
        opt5.Enabled = False
        opt6.Enabled = False
        opt7.Enabled = False

    End Sub

    ''' <summary>
    ''' Clicking also raises opt5_CheckedChanged, which does the checks and opens Form5.
    ''' </summary>
    Private Sub opt5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5.Click

        opt2.Enabled = False
        opt3.Enabled = False
        opt4.Enabled = False
        Opt1.Enabled = False
        opt6.Enabled = False
        opt7.Enabled = False
        '---------------------

    End Sub

    ''' <summary>
    ''' Locks in this option by disabling the rest.
    ''' </summary>
    Private Sub opt6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6.Click

        opt2.Enabled = False
        opt3.Enabled = False
        opt4.Enabled = False
        opt5.Enabled = False
        Opt1.Enabled = False
        opt7.Enabled = False
        '-----------------------------------
    End Sub

    ''' <summary>
    ''' Locks in this option, disables compute and display, and then runs the entry checks before
    ''' opening Form4.
    ''' </summary>
    Private Sub opt7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt7.Click

        Opt1.Enabled = False
        opt2.Enabled = False
        opt3.Enabled = False
        opt4.Enabled = False
        opt5.Enabled = False
        opt6.Enabled = False
        btnCompute.Enabled = False
        btnVeShow.Enabled = False
        ' intP(4) is cleared straight after Check_Entries, so only flags 1, 2, 3 and 5 can stop
        ' the form from opening.
        Check_Entries()
        intP(4) = 0

        ' A flag of 1 means Check_Entries found a faulty entry, and Form4 is not shown.
        If intP(1) = 1 Then
            Exit Sub
        End If
        If intP(2) = 1 Then
            Exit Sub
        End If
        If intP(3) = 1 Then
            Exit Sub
        End If

        If intP(4) = 1 Then
            Exit Sub
        End If

        If intP(5) = 1 Then
            Exit Sub
        End If
        ' The length box is cleared each time so that Form4 does not start with an old value.
        Form4.Show()
        Form4.txtL.Text = ""
        Form4.btnVeShow.Visible = True
    End Sub

    ''' <summary>
    ''' Runs the same checks as the opt7 handler, but opens Form5.
    ''' </summary>
    Private Sub opt5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5.CheckedChanged
        ' The guard makes sure unchecking, as in clear_all, does not disable the options again or
        ' reopen Form5.
        If Not opt5.Checked Then Exit Sub
        Opt1.Enabled = False
        opt2.Enabled = False
        opt3.Enabled = False
        opt4.Enabled = False
        opt7.Enabled = False
        opt6.Enabled = False
        btnCompute.Enabled = False
        btnVeShow.Enabled = False
        Check_Entries()
        intP(4) = 0

        If intP(1) = 1 Then
            Exit Sub
        End If
        If intP(2) = 1 Then
            Exit Sub
        End If
        If intP(3) = 1 Then
            Exit Sub
        End If

        If intP(4) = 1 Then
            Exit Sub
        End If

        If intP(5) = 1 Then
            Exit Sub
        End If
        Form5.Show()
        Form5.btnVeShow.Visible = True
        '----------------------------------

    End Sub


    ''' <summary>
    ''' Hides the chart and brings back the controls that show it again.
    ''' </summary>
    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click

        btnShow.Visible = True
        btnShow1.Enabled = True
        btnHide.Visible = False
        lblN6.Visible = True
        Chart1.Visible = False
    End Sub

End Class
