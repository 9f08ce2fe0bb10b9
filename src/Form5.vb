''' <summary>
''' Fits proposed versines to the leading and/or trailing transition from existing versines read
''' from a text file, and works out the slews that reach them. btnCompute_Click reads the file
''' through Read_ExVersines and copies the chosen stretch into sngV2. For the trailing end it copies
''' the stretch in reverse, so both ends are fitted from the zero-versine side. Versines then fits a
''' straight ramp up to a constant versine, and Slews turns the difference into whole-number slews
''' and matching versines. Each end's results are copied out of the shared working arrays before the
''' other end reuses them. Show_Results and btnShow_Click read only those copies.
''' </summary>
Public Class Form5
    Dim strZ1 As String
    Dim strZ2 As String
    Dim strFI As String
    Dim strZ31 As String
    Dim strZ32 As String
    Dim intL As Integer, intL1 As Integer, intK As Integer
    ''' <summary>
    ''' intK9 holds 1 minus the txtK9 value after conversion, so station number = index − intK9.
    ''' Read_ExVersines stores the raw value, so every caller converts it again after the read.
    ''' </summary>
    Dim intK5 As Integer, intK9 As Integer, intK20 As Integer, intK21 As Integer
    Dim intI As Integer
    ''' <summary>
    ''' intK1 is the length of the stretch being fitted. intK11 and intK12 keep the leading and
    ''' trailing lengths for display and charts.
    ''' </summary>
    Dim intK1 As Integer, intK11 As Integer, intK12 As Integer
    Dim intK14 As Integer, intK15 As Integer, intK16 As Integer, intK17 As Integer
    ''' <summary>
    ''' sngSl is the working slew array; sngSl1 and sngSl2 keep the leading and trailing results.
    ''' Only sngV is ever enlarged, so any fitted stretch must stay within index 300.
    ''' </summary>
    Dim sngSl(300) As Single, sngSl1(300) As Single, sngSl2(300) As Single
    ''' <summary>
    ''' sngV holds the versines read from the file, sngV2 the stretch being fitted and sngV1 its
    ''' proposal. sngV11 and sngV12 keep the leading and trailing proposals, the trailing one in
    ''' reversed order.
    ''' </summary>
    Dim sngV(300) As Single, sngV1(300) As Single, sngV11(300) As Single, sngV12(300) As Single, sngV2(300) As Single
    Dim sngK10 As Single, sngK11 As Single, sngK12 As Single, sngK13 As Single
    Dim sngS As Single, sngM As Single, sngPV As Single, sngPV1 As Single, sngPV2 As Single, sngP As Single
    Dim sngH2 As Single, sngS1 As Single, sngS2 As Single, sngCOR As Single
    Dim sngA(300) As Single
    ''' <summary>
    ''' sngSS holds half-slews rounded to whole numbers and sngFS their first differences, both
    ''' filled by Slews.
    ''' </summary>
    Dim sngFS(300) As Single, sngSS(300) As Single
    ''' <summary>
    ''' Message box answers: 1, 2, 3, 5 and 6 come from btnCompute_Click, and 4 comes from the
    ''' Yes/No question in Form5_Load.
    ''' </summary>
    Dim intP(6) As Integer
    Dim Memoryimage As Bitmap

    ''' <summary>
    ''' Copies the inputs from Form2 and asks once whether the trailing transition has its own
    ''' length. btnReset_Click keeps intP(4), so the answer lasts for the life of the form.
    ''' </summary>
    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtZ1.Text = Form2.txtZ1.Text
        txtZ2.Text = Form2.txtZ2.Text
        txtK9.Text = Form2.txtK9.Text
        txtFI.Text = Form2.txtFI.Text
        txtL.Text = Form2.txtL.Text
        ' intP(4) keeps the answer for btnCompute_Click.
        intP(4) = MsgBox(" Say Yes if they are different", MsgBoxStyle.YesNo, "Are the Transition lengths for Leading and Trailing End are Different ?")
        If intP(4) = vbYes Then
            txtL1.Visible = True
            txtL1.ReadOnly = False
            txtL1.Focus()
        End If
        btnVeShow.Enabled = True
        ' Mono draws no text in a cell whose content is shorter than a line of its font, as these
        ' raised-border rows in 11.25 pt are at the default height; Windows clips the text. The
        ' rows are given the 24 pixels that Show_Results sizes the grids for.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Grid1.RowTemplate.Height = 24
            Grid3.RowTemplate.Height = 24
        End If
    End Sub

    Private Sub btnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompute.Click
        ' Clears the stored answers except index 4. This matters because the vbOK test on intP(1)
        ' runs even when txtK20 is filled, so a vbOK left from an earlier click would end this
        ' run.
        intI = 1
        While intI <= 6
            If intI <> 4 Then intP(intI) = 0
            intI = intI + 1
        End While
        If Chk1.Checked = False And Chk2.Checked = False Then
            MsgBox("Select either Leading?trailing Transition or Both !", MsgBoxStyle.Question, "Transition Case not Selected")
            Exit Sub
        End If
        Grid2.Visible = False
        Call Read_ExVersines()
        intL = Val(txtL.Text)
        intK9 = Val(txtK9.Text)
        strZ2 = txtZ2.Text
        intK11 = 0
        intK12 = 0
        ' Example: a first station of 5 gives intK9 = −4, so index 1 shows as station 5.
        intK9 = 1 - intK9
        If Chk1.Checked = True Then
            ' An OK-only MsgBox returns vbOK. A missing entry therefore always
            ' ends the computation.
            If txtK20.Text = "" Then intP(1) = MsgBox("Enter Station No for leading Transitionup to which Correction required !", MsgBoxStyle.OkOnly, "Forgot to give Station number up to which correction required")
            If intP(1) = vbOK Then
                Exit Sub
            End If
            intK20 = Val(txtK20.Text)
            intK11 = intK20 + intK9
            ' The leading stretch must span at least 1.5 transition lengths. Example: intL = 10
            ' and first station 0 give intK9 = 1, so the index must be at least 15. The suggested
            ' station is Int(15 − 1 + 0.5) = 14, which sits at index 15.
            If intK11 < 1.5 * intL Then
                intP(5) = MsgBox("Station number to which correction is required need be changed !", MsgBoxStyle.OkOnly, "Proposed station number to which correction required does not ensure required transition length")
                lblK30.Text = "Earliest Station Number to which Correction is required be changed to"
                txtK30.Text = Int(1.5 * intL - intK9 + 0.5)
                lblK30.Visible = True
                txtK30.Visible = True
                Exit Sub
            End If
            intK1 = intK11
            For intI = 1 To intK1
                sngV2(intI) = sngV(intI)
            Next
            Call Versines()
            Call Slews()
            sngPV1 = sngPV
            ' The trailing fit reuses sngV1 and sngSl, so the leading results are saved here
            ' first.
            For intI = 1 To intK11
                sngV11(intI) = sngV1(intI)
                sngSl1(intI) = sngSl(intI)
            Next
            lblV1.Visible = True
            lblPV1.Visible = True
            lblPV1.Text = Format(sngPV1, "####.##")
        End If
        If Chk2.Checked = True Then
            If txtK21.Text = "" Then
                intP(2) = MsgBox("Enter Station No for Trailing Tansition from which Correction required !", MsgBoxStyle.OkOnly, "Forgot to give Station number from which correction required")
                If intP(2) = vbOK Then
                    Exit Sub
                End If
            End If
            If intP(4) = vbYes Then
                If txtL1.Text = "" Then
                    ' An Exclamation MsgBox has only an OK button and returns vbOK, so a missing
                    ' trailing length always ends the run.
                    intP(3) = MsgBox("Enter Length of Trailing Transition to which Correction required !", MsgBoxStyle.Exclamation, "Forgot to give  Length for Trailing Tansition !")
                    If intP(3) = vbOK Then
                        Exit Sub
                    End If
                End If
            End If
            If intP(4) = vbYes Then
                intL1 = Val(txtL1.Text)
                ' Versines reads intL, so from here the trailing fit uses the trailing length. The
                ' next click reloads intL from txtL.
                intL = intL1
            End If
            If intP(4) <> vbYes Then
                intL1 = intL
            End If
            intK21 = Val(txtK21.Text)
            ' The trailing range and the suggested station both use 1.6 transition lengths.
            If intK21 > intK - 1.6 * intL1 - intK9 - 0.5 Then
                intP(6) = MsgBox("Station number from which correction is required need be changed !", MsgBoxStyle.OkOnly, "Proposed station number from which correction required does not ensure required transition length")
                lblK30.Text = "Last Station Number from which Correction is required be changed to"
                txtK30.Text = Int(intK - 1.6 * intL1 - intK9 - 1.5)
                lblK30.Visible = True
                txtK30.Visible = True
                Exit Sub
            End If
            ' Counts the stations from index intK21 + intK9 through the last index intK. Example:
            ' intK = 50, intK9 = 1 and station 40 give 10.
            intK12 = intK - intK21 - intK9 + 1
            intK1 = intK12
            ' Reverses the stretch, so sngV2(1) is the last versine read and sngV2(intK12) is
            ' station intK21.
            For intI = intK1 To 1 Step -1
                sngV2(intI) = sngV(intK - intI + 1)
            Next
            Call Versines()
            Call Slews()
            sngPV2 = sngPV
            For intI = 1 To intK12
                sngPV2 = sngPV
                sngV12(intI) = sngV1(intI)
                sngSl2(intI) = sngSl(intI)
            Next
            lblV2.Visible = True
            lblPV2.Visible = True
            lblPV2.Text = Format(sngPV2, "####.##")
        End If
        Call Show_Results()
        FileClose()
        btnCompute.Enabled = False
        txtL1.ReadOnly = True
        btnShow.Enabled = True
        btnShow.Visible = True
        btnVeShow.Enabled = False
        btnVeHide.Enabled = False
        lblK30.Visible = False
        txtK30.Visible = False
    End Sub
    ''' <summary>
    ''' S is the sum of the stretch's versines over 1 to intK1 − 1, and M is the sum of its running
    ''' sums. Together they fix the peak versine sngPV and where the ramp starts, and the ramp is
    ''' then built to keep the same total.
    ''' </summary>
    Private Sub Versines()
        sngS = 0
        sngM = 0
        For intI = 1 To intK1 - 1
            sngS = sngS + sngV2(intI)
            sngM = sngM + sngS
        Next intI
        ' Takes the smaller root of A·PV² − (8M − 4S)·PV + 4S² = 0, with A = (intL² − 4)/3 + 1. A
        ' negative discriminant makes Math.Sqrt return NaN, which then carries into every fitted
        ' value.
        sngPV = (8 * sngM - 4 * sngS - Math.Sqrt((8 * sngM - 4 * sngS) ^ 2 - 16 * ((intL ^ 2 - 4) / 3 + 1) * sngS ^ 2)) / (2 * ((intL ^ 2 - 4) / 3 + 1))
        sngP = sngPV / intL
        ' sngK10 is the fractional index where the ramp starts, and the ramp ends intL stations
        ' later at sngK11.
        sngK10 = intK1 - (sngS + sngPV / 2) / sngPV - intL / 2
        sngK11 = sngK10 + intL
        intK14 = Int(sngK10)
        intK15 = Int(sngK11)
        For intI = 1 To intK1 - 1
            If intI <= intK14 Then
                sngV1(intI) = 0
            ElseIf intI <= intK15 Then
                ' This reduces to sngP × (intI − sngK10). Example: sngPV = 8, intL = 4 and sngK10
                ' = 3.5 give 1, 3, 5 and 7 at indices 4 to 7, and 8 from index 8 on.
                sngV1(intI) = (intK14 + 1 - sngK10) * sngP + sngP * (intI - (intK14 + 1))
            ElseIf intI > intK15 Then
                sngV1(intI) = sngPV
            End If
        Next intI
        sngS1 = 0
        For intI = 1 To intK1 - 1
            sngS1 = sngS1 + sngV1(intI)
        Next intI
        If Math.Abs(sngS1 - sngS) > 0.01 Then
            ' If rounding left the total off, the gap is spread evenly over every station,
            ' including those before the ramp.
            sngCOR = (sngS - sngS1) / (intK1 - 1)
            For intI = 1 To intK1 - 1
                sngV1(intI) = sngV1(intI) + sngCOR
            Next intI
        End If
        sngV1(intK1) = sngV(intK1)
    End Sub
    ''' <summary>
    ''' Turns proposed-minus-existing versine differences into slews, rounds them, and rebuilds the
    ''' proposed versines from the rounded slews so the two agree exactly.
    ''' </summary>
    Private Sub Slews()
        For intI = 1 To intK1
            sngA(intI) = sngV1(intI) - sngV2(intI)
        Next intI
        sngS2 = 0
        sngH2 = 0
        ' Slew = −2 × the second running sum of the differences. sngSl(1) is never assigned here
        ' and stays 0, because each run writes back 2 × Int(0 + 0.5) = 0.
        For intI = 2 To intK1
            sngS2 = sngS2 + sngA(intI - 1)
            sngH2 = sngH2 + sngS2
            sngSl(intI) = -2 * sngH2
        Next intI
        For intI = 1 To intK1 - 1
            ' Rounds the half-slew to a whole number. Int floors, so halves round upward: 2.5
            ' becomes 3 and −2.5 becomes −2.
            sngSS(intI) = Int(sngSl(intI) / 2 + 0.5)
        Next
        ' The stretch is forced to end with zero slew.
        sngSS(intK1) = 0
        sngSl(intK1) = 0
        sngFS(intK1) = 0
        For intI = 1 To intK1 - 1
            sngFS(intI) = sngSS(intI + 1) - sngSS(intI)
        Next intI
        For intI = 2 To intK1
            ' This is the second difference of the rounded half-slews. Example: half-slews 0, 1,
            ' 3, 0 give first differences 1, 2, −3 and changes 1, −5, 3 at indices 2 to 4.
            sngA(intI) = sngFS(intI) - sngFS(intI - 1)
        Next intI
        sngA(1) = 0
        For intI = 1 To intK1
            sngV1(intI) = sngV2(intI) - sngA(intI)
        Next intI
        For intI = 1 To intK1
            ' Final slews are twice the rounded half-slews, so they are always even.
            sngSl(intI) = 2 * sngSS(intI)
        Next intI
    End Sub
    ''' <summary>
    ''' An empty file leaves intK at 0. If a read fails, Finally still closes file 1, and the
    ''' exception passes to the calling handler.
    ''' </summary>
    Sub Read_ExVersines()
        strFI = txtFI.Text
        intK = 1
        ' Each value read goes into the next index from 1, and intK ends at the last index
        ' filled. sngV is enlarged when a value does not fit.
        FileOpen(1, strFI, OpenMode.Input)
        Try
            While Not EOF(1)
                If intK > UBound(sngV) Then ReDim Preserve sngV(intK)
                Input(1, sngV(intK))
                intK = intK + 1
            End While
            intK = intK - 1
            lblK.Visible = True
            txtK.Visible = True
            txtK.Text = Format(intK, "###")
            intK9 = Val(txtK9.Text)
            intL = Val(txtL.Text)
        Finally
            FileClose(1)
        End Try
    End Sub
    Private Sub btnVeShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeShow.Click
        Call Read_ExVersines()
        Grid2.Visible = True
        ' Cutting the grid back to one row keeps a repeated show from appending to the old list.
        Grid2.RowCount = 1
        Grid2.Height = 500
        intK9 = Val(txtK9.Text)
        intK9 = 1 - intK9
        For intI = 1 To intK
            Grid2.Rows.Add(intI - intK9, sngV(intI))
        Next
        btnVeShow.Enabled = False
        btnVeShow.Visible = False
        btnVeHide.Enabled = True
        btnVeHide.Visible = True
        ' Computing stays blocked while the list is shown; btnVeHide_Click turns it back on.
        btnCompute.Enabled = False
    End Sub
    Private Sub btnVeHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeHide.Click
        Grid2.Visible = False
        btnVeHide.Enabled = False
        btnVeHide.Visible = False
        btnVeShow.Visible = True
        btnVeShow.Enabled = True
        btnCompute.Enabled = True
        FileClose(1)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Unchecks and disables opt5 on Form2 before closing.
        Form2.opt5.Enabled = False
        Form2.opt5.Checked = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs on unchecking too, so it also fires during btnReset_Click.
    ''' </summary>
    Private Sub Chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk1.CheckedChanged
        txtK20.ReadOnly = False
        btnCompute.Enabled = True
        btnCompute.Visible = True
    End Sub

    Private Sub Chk2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk2.CheckedChanged
        txtK21.ReadOnly = False
        btnCompute.Enabled = True
        btnCompute.Visible = True
    End Sub
    Private Sub Show_Results()
        Grid2.Visible = False
        If Chk1.Checked = True Then
            Grid1.Visible = True
            LblTr1.Visible = True
            ' Sizes the grid to its rows. Example: 20 rows give 35 + 468 = 503 pixels.
            Grid1.Height = 35 + (intK11 * 24 - 12)
            intK9 = Val(txtK9.Text)
            intK9 = 1 - intK9
            Grid1.RowCount = 1
            For intI = 1 To intK11
                Grid1.Rows.Add(intI - intK9, sngV(intI), sngV11(intI), sngSl1(intI))
            Next
        End If
        If Chk2.Checked = True Then
            Grid3.Visible = True
            lblTr2.Visible = True
            Grid3.Height = 35 + (intK12 * 24 - 12)
            intK9 = Val(txtK9.Text)
            intK9 = 1 - intK9
            Grid3.RowCount = 1
            For intI = 1 To intK12
                ' Shows station intK21 + intI − 1 beside its existing versine and reads the
                ' reversed results from the top down. Row 1 uses index intK12, which holds station
                ' intK21.
                Grid3.Rows.Add(intK21 + intI - 1, sngV(intK21 + intK9 + intI - 1), sngV12(intK12 - (intI - 1)), sngSl2(intK12 - (intI - 1)))
            Next
        End If

        btnVeHide.Enabled = False
        btnVeShow.Enabled = False
        btnCompute.Enabled = False
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The capture runs before the print dialog opens, so the dialog is not in the image.
        Call CaptureScreen()
        PDG1.PrinterSettings = PrintDocument1.PrinterSettings
        If PDG1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.PrinterSettings = PDG1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub
    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        If Memoryimage IsNot Nothing Then Memoryimage.Dispose()
        Memoryimage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(Memoryimage)
        ' Copies screen pixels at the form's position, so any window lying over the form is
        ' captured as well.
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub
    Private Sub printDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(Memoryimage, 0, 0)
    End Sub
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        lblK.Visible = False
        txtK.Visible = False
        txtK.Visible = False
        txtL.Enabled = True
        txtL1.Enabled = True
        txtK.Text = ""
        ' intP(4) is left alone, so the Load answer still applies after a reset.
        For intI = 1 To 3
            intP(intI) = 0
        Next intI
        Grid1.RowCount = 1
        Grid2.RowCount = 1
        Grid3.RowCount = 1
        Grid1.Visible = False
        Grid2.Visible = False
        Grid3.Visible = False
        lblV1.Visible = False
        lblPV1.Visible = False
        lblPV1.Text = ""
        lblPV2.Text = ""
        lblV2.Visible = False
        lblPV2.Visible = False
        btnShow.Enabled = False
        btnHide.Enabled = False
        btnHide.Visible = False
        btnShow.Visible = True
        btnVeHide.Enabled = False
        btnVeHide.Visible = False
        btnVeShow.Visible = True
        btnVeShow.Enabled = True
        btnFI.Enabled = True
        ' Unchecking fires the Chk handlers, which make the station boxes editable and enable
        ' btnCompute. The later lines set them back, so they must stay after these two.
        Chk1.Checked = False
        Chk2.Checked = False
        txtK20.Text = ""
        txtK20.ReadOnly = True
        txtK21.Text = ""
        txtK21.ReadOnly = True
        Chart1.Series("Ex. Versines").Points.Clear()
        Chart1.Series("Proposed Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()
        Chart2.Series("Ex. Versines").Points.Clear()
        Chart2.Series("Proposed Versines").Points.Clear()
        Chart2.Series("Slews").Points.Clear()
        LblTr1.Visible = False
        lblTr2.Visible = False
        btnCompute.Enabled = False
    End Sub
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        btnShow.Enabled = False
        btnShow.Visible = False
        btnHide.Enabled = True
        btnHide.Visible = True
        Chart1.Series("Ex. Versines").Points.Clear()
        Chart1.Series("Proposed Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()
        Chart2.Series("Ex. Versines").Points.Clear()
        Chart2.Series("Proposed Versines").Points.Clear()
        Chart2.Series("Slews").Points.Clear()
        If Chk1.Checked = True Then
            Chart1.Visible = True
            Chart1.Top = 45
            Chart1.Left = 0
            ' A single chart gets 800 × 600. With both ends selected, each chart is 500 × 450 and
            ' Chart2 moves to Left = 600.
            If Chk2.Checked = False Then
                Chart1.Width = 800
                Chart1.Height = 600
            Else
                Chart1.Width = 500
                Chart1.Height = 450
            End If
            ' The x values use intK9 as the last compute left it (1 − txtK9), matching the grid's
            ' station numbers.
            For intI = 1 To intK11
                Chart1.Series("Ex. Versines").Points.AddXY(intI - intK9, sngV(intI))
                Chart1.Series("Proposed Versines").Points.AddXY(intI - intK9, sngV11(intI))
                Chart1.Series("Slews").Points.AddXY(intI - intK9, sngSl1(intI))
            Next
        End If
        If Chk2.Checked = True Then
            Chart2.Visible = True
            Chart2.Top = 45
            Chart2.Left = 0
            If Chk1.Checked = False Then
                Chart2.Width = 800
                Chart2.Height = 600
            Else
                Chart2.Left = 600
                Chart2.Width = 500
                Chart2.Height = 450
            End If
            For intI = 1 To intK12
                Chart2.Series("Ex. Versines").Points.AddXY(intK21 + (intI - 1), sngV(intK21 + intK9 + (intI - 1)))
                ' Reads the trailing arrays from the top down, the same way as Show_Results.
                Chart2.Series("Proposed Versines").Points.AddXY(intK21 + (intI - 1), sngV12(intK12 - (intI - 1)))
                Chart2.Series("Slews").Points.AddXY(intK21 + (intI - 1), sngSl2(intK12 - (intI - 1)))
            Next
        End If
    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        Chart1.Visible = False
        Chart2.Visible = False
        btnShow.Enabled = True
        btnShow.Visible = True
        btnHide.Visible = False
        btnHide.Enabled = False
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Date.Now is turned into text in the current culture's format.
        lblTime.Text = Date.Now
    End Sub
End Class
