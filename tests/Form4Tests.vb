''' <summary>
''' Drives Form4 through Form2's seventh option, as a user would, and checks its redesign of
''' redesign.txt: 22 stations from station 10, transition 4 and a proposed versine of 40. OpenForm4
''' builds the form. Compute fills the transition length, queues the answer to the versine prompt
''' and clicks Compute. Results shows the results grid and reads it back as numbers. Each answer
''' must be queued before the click that raises its dialog, in the order the dialogs come.
''' </summary>
Public Class Form4Tests
    Inherits FormTest

    ' Form2's opt7 opens Form4 with Form2's header and file: redesign.txt from station 10.
    Private Shared Function OpenForm4() As Form4
        Dim frm2 As Form2 = OpenForm2("redesign.txt", "10", "4")
        frm2.opt7.PerformClick()
        ' The form is taken from App.Forms after the click, because opt7 is what shows it.
        Return App.Forms.Form4
    End Function

    ' Transition 4 and proposed versine 40.
    Private Shared Function Compute(Optional ByVal frm As Form4 = Nothing) As Form4
        If frm Is Nothing Then frm = OpenForm4()
        frm.txtL.Text = "4"
        ' The answer is queued before the click because Compute asks for the proposed versine
        ' while it runs; the "40" then shows in txtV1.
        Dialogs.Answer("40")
        frm.btnCompute.PerformClick()
        Return frm
    End Function

    ' Station, V(E), V(P) and slew from the results grid.
    Private Shared Function Results(ByVal frm As Form4) As List(Of Single())
        ' The grid is read only after btnGR1 has shown it.
        frm.btnGR1.PerformClick()
        Return GridRows(frm.Grid1)
    End Function

    <Fact>
    Public Sub ExVersinesShowWithTheirStations()
        Dim frm As Form4 = OpenForm4()
        Assert.Equal("SEC-1", frm.txtZ1.Text)
        frm.btnVeShow.PerformClick()
        Assert.Equal("22", frm.txtK.Text)
        ' Stations count from the first station 10 given to Form2, so row 21, the 22nd, is 10 + 21
        ' = 31.
        Assert.Equal(10, CInt(frm.Grid2.Rows(0).Cells(0).Value))
        Assert.Equal(31, CInt(frm.Grid2.Rows(21).Cells(0).Value))
        frm.btnVeHide.PerformClick()
        Assert.False(frm.Grid2.Visible)
        Assert.True(frm.btnCompute.Enabled)
    End Sub

    <Fact>
    Public Sub ComputeRedesignsTheCurve()
        Dim frm As Form4 = Compute()
        Assert.Equal("40", frm.txtV1.Text)
        ' The largest slew, 33, falls at station 24, which is row 14 of the results (10 + 14).
        Assert.Equal("33", frm.txtMaxSlew.Text)
        Assert.Equal("24", frm.txtStn1.Text)
        Assert.Equal("330", frm.txtTotslew.Text)
        Assert.Equal("Designed as true Circular Curve", frm.lblN6.Text)
        Assert.True(frm.lblN7.Visible)
        Assert.True(frm.lblN8.Visible)
        Assert.Equal("1", frm.lblN8.Text)
        Dim rows = Results(frm)
        Assert.Equal(22, rows.Count)
        ' Slews are 0 at both ends (rows 0 and 21) and never NaN; the string-lining check then
        ' ties each proposed versine to the slews about it.
        Assert.Equal(0!, rows(0)(3))
        Assert.Equal(0!, rows(21)(3))
        Assert.DoesNotContain(rows, Function(r) Single.IsNaN(r(3)))
        AssertStringLining(rows.Select(Function(r) r(1)).ToList(), rows.Select(Function(r) r(2)).ToList(), rows.Select(Function(r) r(3)).ToList())
    End Sub

    ' After Reset a shorter curve gives what a fresh form gives, though a longer curve came first.
    <Fact>
    Public Sub ShorterCurveAfterResetGivesAFreshFormsResults()
        Dim lstFresh = Results(Compute())
        ' Dispose closes every form and checks that no dialog was unexpected, so the next
        ' OpenForm4 starts again from Form1 within the same test.
        Dispose()
        Dim frm As Form4 = OpenForm4()
        Dialogs.Answer(DataFile("long.txt"))
        frm.btnFI.PerformClick()
        ' The longer curve is computed before Reset, so anything it left behind would show in the
        ' row-by-row comparison with lstFresh.
        Compute(frm).btnReset.PerformClick()
        Dialogs.Answer(DataFile("redesign.txt"))
        frm.btnFI.PerformClick()
        Assert.Equal(lstFresh, Results(Compute(frm)))
    End Sub

    ' Cancel ends Compute; a versine too large for the curve ends with a message; the next
    ' Compute then runs.
    <Fact>
    Public Sub ProposedVersineCancelOrTooLargeEndsCompute()
        Dim frm As Form4 = OpenForm4()
        frm.txtL.Text = "4"
        ' "Cancel" answers the versine prompt, so nothing is computed and the slew box stays
        ' hidden.
        Dialogs.Answer("Cancel")
        frm.btnCompute.PerformClick()
        Assert.False(frm.txtMaxSlew.Visible)
        ' "150" answers the prompt and "OK" dismisses the message that follows, which is then the
        ' last one seen.
        Dialogs.Answer("150", "OK")
        frm.btnCompute.PerformClick()
        Assert.Contains("residual Slew is too excessive", Dialogs.Seen.Last())
        ' A normal Compute on the same form still gives the max slew of 33.
        Assert.Equal("33", Compute(frm).txtMaxSlew.Text)
    End Sub

    <Fact>
    Public Sub ComputeWithoutTransitionLengthComputesNothing()
        Dim frm As Form4 = OpenForm4()
        ' Form4's own transition length is never filled here; only Form2's txtL was set by
        ' OpenForm2, so Compute stops at the message.
        Dialogs.Answer("OK")
        frm.btnCompute.PerformClick()
        Assert.Equal("Forgot to give Transition Length Particulars: Enter Transition Length!", Dialogs.Seen.Last())
        Assert.False(frm.txtMaxSlew.Visible)
    End Sub

    <Fact>
    Public Sub ResultsAndChartShowTheComputedValues()
        Dim frm As Form4 = Compute()
        Dim rows = Results(frm)
        Assert.True(frm.Grid1.Visible)
        Assert.Equal({24, 36, 39, 33}, rows(14))
        frm.btnGR2.PerformClick()
        Assert.False(frm.Grid1.Visible)
        ' The answer at Show decides the Slews series: "Yes" plots point 14 at (24, 33), while
        ' "No" below leaves it empty but still plots the 22 proposed versines.
        Dialogs.Answer("Yes")
        frm.btnShow.PerformClick()
        Assert.True(frm.Chart1.Visible)
        Assert.Equal(New PointF(24, 33), frm.Chart1.Series("Slews").Points(14))
        frm.btnHide.PerformClick()
        Assert.False(frm.Chart1.Visible)
        Dialogs.Answer("No")
        frm.btnShow.PerformClick()
        Assert.Equal(22, frm.Chart1.Series("Proposed Versines").Points.Count)
        Assert.Empty(frm.Chart1.Series("Slews").Points)
    End Sub

    <Fact>
    Public Sub CopyToAFileWritesTampingDataUnlessNo()
        Dim frm As Form4 = Compute()
        Dim strResults As String = TempFile("results4.txt")
        Dim strTamping As String = TempFile("tamping4.txt")
        ' Answers queue in the order the prompts come: the results file, "Yes", the tamping file
        ' and "1540".
        Dialogs.Answer(strResults, "Yes", strTamping, "1540")
        frm.btnFI1.PerformClick()
        Dim rows = NumberRows(strResults, 4)
        Assert.Equal(22, rows.Count)
        Assert.Equal({24, 36, 39, 33}, rows(14).Take(4))
        Dim tamping = NumberRows(strTamping, 8)
        Assert.Equal(22, tamping.Count)
        ' Station 24 slews 33 and station 25 slews 28, over 15 sleeper spaces.
        Assert.Equal({24, 33, 32, 32, 31, 30, 30, 29}, tamping(14))
        Dim strAgain As String = TempFile("results4b.txt")
        ' "NO" writes only the results file, and a Pending of 0 shows that no tamping file or
        ' number was asked for.
        Dialogs.Answer(strAgain, "NO")
        frm.btnFI1.PerformClick()
        Assert.Equal(22, NumberRows(strAgain, 4).Count)
        Assert.Equal(0, Dialogs.Pending)
    End Sub

    <Fact>
    Public Sub ObligatoryPointHoldsItsSlew()
        Dim frm As Form4 = OpenForm4()
        ' Ticking Chk1 shows the box for the number of obligatory points and its Go button; with 1
        ' point, Go shows only the first station and slew pair.
        frm.Chk1.Checked = True
        Assert.True(frm.txtO.Visible)
        Assert.True(frm.btnGO.Visible)
        frm.txtO.Text = "1"
        frm.btnGO.PerformClick()
        Assert.True(frm.txtOB1.Visible)
        Assert.False(frm.txtOB2.Visible)
        frm.txtOB1.Text = "24"
        frm.txtSL1.Text = "20"
        Compute(frm)
        ' Station 24 is row 14, and its slew is held at 20 instead of the 33 it takes when free.
        Assert.Equal(20.0!, Results(frm)(14)(3))
        frm.Chk1.Checked = False
        Assert.False(frm.txtOB1.Visible)
        Assert.Equal("", frm.txtOB1.Text)
    End Sub

    <Fact>
    Public Sub BrowseForInputFileFillsTheFileName()
        Dim frm As Form4 = OpenForm4()
        Dialogs.Answer(DataFile("curve1.txt"))
        frm.btnFI.PerformClick()
        Assert.Equal(DataFile("curve1.txt"), frm.txtFI.Text)
    End Sub

    <Fact>
    Public Sub PrintPageSendsTheFormToThePrinter()
        Dim frm As Form4 = Compute()
        ' The page is printed after a Compute, so it carries results.
        PrintPage(frm, frm.btnPrint)
    End Sub

    <Fact>
    Public Sub ResetClearsAndCloseReleasesForm2sOption()
        Dim frm As Form4 = Compute()
        frm.btnReset.PerformClick()
        Assert.False(frm.txtMaxSlew.Visible)
        Assert.True(frm.btnCompute.Enabled)
        frm.btnClose.PerformClick()
        Assert.False(frm.Visible)
        ' Closing Form4 unchecks opt7 on Form2, so the option can be picked again.
        Assert.False(App.Forms.Form2.opt7.Checked)
    End Sub
End Class
