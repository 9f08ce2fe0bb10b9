''' <summary>
''' Drives Form6, the reverse-curve form opened from Form1's second option, over reverse.txt and two
''' other files. It checks the results by the junction-known case (Opt1) and the junction-not-known
''' case (opt2). Compute opens the form through OpenForm6 and hands it to ComputeAgain, which sets
''' both transition lengths to 4, picks the case and clicks Compute; a test with a form already
''' prepared calls ComputeAgain alone. The form's arrays sngV1 and sngS are read directly and start
''' at index 1, so row i - 1 of Grid1 matches index i.
''' </summary>
Public Class Form6Tests
    Inherits FormTest

    ' reverse.txt from the first station strFirst, transitions 4 and 4, by Case 1 with the junction
    ' at strJn, or by Case 2 when strJn is empty.
    Private Shared Function Compute(ByVal strJn As String, Optional ByVal strFirst As String = "1", Optional ByVal strFile As String = "reverse.txt") As Form6
        Dim frm As Form6 = OpenForm6(strFile, strFirst)
        Return ComputeAgain(frm, strJn)
    End Function

    Private Shared Function ComputeAgain(ByVal frm As Form6, ByVal strJn As String) As Form6
        frm.txtL1.Text = "4"
        frm.txtL2.Text = "4"
        ' An empty junction picks Case 2; any other value picks Case 1 and goes into txtJn,
        ' numbered like the stations, so 113 from first station 101 splits the curve as 13 does
        ' from station 1.
        If strJn = "" Then
            frm.opt2.Checked = True
        Else
            frm.Opt1.Checked = True
            frm.txtJn.Text = strJn
        End If
        frm.btnCompute.PerformClick()
        Return frm
    End Function

    ' The slews are back to 0 at the last station and match the proposed versines.
    Private Shared Sub AssertSlewsMatchVersines(ByVal frm As Form6)
        ' sngS(intK) is the slew at the last station; index 0 is skipped in each array so the
        ' lists line up with Versines, which starts at the first station.
        Assert.Equal(0!, frm.sngS(frm.intK))
        AssertStringLining(Versines("reverse.txt"), frm.sngV1.Skip(1).ToArray(), frm.sngS.Skip(1).Take(frm.intK + 1).ToArray())
    End Sub

    <Fact>
    Public Sub NextAsksForTheEntryMode()
        Dim frm As Form6 = OpenForm6("reverse.txt", "1")
        ' OpenForm6 has already clicked Next and browsed, so Next is now disabled and the browse
        ' and show buttons are ready.
        Assert.True(frm.btnFI.Visible)
        Assert.True(frm.btnVeShow.Enabled)
        Assert.Equal(DataFile("reverse.txt"), frm.txtFI.Text)
        Assert.False(frm.btnNext1.Enabled)
    End Sub

    <Fact>
    Public Sub ExVersinesShowOneRowAStation()
        Dim frm As Form6 = OpenForm6("reverse.txt", "101")
        frm.btnVeShow.PerformClick()
        Assert.Equal("25", frm.txtK.Text)
        ' Grid2's new row is left out here; the 25 filled rows run from 101 to 125, counting from
        ' the first station 101.
        Dim rows = frm.Grid2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
        Assert.Equal(25, rows.Count)
        Assert.Equal(101, CInt(rows(0).Cells(0).Value))
        Assert.Equal(125, CInt(rows(24).Cells(0).Value))
        frm.btnVeHide.PerformClick()
        Assert.False(frm.Grid2.Visible)
    End Sub

    <Fact>
    Public Sub JunctionKnownGivesAVersineEachSide()
        Dim frm As Form6 = Compute("13")
        ' With the junction at station 13, each side gets its own proposed versine, 33.4 and -34,
        ' with opposite signs.
        Assert.Equal("33.4", frm.txtV1.Text)
        Assert.Equal("-34", frm.txtV2.Text)
        Assert.True(frm.lblV1.Visible)
        Assert.Equal("36", frm.txtMaxSlew.Text)
        Assert.Equal("7", frm.txtStn1.Text)
        ' The most positive slew is 36 at station 7 and the most negative is -24 at station 18.
        Assert.Equal("-24", frm.txtMinSlew.Text)
        Assert.Equal("18", frm.txtStn2.Text)
        Assert.Equal("Junction Known case", frm.strMethod)
        AssertSlewsMatchVersines(frm)
    End Sub

    <Fact>
    Public Sub JunctionNotKnownGivesOneLabelledVersine()
        Dim frm As Form6 = Compute("")
        ' With no junction there is one proposed versine, 26; the max slew is 262 at station 16
        ' and the min is -20 at station 6.
        Assert.Equal("26", frm.txtV1.Text)
        Assert.True(frm.lblV1.Visible)
        Assert.Equal("262", frm.txtMaxSlew.Text)
        Assert.Equal("16", frm.txtStn1.Text)
        Assert.Equal("-20", frm.txtMinSlew.Text)
        Assert.Equal("6", frm.txtStn2.Text)
        Assert.Equal("Junction not known-Both radii equal", frm.strMethod)
        AssertSlewsMatchVersines(frm)
    End Sub

    ' A run after Reset gives what a first run gives, though the run before it stopped at the
    ' residual slew check.
    <Fact>
    Public Sub EarlierRunLeavesNoVersineBehind()
        ' The reference run is made on a fresh form with junction 12 and keeps a copy of sngV1.
        Dim sngFresh() As Single = Compute("12", "1", "reverse-long.txt").sngV1.ToArray()
        Dispose()
        Dim frm As Form6 = OpenForm6("reverse-long.txt", "1")
        Dialogs.Answer("OK")
        ' Junction 10 on the same file stops at the residual slew message, which "OK" dismisses;
        ' after Reset, junction 12 must give max slew 140 and a sngV1 equal to the fresh one in
        ' length and value.
        ComputeAgain(frm, "10")
        Assert.Contains("residual Slew is too excessive", Dialogs.Seen.Last())
        frm.btnReset.PerformClick()
        ComputeAgain(frm, "12")
        Assert.Equal("140", frm.txtMaxSlew.Text)
        Assert.Equal(sngFresh, frm.sngV1)
    End Sub

    ' After Reset a shorter curve gives what a fresh form gives, though a longer curve came first:
    ' its slews are all outward, so the min slew (0) is at the first station.
    <Fact>
    Public Sub ShorterCurveAfterResetGivesAFreshFormsResults()
        Dim frm As Form6 = Compute("", "1", "reverse-short.txt")
        frm.btnGR1.PerformClick()
        Dim lstFresh = GridRows(frm.Grid1)
        ' With all slews outward, the least slew is 0, at station 1.
        Assert.Equal("1", frm.txtStn2.Text)
        Dispose()
        ' A run on the longer reverse.txt with junction 11 is followed by Reset before the short
        ' file is computed again.
        Compute("11").btnReset.PerformClick()
        frm = Compute("", "1", "reverse-short.txt")
        frm.btnGR1.PerformClick()
        Assert.Equal(lstFresh, GridRows(frm.Grid1))
        Assert.Equal("1", frm.txtStn2.Text)
    End Sub

    <Fact>
    Public Sub ComputeWithoutLeadingLengthComputesNothing()
        Dim frm As Form6 = OpenForm6("reverse.txt", "1")
        ' Only txtL2 is filled, so txtL1 is empty and Compute stops at the message without
        ' results.
        frm.txtL2.Text = "4"
        frm.Opt1.Checked = True
        frm.txtJn.Text = "13"
        Dialogs.Answer("OK")
        frm.btnCompute.PerformClick()
        Assert.Equal("Forgot to give Transition Length Particulars: Enter Transition Length!", Dialogs.Seen.Last())
        Assert.False(frm.txtMaxSlew.Visible)
    End Sub

    <Fact>
    Public Sub ObligatoryPointHoldsItsSlew()
        Dim frm As Form6 = OpenForm6("reverse.txt", "1")
        frm.Chk1.Checked = True
        frm.txtO.Text = "1"
        frm.btnGO.PerformClick()
        Assert.True(frm.txtOB1.Visible)
        frm.txtOB1.Text = "7"
        frm.txtSL1.Text = "20"
        ComputeAgain(frm, "13")
        ' Station 7 gives the max slew of 36 when free; held at 20, the string-lining check still
        ' passes.
        Assert.Equal(20.0!, frm.sngS(7))
        AssertSlewsMatchVersines(frm)
    End Sub

    <Fact>
    Public Sub ResultsAndChartsShowTheComputedValues()
        Dim frm As Form6 = Compute("113", "101")
        frm.btnGR1.PerformClick()
        Assert.True(frm.Grid1.Visible)
        For i = 1 To 25
            Dim row As DataGridViewRow = frm.Grid1.Rows(i - 1)
            ' Row i - 1 is station 100 + i, and its columns 2 and 3 are sngV1(i) and sngS(i).
            Assert.Equal(100 + i, CInt(row.Cells(0).Value))
            Assert.Equal(frm.sngV1(i), CSng(row.Cells(2).Value))
            Assert.Equal(frm.sngS(i), CSng(row.Cells(3).Value))
        Next
        frm.btnGR2.PerformClick()
        Assert.False(frm.Grid1.Visible)
        frm.btnShow.PerformClick()
        Assert.True(frm.Chart1.Visible)
        ' Point 6 is station 107 with slew 36, the same as station 7 when counting from 1.
        Assert.Equal(New PointF(107, 36), frm.Chart1.Series("Slews").Points(6))
        Assert.Equal(25, frm.Chart1.Series("Prop. Versines").Points.Count)
        frm.btnHide.PerformClick()
        Assert.False(frm.Chart1.Visible)
        ' btnShow1 plots the 25 existing versines instead, with no slews.
        frm.btnShow1.PerformClick()
        Assert.Equal(25, frm.Chart1.Series("Ex Versines").Points.Count)
        Assert.Empty(frm.Chart1.Series("Slews").Points)
    End Sub

    <Fact>
    Public Sub CopyToAFileAsksForTampingData()
        Dim frm As Form6 = Compute("13")
        Dim strResults As String = TempFile("results6.txt")
        Dim strTamping As String = TempFile("tamping6.txt")
        ' Answers in order: the results file, "No" to the next prompt, the tamping file and
        ' "1310"; even after "No", the tamping data is still asked for.
        Dialogs.Answer(strResults, "No", strTamping, "1310")
        frm.btnFI1.PerformClick()
        Dim rows = NumberRows(strResults, 4)
        Assert.Equal(25, rows.Count)
        Assert.Equal({7, 29, 32, 36}, rows(6).Take(4))
        Dim tamping = NumberRows(strTamping, 7)
        Assert.Equal(25, tamping.Count)
        ' Station 7 slews 36 and station 8 slews 34, over 13 sleeper spaces.
        Assert.Equal({7, 36, 36, 35, 35, 35, 34}, tamping(6))
        Dim strAgain As String = TempFile("results6b.txt")
        ' "Cancel" at the second prompt writes only the results file, and no answer is left over
        ' for a tamping prompt.
        Dialogs.Answer(strAgain, "Cancel")
        frm.btnFI1.PerformClick()
        Assert.Equal(25, NumberRows(strAgain, 4).Count)
        Assert.Equal(0, Dialogs.Pending)
    End Sub

    <Fact>
    Public Sub PrintPageSendsTheFormToThePrinter()
        Dim frm As Form6 = Compute("13")
        PrintPage(frm, frm.btnPrint)
    End Sub

    <Fact>
    Public Sub ResetClearsTheResultsAndCloseEnds()
        Dim frm As Form6 = Compute("13")
        frm.btnReset.PerformClick()
        Assert.False(frm.txtMaxSlew.Visible)
        ' Reset empties the transition length and enables Next again, so the entry steps can be
        ' gone through anew.
        Assert.Equal("", frm.txtL1.Text)
        Assert.True(frm.btnNext1.Enabled)
        frm.btnClose.PerformClick()
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub KeyboardEntryFeedsTheCompute()
        App.Forms.Form1.Show()
        App.Forms.Form1.opt2.PerformClick()
        Dim frm As Form6 = App.Forms.Form6
        frm.txtZ1.Text = "SEC-2"
        frm.txtZ2.Text = "R3"
        frm.txtK9.Text = "1"
        ' "No" at Next picks keyboard entry instead of a file, and Form3 opens at station 1.
        Dialogs.Answer("No")
        frm.btnNext1.PerformClick()
        Dim frm3 As Form3 = App.Forms.Form3
        Assert.Equal("1", frm3.txtK.Text)
        ' Each versine of reverse.txt is typed in and accepted in turn; End, Over and Save then
        ' write them to a temporary file, whose name Form6 takes into txtFI.
        For Each sngV In Versines("reverse.txt")
            frm3.txtV.Text = sngV.ToString()
            frm3.btnNext.PerformClick()
        Next
        frm3.btnEnd.PerformClick()
        frm3.btnOver.PerformClick()
        Dim strFile As String = TempFile("keyed6.txt")
        Dialogs.Answer(strFile)
        frm3.btnSave.PerformClick()
        Assert.Equal(strFile, frm.txtFI.Text)
        ComputeAgain(frm, "13")
        ' The keyed data gives the same max slew of 36 as reading reverse.txt with junction 13.
        Assert.Equal("36", frm.txtMaxSlew.Text)
    End Sub
End Class
