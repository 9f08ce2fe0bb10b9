''' <summary>
''' Versines and Slews share state through form fields such as intK1, intL, sngV2, sngV1 and sngSl.
''' Each call therefore overwrites the results of the previous end.
''' </summary>
Public Class Form5
    Dim strZ1, strZ2, strFI, strZ31, strZ32 As String
    Dim intL, intL1, intK, intK5, intK9, intK20, intK21, intI, intK1, intK11, intK12 As Integer
    Dim intK14, intK15, intK16, intK17 As Integer
    Dim sngSl(300), sngSl1(300), sngSl2(300) As Single
    Dim sngV(300), sngV1(300), sngV11(300), sngV12(300), sngV2(300) As Single
    Dim sngK10, sngK11, sngK12, sngK13 As Single
    Dim sngS, sngM, sngPV, sngPV1, sngPV2, sngP As Single
    Dim sngH2, sngS1, sngS2, sngCOR As Single
    Dim sngA(300), sngFS(300), sngSS(300) As Single
    Dim intP(6) As Integer
    Dim Memoryimage As Bitmap

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtZ1.Text = Form2.txtZ1.Text ' Data available in Form2 passed on to Form5
        txtZ2.Text = Form2.txtZ2.Text
        txtK9.Text = Form2.txtK9.Text
        txtFI.Text = Form2.txtFI.Text
        txtL.Text = Form2.txtL.Text

        intP(4) = MsgBox(" Say Yes if they are different", MsgBoxStyle.YesNo, "Are the Transition lengths for Leading and Trailing End are Different ?")
        If intP(4) = vbYes Then ' If different ask for Transition length for Trailing side
            txtL1.Visible = True
            txtL1.ReadOnly = False
            txtL1.Focus()
        End If

        btnVeShow.Enabled = True ' Show existing Ex. Versines Button enabled
    End Sub

    Private Sub btnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompute.Click
        ' Without this reset, prompt results from an earlier attempt would end every later run.
        For intI = 1 To 3  ' Initialise Parameter Check to 0
            intP(intI) = 0
        Next
        If Chk1.Checked = False And Chk2.Checked = False Then ' Give error messase if no transition is selected
            MsgBox("Select either Leading?trailing Transition or Both !", MsgBoxStyle.Question, "Transition Case not Selected")
            Exit Sub
        End If
        Grid2.Visible = False       ' Grid used to show ex versines made invisible
        Read_ExVersines()           ' Call the Read Procedure and read ex versines
        intL = Val(txtL.Text)       ' This is the Transition Length
        intK9 = Val(txtK9.Text)     ' Station No. of First Station
        strZ2 = txtZ2.Text          ' Curve No.
        intK11 = 0 : intK12 = 0     ' Initialise
        ' Turns the first station number into an offset, so index i is station i − intK9. A first
        ' station of 0 gives an offset of 1, and a first station of 5 gives −4.
        intK9 = 1 - intK9           ' To Adjust for Station No 0 getting v = 0
        If Chk1.Checked = True Then ' Enter this if Leading Transition is selected
            If txtK20.Text = "" Then
                intP(1) = MsgBox("Enter Station No for leading Transitionup to which Correction required !", 0, "Forgot to give Station number up to which correction required")
            End If
            ' An OK-only MsgBox returns vbOK (1), and intP was zeroed above, so this exit happens
            ' only when the field was empty.
            If intP(1) = 1 Then Exit Sub ' This is not error check procedure It generates automatic message to enter Station No for leading transition
            intK20 = Val(txtK20.Text)  ' Station number for leading transition stored as intK20
            ' Converts the station number to an array index. With first station 0, station 20
            ' becomes index 21.
            intK11 = intK20 + intK9  ' Station No. up to which correction to be carried out is intK11
            ' Example: L = 10 with first station 0 needs an index of at least 16.
            If intK11 < 1.5 * intL + intK9 Then ' Check added to ensure that second half of transition is available
                intP(5) = MsgBox("Station number to which correction is required need be changed !", 0, "Proposed station number to which correction required does not ensure required transition length")
                lblK30.Text = "Earliest Station Number to which Correction is required be changed to"
                txtK30.Text = Int(1.5 * intL + 0.5)
                lblK30.Visible = True
                txtK30.Visible = True
                Exit Sub
            End If

            ' Versines and Slews read intK1 as the last index, so it must be set before each call.
            intK1 = intK11 ' Vairable k1 used in other Procedures
            For intI = 1 To intK1
                sngV2(intI) = sngV(intI) ' Ex versines in sngv stored into sngv2
            Next
            Call Versines() ' Call Prosedure to compute proposed versines
            Call Slews()  ' Call Procedure to ascertain slews
            ' These values are copied out because the trailing run overwrites sngPV, sngV1 and
            ' sngSl.
            sngPV1 = sngPV  ' Prop Versine squared as sngPV1
            For intI = 1 To intK11
                sngV11(intI) = sngV1(intI)  ' Prop Versines stored as SngV11
                sngSl1(intI) = sngSl(intI)
            Next
            lblV1.Visible = True         ' Display Information about the other Orphaned quantaties
            lblPV1.Visible = True
            lblPV1.Text = Format(sngPV1, "####.##")
        End If
        
        If Chk2.Checked = True Then ' Trailing Transition
            If txtK21.Text = "" Then
                intP(2) = MsgBox("Enter Station No for Trailing Tansition from which Correction required !", 0, "Forgot to give Station number from which correction required")
                If intP(2) = 1 Then Exit Sub
            End If
            
            If intP(4) = vbYes Then  ' Transition lengths at both ends different ?
                If txtL1.Text = "" Then
                    intP(3) = MsgBox("Enter Length of Trailing Transition to which Correction required !", MsgBoxStyle.Exclamation, "Forgot to give  Length for Trailing Tansition !")
                    If intP(3) = 1 Then Exit Sub
                End If
            End If
            
            If intP(4) = vbYes Then ' Yes that is different
                intL1 = Val(txtL1.Text)
                ' Versines reads intL, so the trailing length replaces it here. The leading run
                ' has already used the old value.
                intL = intL1
            End If

            If intP(4) <> vbYes Then intL1 = intL ' No not different
            
            intK21 = Val(txtK21.Text)
            ' Example: L1 = 10, intK = 51 and intK9 = 1 give a limit of 33.5, so station 33 passes
            ' and station 34 fails.
            If intK21 > (intK - (1.6 * intL1)) - intK9 - 0.5 Then
                intP(6) = MsgBox("Station number from which correction is required need be changed !", 0, "Proposed station number from which correction required does not ensure required transition length")
                lblK30.Text = "Last Station Number from which Correction is required be changed to"
                txtK30.Text = Int(intK - (1.6 * intL1) - intK9 - 1.5)
                lblK30.Visible = True
                txtK30.Visible = True
                Exit Sub
            End If

            ' Count of indices from station intK21 up to intK − 1, the last index read, where
            ' intK21 + intK9 is that station's index.
            intK12 = intK - intK21 - intK9
            intK1 = intK12
            ' The trailing end is mirrored so that Versines and Slews can work from the far end of
            ' the curve. sngV2(1) takes sngV(intK − 1), sngV2(2) takes sngV(intK − 2), and so on.
            For intI = intK1 To 1 Step -1
                sngV2(intI) = sngV(intK - intI)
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
        Call Show_Results() ' Results shown successively in Grid 1 from leading end and the Grid 2 from Trailing End
        FileClose() ' Close all the files opened for reading ?writing ex versines , prop versines and slews
        ' Compute is enabled again only by changing a checkbox or by hiding the existing versines.
        btnCompute.Enabled = False
        txtL1.ReadOnly = True
        btnShow.Enabled = True ' Button to show the chart enabled
        btnShow.Visible = True
        btnVeShow.Enabled = False ' Show ex Versines made disabled
        btnVeHide.Enabled = False
        lblK30.Visible = False
        txtK30.Visible = False
    End Sub

    Private Sub Versines()
        ' This procedure is used to evaluate the value of proposed versine.
        ' Both the leading and trailing ends use the same procedure

        sngS = 0.0
        sngM = 0.0

        For intI = 1 To intK1 - 1
            sngS = sngS + sngV2(intI)               ' The total slew is sngs
            sngM = sngM + sngS                      ' Mement about one end is sngm
        Next

        ' Compute the value of proposed versine at centre of transition PV/2

        sngPV = ((8 * sngM - 4 * sngS - Math.Sqrt((8 * sngM - 4 * sngS) ^ 2 - 16 * ((intL ^ 2 - 4) / 3 + 1) * sngS ^ 2)) / (2 * ((intL ^ 2 - 4) / 3 + 1)))
        sngP = sngPV / intL
        ' Compute the boundaries of gradual versines in ascending portion i.e., from zero to PV/L

        sngK10 = intK1 - ((sngS + sngPV / 2) / sngPV) - (intL / 2)
        sngK11 = sngK10 + intL

        ' Compute the values of gradual versines based upon the boundaries

        intK14 = Int(sngK10)
        intK15 = Int(sngK11)

        For intI = 1 To intK1 - 1
            If intI <= intK14 Then
                sngV1(intI) = 0
            ElseIf intI <= intK15 Then
                ' The first step covers only the part of a station after sngK10. With the numbers
                ' above, P = 4, so index 20 gets 2 and index 29 gets 38.
                sngV1(intI) = ((intK14 + 1 - sngK10) * sngP + sngP * (intI - (intK14 + 1)))
            ElseIf intI > intK15 Then
                sngV1(intI) = sngPV
            End If
        Next

        ' Compute the total slew S1 due to the proposed versines to make sure that it does not exceed the total slew due to the existing versines

        sngS1 = 0.0

        For intI = 1 To intK1 - 1
            sngS1 = sngS1 + sngV1(intI)
        Next

        ' Adjust the proposed versines so that S1 is equal or nearly equal to S

        If Math.Abs(sngS1 - sngS) > 0.01 Then
            If sngS1 <= sngS Then
                sngCOR = (sngS - sngS1) / (intK1 - 1)
            Else
                sngCOR = (sngS - sngS1) / (intK1 - 1)
            End If

            For intI = 1 To intK1 - 1
                sngV1(intI) = sngV1(intI) + sngCOR
            Next
        End If

        ' Index intK1 lies outside the loops above, so it is set here from the existing versines.
        sngV1(intK1) = sngV(intK1)

    End Sub

    Private Sub Slews()
        ' This procedure is used to evaluate the value of slews at the start of transition
        ' Both the leading and trailing ends use the same procedure

        For intI = 1 To intK1
            sngA(intI) = sngV1(intI) - sngV2(intI)                  ' The gradient is sngA , The displacement at intI is the difference
        Next

        sngS2 = 0.0
        sngH2 = 0.0

        ' The slew at each index is −2 times the second running sum of the versine differences
        ' before it. Index 1 is not written here.
        For intI = 2 To intK1
            sngS2 = sngS2 + sngA(intI - 1)
            sngH2 = sngH2 + sngS2
            sngSl(intI) = -2 * sngH2
        Next

        For intI = 1 To intK1 - 1
            ' Half-slews are rounded half up to whole numbers, so −7 becomes −3 and 5 becomes 3.
            sngSS(intI) = Int(sngSl(intI) / 2 + 0.5)
        Next

        ' The last index of the worked stretch is forced to zero slew.
        sngSS(intK1) = 0
        sngSl(intK1) = 0

        For intI = 1 To intK1 - 1
            sngFS(intI) = sngSS(intI + 1) - sngSS(intI)
        Next
        sngFS(intK1) = 0

        ' A versine change is minus the second difference of the rounded half-slews. The proposed
        ' versines below are therefore rederived from the rounded slews, not taken from the ramp.
        For intI = 2 To intK1
            sngA(intI) = sngFS(intI) - sngFS(intI - 1)
        Next

        sngA(1) = 0

        For intI = 1 To intK1
            sngV1(intI) = sngV2(intI) - sngA(intI)
        Next

        For intI = 1 To intK1
            ' Each reported slew is twice a whole number, so it is always even.
            sngSl(intI) = 2 * sngSS(intI)
        Next
    End Sub

    Sub Read_ExVersines()
        ' This Procedure is used to read Existing Versines (Ex - Versines ie VE) into V(I)
        strFI = txtFI.Text
        intK = 1
        FileOpen(1, strFI, OpenMode.Input) 'Open file for reading data
        Try

        ' Values fill indices from 1 upward, so intK ends one past the last value read, and an
        ' empty file leaves it at 1. sngV is enlarged when a value does not fit.
        Do Until EOF(1) ' Read until end of file
            If intK > UBound(sngV) Then ReDim Preserve sngV(intK)
            Input(1, sngV(intK))
            intK = intK + 1
        Loop
        lblK.Visible = True : txtK.Visible = True
        txtK.Text = Format(intK, "###")
        ' Leaves intK9 as the raw first station number. Every caller applies 1 − intK9 afterwards.
        intK9 = Val(txtK9.Text)
        intL = Val(txtL.Text)
        Finally
            FileClose(1)
        End Try
    End Sub


    Private Sub btnVeShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVeShow.Click
        Call Read_ExVersines()
        Grid2.Visible = True
        Grid2.Height = 500
        intK9 = Val(txtK9.Text)
        intK9 = 1 - intK9       ' To adjust for Station No 0 getting v = 0
        ' Row to display Station No and Versine V are added successively
        Grid2.Rows.Clear()
        For intI = 1 To intK - 1
            Grid2.Rows.Add(intI - intK9, sngV(intI))
        Next
        btnVeShow.Enabled = False
        btnVeShow.Visible = False
        btnVeHide.Enabled = True
        btnVeHide.Visible = True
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
        ' Recheck the Menu Item of Program Existing Versines before closing
        Form2.opt5.Enabled = False
        Form2.opt5.Checked = False
       
        ' Close the screen
        Me.Close()
    End Sub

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
        Grid2.Visible = False ' Grid 2 made invisible to show ex versines as Grids 1 and 3 will show Merged Ex versines , prop vbersines and Slews
        If Chk1.Checked = True Then
            Grid1.Visible = True
            LblTr1.Visible = True
            ' Grid1 has no scroll bars, so its height grows by 24 pixels per row; 20 rows give
            ' 503.
            Grid1.Height = 35 + (intK11 * 24 - 12)
            ' The offset is rederived from txtK9 rather than by negating the current value, so
            ' repeated calls never apply it twice.
            intK9 = Val(txtK9.Text)
            intK9 = 1 - intK9
            Grid1.Rows.Clear()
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
            Grid3.Rows.Clear()
            For intI = 1 To intK12
                ' The mirrored results are read back from the end so that rows run in track order
                ' from station intK21. With intK12 = 12, the first row shows sngV12(12) and the
                ' last shows sngV12(1).
                Grid3.Rows.Add(intK21 + intI - 1, sngV(intK21 + intK9 + (intI - 1)), sngV12(intK12 - (intI - 1)), sngSl2(intK12 - (intI - 1)))
            Next
        End If
        btnVeHide.Enabled = False
        btnVeShow.Enabled = False
        btnCompute.Enabled = False
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The screen is captured before the print dialog opens, so the dialog is not in the image.
        ' PrintPage draws this bitmap.
        Call CaptureScreen()
        PDG1.PrinterSettings = PrintDocument1.PrinterSettings
        If PDG1.ShowDialog = DialogResult.OK Then
            PrintDocument1.PrinterSettings = PDG1.PrinterSettings
        End If
        ' Printing runs even when the dialog is cancelled, and then uses the previous settings.
        PrintDocument1.Print()
    End Sub

    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        If Memoryimage IsNot Nothing Then Memoryimage.Dispose()
        Memoryimage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(Memoryimage)
        ' This copies screen pixels at the window's position, so anything on top of the form at
        ' that moment is printed too.
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub

    Private Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
     Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(Memoryimage, 0, 0)

    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        lblK.Visible = False : txtK.Visible = False : txtK.Visible = False
        txtL.Enabled = True : txtL1.Enabled = True : txtK.Text = ""
        For intI = 1 To 3  ' Initialise Parameter Check to 0
            intP(intI) = 0
        Next
        Grid1.RowCount = 1 : Grid2.RowCount = 1 : Grid3.RowCount = 1
        Grid1.Visible = False : Grid2.Visible = False : Grid3.Visible = False
        lblV1.Visible = False : lblPV1.Visible = False : lblPV1.Text = ""
        lblPV2.Text = "" : lblV2.Visible = False : lblPV2.Visible = False
        btnShow.Enabled = False : btnHide.Enabled = False : btnHide.Visible = False
        btnShow.Visible = True : btnVeHide.Enabled = False : btnVeHide.Visible = False
        btnVeShow.Visible = True : btnVeShow.Enabled = True : btnFI.Enabled = True
        Chk1.Checked = False : Chk2.Checked = False : txtK20.Text = ""  ' Reset button to get ready for new computations
        txtK20.ReadOnly = True
        txtK21.Text = "" : txtK21.ReadOnly = True
        Chart1.Series("Ex Versines").Points.Clear()
        Chart1.Series("Prop. Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()
        Chart2.Series("Ex Versines").Points.Clear()
        Chart2.Series("Prop. Versines").Points.Clear()
        Chart2.Series("Slews").Points.Clear()
        LblTr1.Visible = False : lblTr2.Visible = False
        btnCompute.Enabled = False
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        btnShow.Enabled = False : btnShow.Visible = False
        btnHide.Enabled = True : btnHide.Visible = True
        If Chk1.Checked = True Then
            Chart1.Visible = True 'Display chart if it was hidden
            Chart1.Top = 45 : Chart1.Left = 0
            If Chk2.Checked = False Then
                Chart1.Width = 800 : Chart1.Height = 600
                Chart1.Series("Ex Versines").Points.Clear()
                Chart1.Series("Prop. Versines").Points.Clear()
                Chart1.Series("Slews").Points.Clear()
            Else
                Chart1.Width = 500 : Chart1.Height = 450
                Chart1.Series("Ex Versines").Points.Clear()
                Chart1.Series("Prop. Versines").Points.Clear()
                Chart1.Series("Slews").Points.Clear()
                Chart2.Series("Ex Versines").Points.Clear()
                Chart2.Series("Prop. Versines").Points.Clear()
                Chart2.Series("Slews").Points.Clear()
            End If
            For intI = 1 To intK11
                Chart1.Series("Ex Versines").Points.AddXY(intI - intK9, sngV(intI))
                Chart1.Series("Prop. Versines").Points.AddXY(intI - intK9, sngV11(intI))
                Chart1.Series("Slews").Points.AddXY(intI - intK9, sngSl1(intI))
            Next
        End If
        If Chk2.Checked = True Then
            Chart2.Visible = True 'Display chart if it was hidden
            Chart2.Top = 45 : Chart2.Left = 0
            If Chk1.Checked = False Then
                Chart2.Width = 800 : Chart2.Height = 600
                Chart2.Series("Ex Versines").Points.Clear()
                Chart2.Series("Prop. Versines").Points.Clear()
                Chart2.Series("Slews").Points.Clear()
            Else
                ' With both ends selected, the charts sit side by side, with Chart2 starting 600
                ' pixels from the left.
                Chart2.Left = 600
                Chart2.Width = 500 : Chart2.Height = 450
            End If
            For intI = 1 To intK12
                Chart2.Series("Ex Versines").Points.AddXY(intK21 + intI - 1, sngV(intK21 + intK9 + (intI - 1)))
                Chart2.Series("Prop. Versines").Points.AddXY(intK21 + intI - 1, sngV12(intK12 - (intI - 1)))
                Chart2.Series("Slews").Points.AddXY(intK21 + intI - 1, sngSl2(intK12 - (intI - 1)))
            Next
        End If

    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        Chart1.Visible = False
        Chart2.Visible = False
        btnShow.Enabled = True : btnShow.Visible = True
        btnHide.Visible = False : btnHide.Enabled = False
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblTime.Text = Date.Now
    End Sub
End Class
