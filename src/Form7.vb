''' <summary>
''' Computes a vertical curve at a gradient intersection point and lists levels at 10 m stations in
''' Grid1. The compute handler checks the inputs first. It then converts each gradient to a signed
''' percentage, classes the curve as sag or summit, and picks a radius from the route class. From
''' these it derives the curve length, the start and end chainages and levels, and the station
''' table, keeping all of this in form-level fields and arrays. Reset clears the inputs and hides
''' the outputs. Printing needs CaptureScreen to fill Memoryimage before PrintDocument1.Print raises
''' PrintPage, which draws that bitmap.
''' </summary>
Public Class Form7
    Private strSec As String
    Private strRoute As String
    Private strLeading As String
    Private strTrailing As String
    Private strType As String
    Private intKm As Integer
    Private intMet As Integer
    Private intFirst As Integer
    Private intSecond As Integer
    Private intRadius As Integer
    Private intChip As Integer
    Private intCurlen As Integer
    Private intI As Integer
    Private intK As Integer
    Private intPress As Integer
    ''' <summary>
    ''' Holds MsgBox return values, one slot per validation check at indices 1 to 9; index 0 is not
    ''' used.
    ''' </summary>
    Private intP(9) As Integer
    Private sngChbegin As Single
    Private sngChend As Single
    Private sngRLip As Single
    ''' <summary>
    ''' Both arrays are ReDim'd to the station count on each computation, so this initial size of 30
    ''' is only a starting value.
    ''' </summary>
    Private sngRl(30) As Single
    Private sngCh(30) As Single
    Private sngRlbegin As Single
    Private sngRlend As Single
    Private sngFirst As Single
    Private sngSecond As Single
    Private sngChip As Single
    Private sngDIFF As Single
    ''' <summary>
    ''' Holds the latest capture of the form; it is replaced on each print and read by the PrintPage
    ''' handler.
    ''' </summary>
    Dim Memoryimage As Bitmap

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Grid1.RowCount = 21
        Grid1.Height = 500
        ' Pressing Enter anywhere on the form runs the computation.
        Me.AcceptButton = btnCompute
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompute.Click
        ' Each check shows a message and jumps to ENDS, so only the first missing input is
        ' reported and nothing is computed or cleared.
        If txtSec.Text = "" Then
            intP(1) = MsgBox("Select Section Particulars !", MsgBoxStyle.OkOnly, _
            "Forgot to give Section Particulars")
            GoTo ENDS
        End If

        If cboRoute.Text = "Route" Then
            intP(2) = MsgBox("Select Route A,B,C etc !", MsgBoxStyle.OkOnly, _
            "Forgot to Select the Route Classification")
            GoTo ENDS
        End If
        If txtKm.Text = "" Then
            intP(3) = MsgBox("Enter Kms of inter section point !", MsgBoxStyle.OkOnly, _
            "Forgot to Enter Kilometerage of intersection point")
            GoTo ENDS
        End If
        If txtMet.Text = "" Then
            intP(4) = MsgBox("Enter Chainage (meters) of inter section point !", MsgBoxStyle.OkOnly, _
            "Forgot to give Complete Chainage (Metres)")
            GoTo ENDS
        End If
        If txtRLip.Text = "" Then
            intP(5) = MsgBox("Enter Reduced Level of inter section point !", MsgBoxStyle.OkOnly, _
            "Forgot to enter RL of intersection point")
            GoTo ENDS
        End If
        ' A gradient value is not needed when its rise/fall entry is "L" (level).
        If txtFirst.Text = "" And txtLeading.Text <> "L" Then
            intP(6) = MsgBox("Enter First Gradient !", MsgBoxStyle.OkOnly, _
            "Forgot to enter First gradient")
            GoTo ENDS
        End If
        If txtSecond.Text = "" And txtTrailing.Text <> "L" Then
            intP(7) = MsgBox("Enter Second Gradient !", MsgBoxStyle.OkOnly, _
            "Forgot to enter Second gradient!")
            GoTo ENDS
        End If
        If txtLeading.Text = "" Then
            intP(8) = MsgBox("Enter R/F for Rise/Fall for First Gradient !", MsgBoxStyle.OkOnly, _
            "Forgot to enter R?F for First gradient!")
            GoTo ENDS
        End If
        If txtTrailing.Text = "" Then
            intP(9) = MsgBox("Enter R/F for Rise/Fall for Second Gradient !", MsgBoxStyle.OkOnly, _
            "Forgot to enter R/F for Second gradient!")
            GoTo ENDS
        End If
        ' Drops the rows from any earlier run before new rows are added below.
        Grid1.RowCount = 1
        strSec = txtSec.Text
        strRoute = cboRoute.Text
        strLeading = txtLeading.Text
        strSec = txtSec.Text
        strTrailing = txtTrailing.Text
        ' Route A gives 4000, B gives 3000, and any other route text gives 2500.
        If cboRoute.Text = "A" Then
            txtRadius.Text = "4000"
        ElseIf cboRoute.Text = "B" Then
            txtRadius.Text = "3000"
        Else
            txtRadius.Text = "2500"
        End If
        ' Val reads the leading numeric part of the text, and a non-numeric entry gives 0;
        ' assigning to Integer rounds fractional entries.
        intKm = Val(txtKm.Text)
        intMet = Val(txtMet.Text)
        intFirst = Val(txtFirst.Text)
        intSecond = Val(txtSecond.Text)
        intRadius = Val(txtRadius.Text)
        sngRLip = Val(txtRLip.Text)
        ' The entered number N becomes 100 / N percent, so 200 gives 0.5%; a level grade is 0.
        If txtLeading.Text = "L" Then sngFirst = 0 Else sngFirst = 100 / intFirst
        If txtTrailing.Text = "L" Then sngSecond = 0 Else sngSecond = 100 / intSecond
        ' Only F or f makes a grade negative; any other letter leaves it positive.
        If txtLeading.Text = "F" Or txtLeading.Text = "f" Then sngFirst = -sngFirst
        If txtTrailing.Text = "F" Or txtTrailing.Text = "f" Then sngSecond = -sngSecond
        txtLper.Text = Format((sngFirst), "#.##")
        txtTper.Text = Format((sngSecond), "#.##")
        ' The grade change decides the curve type. For example, a rise of 0.5% followed by a fall
        ' of 1% gives 0.5 - (-1) = 1.5, a summit; a negative difference gives a sag.
        sngDIFF = (sngFirst - sngSecond)
        If sngDIFF < 0 Then
            strType = "sag"
        Else
            strType = "summit"
        End If
        txtType1.Text = strType
        txtDiff.Text = Format((sngDIFF), "###.##")
        ' Below 0.4% only a warning is shown, and the table steps that follow are skipped.
        If Math.Abs(sngDIFF) < 0.4 Then
            intPress = MsgBox("Algebric Difference is less than  0.4% ", _
            MsgBoxStyle.Exclamation, "Vertical Curve not required !")
            lblInf.Visible = True
        End If
        If Math.Abs(sngDIFF) >= 0.4 Then
            ' Converts the chainage to metres, so 12 km 350 m gives 12350.
            sngChip = 1000 * intKm + intMet

            ' The length is R x |difference| / 100, rounded up to a multiple of 10 m. For example,
            ' 4000 x 1.5 / 100 = 60 stays 60, while 62 gives Int(7.1) x 10 = 70.
            intCurlen = Math.Abs((intRadius * sngDIFF) / 100)
            intCurlen = 10 * Int(0.1 * intCurlen + 0.9)
            If intCurlen < 30 Then intCurlen = 30

            ' The curve is centred on the intersection point, half its length on each side.
            sngChbegin = sngChip - (intCurlen / 2)
            sngChend = sngChip + intCurlen / 2

            ' Keeps whole-metre chainages. Because the length is a multiple of 10, both values are
            ' already whole when the IP chainage is whole.
            sngChbegin = Int(sngChbegin)
            sngChend = Int(sngChend + 0.9)

            txtChbegin.Text = Format(sngChbegin, "#######")
            txtChend.Text = Format(sngChend, "#######")

            ' This is the number of 10 m steps, so intK + 1 stations are tabulated, and sngCh and
            ' sngRl are sized to hold them.
            intK = (sngChend - sngChbegin) / 10
            ReDim sngRl(intK), sngCh(intK)

            ' Tangent-point levels come from running each grade out for half the curve length. For
            ' example, RL 100 with L = 60 and a first grade of 0.5% gives 100 - 30 x 0.005 = 99.85
            ' at the start.
            sngRlbegin = sngRLip - 0.5 * intCurlen * sngFirst / 100
            sngRlend = sngRLip + 0.5 * intCurlen * sngSecond / 100

            txtLbegin.Text = Format(sngRlbegin, "#######.####")
            txtLend.Text = Format(sngRlend, "#######.####")
            txtLbegin.Visible = True
            txtLend.Visible = True

            ' The radius is recomputed from the rounded-up length, so it is never below the route
            ' value, and the levels below use it. Example: 70 m at 1.5% gives 4667 instead of 4000.
            intRadius = (Math.Abs(intCurlen * 100 / sngDIFF))
            txtRadius.Text = Format(intRadius, "#####")

            ' These match what the loop writes at index 0.
            sngRl(0) = sngRlbegin
            sngCh(0) = sngChbegin
            ' Each station level is the straight-line level between the two tangent points, offset
            ' by x(L - x)/(2R) at distance x = 10i. The offset is zero at both ends and largest at
            ' mid-curve; for L = 60, R = 4000 and x = 30 it is 900/8000 = 0.1125. A summit adds
            ' the offset and a sag subtracts it.
            For intI = 0 To intK
                If strType = "summit" Then
                    sngCh(intI) = sngChbegin + 10 * intI
                    sngRl(intI) = sngRlbegin + intI * 10 * (sngRlend - sngRlbegin) / intCurlen +
                    (10 * intI * (intCurlen - 10 * intI)) / (2 * intRadius)
                End If
                If strType = "sag" Then
                    sngCh(intI) = sngChbegin + 10 * intI
                    sngRl(intI) = sngRlbegin + intI * 10 * (sngRlend - sngRlbegin) / intCurlen -
                    (10 * intI * (intCurlen - 10 * intI)) / (2 * intRadius)
                End If
            Next
            lblChBegin.Visible = True
            lblChend.Visible = True
            txtChbegin.Visible = True
            txtChend.Visible = True
            Grid1.Visible = True
            ' Sizes the grid to fit its rows: 40 px plus 22 px per station.
            Grid1.Height = 40 + (intK + 1) * 22
            For intI = 0 To intK
                Grid1.Rows.Add(Format(sngCh(intI), "####.####"), Format(sngRl(intI), "####.####"))
            Next
        End If
        ' Runs after any validated computation, including the case below 0.4%.
        lblLevel.Visible = False
ENDS:
    End Sub

    Private Sub txtLeading_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLeading.TextChanged
        ' Clears and locks the first gradient entry; only Reset enables it again.
        If txtLeading.Text = "L" Then
            txtFirst.Text = ""
            txtFirst.Enabled = False
            sngFirst = 0
        End If
    End Sub

    Private Sub txtTrailing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTrailing.TextChanged
        ' Clears and locks the second gradient entry; only Reset enables it again.
        If txtTrailing.Text = "L" Then
            txtSecond.Text = ""
            txtSecond.Enabled = False
            sngFirst = 0
        End If
    End Sub

    ''' <summary>
    ''' Section and route entries are left as they are, so they carry over to the next computation.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        lblChBegin.Visible = False
        lblChend.Visible = False
        lblInf.Visible = False
        txtChbegin.Visible = False
        txtChend.Visible = False
        txtChbegin.Text = ""
        txtChend.Text = ""
        txtLbegin.Visible = False
        txtLend.Visible = False
        txtLend.Text = ""
        txtLbegin.Text = ""
        txtKm.Text = ""
        txtMet.Text = ""
        txtRLip.Text = ""
        txtRadius.Text = ""
        txtFirst.Text = ""
        txtLeading.Text = ""
        txtSecond.Text = ""
        txtTrailing.Text = ""
        txtLper.Text = ""
        txtTper.Text = ""
        txtType1.Text = ""
        txtFirst.Enabled = True
        txtSecond.Enabled = True
        lblLevel.Visible = True
        Grid1.Visible = False
        Grid1.RowCount = 1
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The capture is taken before the print dialog opens, so the image shows the form as it
        ' stood when Print was clicked.
        CaptureScreen()
        ' The dialog starts from the document's current settings, and its choices are copied back
        ' only when OK is pressed.
        PDG1.PrinterSettings = PrintDocument1.PrinterSettings
        If PDG1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PDG1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size()
        If Memoryimage IsNot Nothing Then Memoryimage.Dispose()
        Memoryimage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(Memoryimage)
        ' Copies the screen pixels at the form's outer bounds, including its border, so any window
        ' lying over the form is captured as well.
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub

    Private Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws the capture at its own pixel size from the page's top-left corner, with no scaling
        ' to fit the page.
        e.Graphics.DrawImage(Memoryimage, 0, 0)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Date.Now is turned into text in the current culture's format on each tick.
        lblTime.Text = Date.Now
    End Sub

End Class
