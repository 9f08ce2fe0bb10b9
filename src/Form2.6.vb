' Writes the curve realignment report and the design tamping table to files numbered 2 and 3,
' which must already be open, and also prints an image of the form, plots versines and slews on
' Chart1, and locks the option buttons once one is chosen. Print_Results, Print_Tamping and the
' chart buttons all read shared Form2 state: existing versines sngV, proposed versines sngV1,
' slews sngS, station count intK and station offset intK9. Both reports use Print with TAB. Print
' never ends a line itself, and a TAB to a column left of the current position starts a new line,
' so the column order in each call sets the layout. PrintButton_Click needs CaptureScreen to fill
' Memoryimage before PrintDocument1 raises PrintPage.
Imports System.Math

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes to file 2 a header from the form's text boxes, the cumulative frequency percentages,
    ''' then one row per station with existing versine, proposed versine, slew and a text bar
    ''' diagram.
    ''' </summary>
    Private Sub Print_Results()
        Print(2, TAB(5), "PWAY SECTION ", TAB(22), txtZ1.Text, TAB(40), "CURVE NO", TAB(52), txtZ2.Text)
        Print(2, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(2, TAB(5), strMethod)
        If Opt1.Checked = True Then
            Print(2, TAB(5), "Transition Type-", TAB(22), strTr)
        End If

        If Opt1.Checked = True Or opt2.Checked = True Then
            ' Separate leading and trailing lengths are printed only when txtL1 is visible and
            ' filled; otherwise the single length intL is reported.
            If txtL1.Visible = False Or txtL1.Text = "" Then
                Print(2, TAB(5), "Transition Length in Station Units -", TAB(45), intL)
            Else
                Print(2, TAB(5), "Leading Transition Length in Station Units -", TAB(52), intL)
                Print(2, TAB(5), "Trailing Transition Length in Station Units -", TAB(52), intL1)
            End If
        End If
        Print(2, TAB(5), "Total Slewing Effort in mms", TAB(33), txtTotslew.Text)

        Print(2)
        Print(2, TAB(5), "                      Cumulative frequency Results")
        Print(2, TAB(5), "Percentage Number of stations having variation from Designed Versines")
        Print(2, TAB(5), "                          < 4 mm             < 5mm  ")
        Print(2, TAB(5), "Existing curve", TAB(31), lblCum3.Text, TAB(50), lblCum4.Text)
        Print(2, TAB(5), "Proposed Curve", TAB(31), lblCum6.Text, TAB(50), lblCum7.Text)
        Print(2, TAB(2), "-")
        Draw_line()
        ' The headings share one line until TAB(45) for DIAGRAM, which is left of the V(P) heading
        ' and so moves to the next line.
        Print(2, TAB(0), TAB(2), "STN NO.")
        Print(2, TAB(11), "V(E)")
        Print(2, TAB(21), "V(P)")
        Print(2, TAB(31), "SLEWS")
        Print(2, TAB(45), "VERSINE ")
        Print(2, TAB(55), "V(E) +")
        Print(2, TAB(65), "V(P) *")
        Print(2, TAB(45), "DIAGRAM")
        Print(2, TAB(2), "-")

        Draw_line()

        Dim sngW, sngX As Single
        Dim intAA, intAB, intAC, intAD, intAF As Integer

        ' The diagram scale is taken from the largest existing versine alone.
        sngW = sngV(1)
        For intI = 2 To intK
            If sngW > sngV(intI) Then
            Else
                sngW = sngV(intI)
            End If
        Next intI
        ' intAC is millimetres per diagram column. A maximum up to 50 gives 2, up to 100 gives 4,
        ' anything larger gives 8, so for maxima up to 200 no bar reaches more than about 25
        ' columns from the axis.
        If sngW > 50 Then
        Else
            intAC = 2 : GoTo chng_sca1
        End If
        If sngW > 100 Then
        Else
            intAC = 4 : GoTo chng_sca1
        End If

        intAC = 8 : GoTo chng_sca1

chng_sca1:

        For intI = 1 To intK

            ' TAB(2) lies left of where the previous row ended, so each station starts a new line.
            Print(2, TAB(2), intI - intK9)

            Print(2, TAB(12), sngV(intI), TAB(22), sngV1(intI))
            Print(2, TAB(32), sngS(intI))

            ' Column 50 is the zero axis and values round to the nearest column. With intAC = 2, a
            ' versine of 30 maps to 50 + Int(15.5) = 65, and -7 maps to 50 + Int(-3) = 47.
            intAA = 50 + Int(sngV(intI) / intAC + 0.5)
            intAB = 50 + Int(sngV1(intI) / intAC + 0.5)

            ' The jumps sort each pair into cases so its marks are written in increasing column
            ' order. Pairs matching none of the tests fall into compare_both, such as both below
            ' the axis, or proposed below it with existing at or above it.
            If intAA < 50 And intAB >= 50 Then GoTo exist_below_proposed

            If intAA > 50 And intAB > 50 Then GoTo compare_both

            If intAA > 50 And intAB = 50 Then GoTo exist_above

            If intAA = 50 And intAB > 50 Then GoTo proposed_above

            If intAA = 50 And intAB = 50 Then GoTo on_average
compare_both:
            ' '+' marks the existing versine and '*' the proposed one. '|' is the axis, and '.'
            ' marks a column where two marks, or a mark and the axis, coincide.
            If intAA < 50 And intAB < 50 Then
                If intAA = intAB Then
                    Print(2, TAB(intAA), ".", TAB(50), "|")
                ElseIf intAA < intAB Then
                    Print(2, TAB(intAA), "+", TAB(intAB), "*", TAB(50), "|")
                Else
                    Print(2, TAB(intAB), "*", TAB(intAA), "+", TAB(50), "|")
                End If
                GoTo set_of_exist
            End If
            ' Here intAB is below the axis and intAA at or above it, so '*' is written first; when
            ' intAA sits on the axis, a single '.' stands for it and the axis.
            If intAB < 50 Then
                If intAA = 50 Then
                    Print(2, TAB(intAB), "*", TAB(50), ".")
                Else
                    Print(2, TAB(intAB), "*", TAB(50), "|", TAB(intAA), "+")
                End If
                GoTo set_of_exist
            End If
            ' Only pairs with both marks right of the axis reach this point.
            If intAA = intAB Then GoTo coincide

            If intAA > intAB Then
                Print(2, TAB(50), "|", TAB(intAB), "*", TAB(intAA), "+")
            Else
                Print(2, TAB(50), "|", TAB(intAA), "+", TAB(intAB), "*")
            End If

            GoTo set_of_exist
exist_below_proposed:
            ' intAA is already below the axis; if intAB is exactly on it, the axis column gets '.'
            ' instead of '|' and '*'.
            If intAB = 50 Then GoTo exist_below
            Print(2, TAB(intAA), "+", TAB(50), "|", TAB(intAB), "*")

            GoTo set_of_exist

coincide:
            Print(2, TAB(50), "|", TAB(intAA), ".")
            GoTo set_of_exist
exist_below:
            Print(2, TAB(intAA), "+", TAB(50), ".")
            GoTo set_of_exist
exist_above:
            Print(2, TAB(50), ".", TAB(intAA), "+")
            GoTo set_of_exist
proposed_above:
            Print(2, TAB(50), ".", TAB(intAB), "*")
            GoTo set_of_exist
' Both values round onto the axis, so one '.' covers them.
on_average:
            Print(2, TAB(50), ".")

set_of_exist:

        Next intI
        Print(2)
        Draw_line()
        Print(2, TAB(10), "POSITIVE SLEWS OUTSIDE")
        Print(2)
        Draw_line()
        ' FileClose with no argument closes every file opened with FileOpen, not only number 2.
        FileClose()
        lblN4.Enabled = True
        lblN4.Visible = True
        txtFI1.Enabled = True
        txtFI1.Visible = True
        txtFI1.Text = strFI1
    End Sub
    Private Sub Draw_line()
        Print(2, TAB(2), "-")
        ' The closing TAB(2) moves output to column 2 of the next line, so whatever follows starts
        ' on a fresh line.
        For intAA = 1 To 75
            Print(2, "-")
        Next intAA
        Print(2, TAB(2))
    End Sub
    ''' <summary>
    ''' Spreads each station's designed slew over the sleepers up to the next station and writes the
    ''' odd-numbered sleepers to file 3.
    ''' </summary>
    Private Sub Print_Tamping()
        Dim intAA, intAB, intAC As Integer
        Dim intP0 As Integer

        ' This caps intK at 300 and intP0 - 1 at 20.
        Dim Sngtamp(300, 20) As Single

        Dim strDensity As String
        ' Only the three listed densities are accepted; any other answer, including Cancel, shows
        ' a message and exits before anything is computed or written.
        strDensity = InputBox("Give sleeper Density 1660/1540/1310 sleepers/km", "Sleeper Density ?", "1660")
        If strDensity = "1660" Then
            ' intP0 is the number of sleeper intervals between two stations, and sleepers 1 to
            ' intP0 - 1 are filled for each station.
            intP0 = 17
        ElseIf strDensity = "1540" Then
            intP0 = 15
        ElseIf strDensity = "1310" Then
            intP0 = 13
        Else
            MsgBox("Sleeper Density has to be 1660, 1540 or 1310", MsgBoxStyle.OkOnly, "Sleeper Density ?")
            Exit Sub
        End If
        For intI = 1 To intK

            ' Sleeper 1 lies on the station itself and keeps the slew unrounded.
            Sngtamp(intI, 1) = sngS(intI)
        Next intI

        For intI = 1 To intK

            For intAA = 2 To intP0 - 1
                ' Linear interpolation from this station's slew toward the next one, rounded to a
                ' whole unit. With intP0 = 17, sngS(i) = 20 and sngS(i + 1) = 3, sleeper 5 gets 20
                ' - 4 * 17 / 17 = 16. The last station reads sngS(intK + 1).
                Sngtamp(intI, intAA) = sngS(intI) - (((intAA - 1) * (sngS(intI) - sngS(intI + 1))) / intP0)
                Sngtamp(intI, intAA) = Int(Sngtamp(intI, intAA) + 0.5)

            Next

        Next
        Print(3, TAB(5), "PWAY SECTION NO", TAB(22), strZ1, TAB(40), "CURVE NO", TAB(57), strZ2)
        Print(3, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(3)
        Print(3, TAB(20), "DATA FOR DESIGN TAMPING")
        Print(3, TAB(5), strMethod)
        Print(3, TAB(2), "-")
        Short_line()
        Print(3, TAB(2), "STN NO", TAB(20), "DESIGNED SLEWS AT SLEEPER NO")
        ' Headings and values share the column formula 5 + 3 * sleeper number, so each value sits
        ' under its sleeper. For intP0 = 17, sleepers 1, 3, ..., 15 land at columns 8 to 50.
        For intAA = 1 To intP0 - 1 Step 2
            Print(3, TAB(5 + intAA * 3), intAA)
        Next
        Print(3)
        Short_line()

        For intI = 1 To intK

            ' The station number is intI - intK9, and TAB(2) starts each station on a new line.
            Print(3, TAB(2), intI - intK9)
            For intAA = 1 To intP0 - 1 Step 2
                Print(3, TAB(5 + intAA * 3), Sngtamp(intI, intAA))
            Next
        Next

        Print(3, TAB(2), "-")
        Short_line()
        Print(3)
        Print(3, TAB(2), "   Sleeper no 1 is assumed to coincide with the ")
        Print(3, TAB(2), " -leading station no of the half chord ")

        ' The tamping file field appears only after a run that got past the density prompt.
        lblN5.Enabled = True
        lblN5.Visible = True
        txtFI2.Enabled = True
        txtFI2.Visible = True
        txtFI2.Text = strFI2

    End Sub
    Sub Short_line()
        Dim ab As Integer
        Print(3, TAB(2), "-")
        ' Same pattern as Draw_line, but 55 dashes on file 3 to match the narrower tamping table.
        For ab = 1 To 55
            Print(3, "-")
        Next ab
        Print(3, TAB(2))
    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        ' The form is captured before the print dialog opens, so the dialog is not in the image.
        CaptureScreen()
        ' The dialog starts from PrintDocument1's settings, and they are copied back only on OK,
        ' so Cancel leaves them unchanged.
        PDG1.PrinterSettings = PrintDocument1.PrinterSettings
        If PDG1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PDG1.PrinterSettings
            PrintDocument1.Print()
        End If

    End Sub
    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        ' Each print makes a fresh capture, so the previous bitmap is released first.
        If Memoryimage IsNot Nothing Then Memoryimage.Dispose()
        Memoryimage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(Memoryimage)
        ' Copies the screen area under the form, from its top-left location at its full outer
        ' size, so any window overlapping the form is captured too.
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub

    Private Sub printDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' HasMorePages is left false, so the capture prints on one page, drawn from the top-left
        ' corner.
        e.Graphics.DrawImage(Memoryimage, 0, 0)
    End Sub

    ''' <summary>
    ''' Choosing opt3 disables the other options, so the method cannot be switched afterwards.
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
    ''' Nothing here tests opt4.Checked, so this setup, which asks for the station range to correct,
    ''' runs on any change of its state.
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
    ''' Locks out the other options the same way opt3_Click does.
    ''' </summary>
    Private Sub opt5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5.Click
        opt2.Enabled = False
        opt3.Enabled = False
        opt4.Enabled = False

        Opt1.Enabled = False

        opt6.Enabled = False
        opt7.Enabled = False
    End Sub
    Private Sub opt6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6.Click
        opt2.Enabled = False
        opt3.Enabled = False
        opt4.Enabled = False

        opt5.Enabled = False

        Opt1.Enabled = False

        opt7.Enabled = False

    End Sub
    ''' <summary>
    ''' Stops if Check_Entries leaves any of intP(1) to intP(5) equal to vbOK; intP(4) is cleared
    ''' first, so only the other four can stop it. Otherwise Form4 opens with an empty txtL.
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
        Check_Entries()
        intP(4) = 0
        If intP(1) = vbOK Then Exit Sub
        If intP(2) = vbOK Then Exit Sub
        If intP(3) = vbOK Then Exit Sub
        If intP(4) = vbOK Then Exit Sub
        If intP(5) = vbOK Then Exit Sub

        Form4.Show()
        Form4.txtL.Text = ""
        Form4.btnVeShow.Visible = True

    End Sub
    ''' <summary>
    ''' Returns early when opt5 is being unchecked, so the work runs only on selection. It repeats
    ''' opt7_Click's checks but opens Form5.
    ''' </summary>
    Private Sub opt5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5.CheckedChanged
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
        If intP(1) = vbOK Then Exit Sub
        If intP(2) = vbOK Then Exit Sub
        If intP(3) = vbOK Then Exit Sub
        If intP(4) = vbOK Then Exit Sub
        If intP(5) = vbOK Then Exit Sub

        Form5.Show()
        Form5.btnVeShow.Visible = True
    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click

        ' Hiding the chart makes both show paths available again: btnShow becomes visible and
        ' btnShow1 enabled.
        btnShow.Visible = True
        btnShow1.Enabled = True
        btnHide.Visible = False
        lblN6.Visible = True
        Chart1.Visible = False
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        btnShow.Visible = False
        btnShow1.Enabled = False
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
        ' Both intervals are replaced below once the data range is known.
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = 2
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20

        Dim intXD As Integer
        Dim intYD As Integer
        Dim intYInterval As Integer = 0

        lblN6.Visible = False
        Chart1.Visible = True
        Chart1.Left = 0
        Chart1.Top = 75
        Chart1.Width = 800
        Chart1.Height = 550
        ' The Y span is the sum of the absolute slew extremes sngSMAX and sngSMIN.
        Dim sngSY As Single = Abs(sngSMAX) + Abs(sngSMIN)

        ' Aims at about 25 X labels: intK = 60 gives Int(2.9) = 2, never less than 1. The Y
        ' interval is a multiple of 10 near a twentieth of the span: a span of 600 gives 10 *
        ' Int(3.5) = 30, and any span under 300 gets 10.
        intXD = Int(intK / 25 + 0.5)
        If intXD < 1 Then intXD = 1
        intYInterval = 10 * Int(sngSY / 200 + 0.5)
        If intYInterval < 10 Then intYInterval = 10

        Chart1.ChartAreas("ChartArea1").AxisX.Interval = intXD
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = intYInterval


        ' X uses the station numbers intI - intK9 from the printed report.
        For intI = 1 To intK
            Chart1.Series("Ex. Versines").Points.AddXY(intI - intK9, sngV(intI))
            Chart1.Series("Proposed Versines").Points.AddXY(intI - intK9, sngV1(intI))
            Chart1.Series("Slews").Points.AddXY(intI - intK9, sngS(intI))
        Next intI
        Chart1.Visible = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Date.Now is converted to text in the current culture's date and time format.
        lblTime.Text = Date.Now
    End Sub
    ''' <summary>
    ''' Plots only the two versine series and scales Y from the largest existing versine, which it
    ''' also stores in sngVmax.
    ''' </summary>
    Private Sub btnShow1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow1.Click
        btnShow1.Enabled = False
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
        Dim intXD As Integer
        Dim intYD As Integer
        Dim intYInterval As Integer = 0

        sngVmax = sngV(1)
        For intI = 2 To intK
            If sngVmax < sngV(intI) Then sngVmax = sngV(intI)
        Next intI
        lblN6.Visible = False
        Chart1.Visible = True
        Chart1.Left = 0
        Chart1.Top = 75
        Chart1.Width = 800
        Chart1.Height = 550
        intXD = Int(intK / 25 + 0.5)
        If intXD < 1 Then intXD = 1
        ' For example, sngVmax = 450 gives 10 * Int(2.75) = 20; below 300 the floor of 10 applies.
        intYInterval = 10 * Int(sngVmax / 200 + 0.5)
        If intYInterval < 10 Then intYInterval = 10

        Chart1.ChartAreas("ChartArea1").AxisX.Interval = intXD
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = intYInterval


        For intI = 1 To intK
            Chart1.Series("Ex. Versines").Points.AddXY(intI - intK9, sngV(intI))
            Chart1.Series("Proposed Versines").Points.AddXY(intI - intK9, sngV1(intI))
        Next intI
        Chart1.Visible = True

    End Sub
End Class
