''' <summary>
''' Drives Form2 through its buttons as a user would, with curve data files, and checks its text
''' boxes, grids, chart series, written files and the public fields it leaves after a compute (intK,
''' sngS, sngV1, strMethod). Dialogs a click opens are answered beforehand through Dialogs.Answer,
''' in the order the click raises them, and Dialogs.Seen is read to check their messages. Most tests
''' start from OpenForm2 with a file, a first station and a transition, pick a method option and
''' click Compute. The form's arrays are read from index 1, one element per station.
''' </summary>
Public Class Form2Tests
    Inherits FormTest

    ' curve1.txt, first station 1, transition 4, by Opt1 (true circular).
    Private Shared Function ComputeCircular() As Form2
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.Opt1.PerformClick()
        frm.btnCompute.PerformClick()
        Return frm
    End Function

    ' The slews are back to 0 at the last station and match the proposed versines.
    Private Shared Sub AssertSlewsMatchVersines(ByVal frm As Form2, ByVal strFile As String)
        Dim sngV() As Single = Versines(strFile)
        Assert.Equal(sngV.Length, frm.intK)
        Assert.Equal(0!, frm.sngS(frm.intK))
        ' Index 0 of the form's arrays is unused, hence Skip(1); the slews take intK + 1 values,
        ' one past the last station, which Form8 also reads when a point falls exactly on the last
        ' station.
        AssertStringLining(sngV, frm.sngV1.Skip(1).ToArray(), frm.sngS.Skip(1).Take(frm.intK + 1).ToArray())
    End Sub

    <Fact>
    Public Sub NextAsksForTheEntryMode()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        ' Once a file is loaded Next1 stays disabled; Reset enables it again, and answering No to
        ' its question opens Form3 showing the first station typed in txtK9.
        Assert.True(frm.btnFI.Visible)
        Assert.True(frm.txtFI.Visible)
        Assert.False(frm.btnNext1.Enabled)
        frm.btnReset.PerformClick()
        frm.txtK9.Text = "7"
        Dialogs.Answer("No")
        frm.btnNext1.PerformClick()
        Assert.True(App.Forms.Form3.Visible)
        Assert.Equal("7", App.Forms.Form3.txtK.Text)
    End Sub

    <Fact>
    Public Sub ExVersinesShowWithTheirStations()
        Dim frm As Form2 = OpenForm2("curve1.txt", "101", "4")
        Assert.Equal(DataFile("curve1.txt"), frm.txtFI.Text)
        frm.btnVeShow.PerformClick()
        Assert.True(frm.Grid2.Visible)
        Assert.Equal("24", frm.txtK.Text)
        ' With 101 as the first station the rows are numbered 101 to 124 for the 24 versines: row
        ' 23 is 101 + 23.
        Assert.Equal(101, CInt(frm.Grid2.Rows(0).Cells(0).Value))
        Assert.Equal(124, CInt(frm.Grid2.Rows(23).Cells(0).Value))
        Assert.Equal(23.0!, CSng(frm.Grid2.Rows(11).Cells(1).Value))
        frm.btnVeHide.PerformClick()
        Assert.False(frm.Grid2.Visible)
        Assert.True(frm.btnCompute.Enabled)
    End Sub

    <Fact>
    Public Sub CheckNeedComparesVariationsWithThePermissible()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        ' 100 answers the speed InputBox and OK closes the message; at 100 km/h the permissible
        ' variation is 15 and txtNum stays empty since realignment is not needed.
        Dialogs.Answer("100", "OK")
        frm.btnNeed.PerformClick()
        Assert.Equal("15", frm.txtVar.Text)
        Assert.Equal("", frm.txtNum.Text)
        Assert.Contains("not requird", Dialogs.Seen.Last())
        Dialogs.Clear()
        frm.txtFI.Text = DataFile("rough.txt")
        Dialogs.Answer("120", "OK")
        frm.btnNeed.PerformClick()
        Assert.Equal("120", frm.txtSpeed.Text)
        ' At 120 km/h the permissible variation drops to 10, and rough.txt's 15 exceeding steps
        ' out of 24 give 15 / 24 = 62.5 percent.
        Assert.Equal("10", frm.txtVar.Text)
        ' 15 of the 24 station-to-station steps exceed 10 mm.
        Assert.Equal("62.5", frm.txtNum.Text)
        Assert.Contains("Realignment of curve is requird!", Dialogs.Seen.Last())
    End Sub

    <Fact>
    Public Sub TrueCircularComputeFillsTheResults()
        Dim frm As Form2 = ComputeCircular()
        ' Maximum slew 9 at station 16 and minimum -6 at station 12; the file test below finds
        ' these same values in its rows.
        Assert.Equal("9", frm.txtMaxSlew.Text)
        Assert.Equal("16", frm.txtStn1.Text)
        Assert.Equal("-6", frm.txtMinSlew.Text)
        Assert.Equal("12", frm.txtStn2.Text)
        Assert.Equal("78", frm.txtTotslew.Text)
        Assert.Equal("20.22", frm.txtV1.Text)
        Assert.Equal("Realigned as-True Circular Curve", frm.lblN6.Text)
        Assert.Equal("1", frm.lblN8.Text)
        Assert.Equal("100", frm.lblCum3.Text)
        Assert.Equal("100", frm.lblCum7.Text)
        Assert.Equal("Solution as True Circular curve", frm.strMethod)
        AssertSlewsMatchVersines(frm, "curve1.txt")
    End Sub

    <Fact>
    Public Sub CompoundingComputesAVersinePerSegment()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.opt2.PerformClick()
        ' txtN2 reads Last after btnNB and 12 is entered in txtN1; the compute then reports one
        ' versine per segment, in txtV1 and txtV2.
        frm.txtNB.Text = "2"
        frm.btnNB.PerformClick()
        Assert.Equal("Last", frm.txtN2.Text)
        frm.txtN1.Text = "12"
        Dialogs.Answer("OK")
        frm.btnCompute.PerformClick()
        Assert.Equal("20.2", frm.txtV1.Text)
        Assert.Equal("20.4", frm.txtV2.Text)
        Assert.Equal("14", frm.txtMaxSlew.Text)
        Assert.Equal("16", frm.txtStn1.Text)
        Assert.Equal("-6", frm.txtMinSlew.Text)
        Assert.Equal("6", frm.txtStn2.Text)
        Assert.Equal("90", frm.txtTotslew.Text)
        Assert.Equal("Realigned by Compounding Method", frm.lblN6.Text)
        Assert.Equal("Next Trial", frm.btnNB.Text)
        AssertSlewsMatchVersines(frm, "curve1.txt")
    End Sub

    <Fact>
    Public Sub AveragingRunsOneMoreRoundOnEachYes()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.opt3.PerformClick()
        ' The Yes runs one more round and the No stops, so the Want to Continue? question is seen
        ' twice.
        Dialogs.Answer("Yes", "No")
        frm.btnCompute.PerformClick()
        Assert.Equal(2, Dialogs.Seen.Where(Function(s) s.StartsWith("Want to Continue?")).Count())
        Assert.Equal("-40", frm.txtMinSlew.Text)
        Assert.Equal("15", frm.txtStn2.Text)
        Assert.Equal("521", frm.txtTotslew.Text)
        Assert.Equal("Realigned by Averaging method", frm.lblN6.Text)
        AssertSlewsMatchVersines(frm, "curve1.txt")
        ' A last station of 12 moves the averaged total by 8 mm, which one correction takes back.
        Dispose()
        frm = OpenForm2("endspike.txt", "1", "4")
        frm.opt3.PerformClick()
        Dialogs.Answer("No")
        frm.btnCompute.PerformClick()
        Assert.Equal("Realigned by Averaging method", frm.lblN6.Text)
    End Sub

    <Fact>
    Public Sub PartCurveAveragesOnlyItsStations()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.opt4.PerformClick()
        frm.txtN1.Text = "5"
        frm.txtN2.Text = "18"
        Dialogs.Answer("No")
        frm.btnCompute.PerformClick()
        Dim sngV() As Single = Versines("curve1.txt")
        ' Stations outside 5 to 18 keep the versines read from the file, one-based in sngV1
        ' against zero-based sngV.
        For Each i In {1, 2, 3, 4, 19, 20, 21, 22, 23, 24}
            Assert.Equal(sngV(i - 1), frm.sngV1(i))
        Next
        Assert.Equal("-46", frm.txtMinSlew.Text)
        Assert.Equal("12", frm.txtStn2.Text)
        Assert.Equal("349", frm.txtTotslew.Text)
        AssertSlewsMatchVersines(frm, "curve1.txt")
    End Sub

    <Fact>
    Public Sub RestrictedSlewSmoothsUpToTheAdmissibleSlew()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.opt6.PerformClick()
        Dialogs.Answer("20")
        frm.btnCompute.PerformClick()
        Assert.Equal("-21", frm.txtMinSlew.Text)
        Assert.Equal("6", frm.txtStn2.Text)
        Assert.Equal("216", frm.txtTotslew.Text)
        Assert.Equal("234", frm.txtNPasses.Text)
        Assert.Equal("20", frm.txtAdmSlew.Text)
        Assert.Equal("Realigned by Restricted Slew method", frm.lblN6.Text)
        AssertSlewsMatchVersines(frm, "curve1.txt")
        ' An admissible slew that is never reached ends after the warning.
        Dispose()
        frm = OpenForm2("curve1.txt", "1", "4")
        frm.opt6.PerformClick()
        ' 1000 is an admissible slew the passes never reach; OK closes the warning after ten
        ' thousand passes, and the method's result is still shown.
        Dialogs.Answer("1000", "OK")
        frm.btnCompute.PerformClick()
        Assert.Contains("not reached even after Ten thousand passes", Dialogs.Seen.Last())
        Assert.Equal("Realigned by Restricted Slew method", frm.lblN6.Text)
        ' Cancel ends the method with no result.
        Dispose()
        frm = OpenForm2("curve1.txt", "1", "4")
        frm.opt6.PerformClick()
        Dialogs.Answer("Cancel")
        frm.btnCompute.PerformClick()
        Assert.Equal("", frm.txtAdmSlew.Text)
    End Sub

    ' The largest step is at the end of the data, between the last two stations.
    <Fact>
    Public Sub RestrictedSlewEndsWhenTheLargestStepIsAtTheEnd()
        Dim frm As Form2 = OpenForm2("openend.txt", "1", "4")
        frm.opt6.PerformClick()
        Dialogs.Answer("20")
        frm.btnCompute.PerformClick()
        Assert.Equal("Realigned by Restricted Slew method", frm.lblN6.Text)
        Assert.NotEqual(8.0!, frm.sngV1(24))
    End Sub

    <Fact>
    Public Sub ObligatoryPointHoldsItsSlew()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        ' Checking Chk1 shows txtO; one obligatory point shows only its first pair of boxes, here
        ' holding station 16 to a slew of 5 mm, which the compute keeps in sngS(16).
        frm.Chk1.Checked = True
        Assert.True(frm.txtO.Visible)
        frm.txtO.Text = "1"
        frm.btnGO.PerformClick()
        Assert.True(frm.txtOB1.Visible)
        Assert.False(frm.txtOB2.Visible)
        frm.txtOB1.Text = "16"
        frm.txtSL1.Text = "5"
        frm.Opt1.PerformClick()
        frm.btnCompute.PerformClick()
        Assert.Equal(5.0!, frm.sngS(16))
        AssertSlewsMatchVersines(frm, "curve1.txt")
    End Sub

    <Fact>
    Public Sub ResultsAndChartsShowTheComputedValues()
        Dim frm As Form2 = ComputeCircular()
        frm.btnGR1.PerformClick()
        Assert.True(frm.Grid1.Visible)
        ' Grid1 columns are station, existing versine, proposed versine and slew; the proposed
        ' versines and slews equal the form's arrays from index 1.
        For i = 1 To 24
            Dim row As DataGridViewRow = frm.Grid1.Rows(i - 1)
            Assert.Equal(i, CInt(row.Cells(0).Value))
            Assert.Equal(frm.sngV1(i), CSng(row.Cells(2).Value))
            Assert.Equal(frm.sngS(i), CSng(row.Cells(3).Value))
        Next
        frm.btnGR2.PerformClick()
        Assert.False(frm.Grid1.Visible)

        frm.btnShow.PerformClick()
        Assert.True(frm.Chart1.Visible)
        For Each strSeries In {"Ex. Versines", "Proposed Versines", "Slews"}
            Assert.Equal(24, frm.Chart1.Series(strSeries).Points.Count)
        Next
        frm.btnGR1.PerformClick()
        For i = 1 To 24
            Dim row As DataGridViewRow = frm.Grid1.Rows(i - 1)
            ' Each chart point has the station as X and the grid's value as Y, so the chart and
            ' the grid show the same data.
            Assert.Equal(New PointF(i, CSng(row.Cells(1).Value)), frm.Chart1.Series("Ex. Versines").Points(i - 1))
            Assert.Equal(New PointF(i, CSng(row.Cells(2).Value)), frm.Chart1.Series("Proposed Versines").Points(i - 1))
            Assert.Equal(New PointF(i, CSng(row.Cells(3).Value)), frm.Chart1.Series("Slews").Points(i - 1))
        Next

        frm.btnShow1.Enabled = True
        ' btnShow1 is enabled directly here; it redraws the proposed versines and leaves the Slews
        ' series empty.
        frm.btnShow1.PerformClick()
        Assert.Equal(24, frm.Chart1.Series("Proposed Versines").Points.Count)
        Assert.Empty(frm.Chart1.Series("Slews").Points)
        frm.btnHide.PerformClick()
        Assert.False(frm.Chart1.Visible)
    End Sub

    <Fact>
    Public Sub CopyToAFileWritesResultsAndAlternateSleeperSlews()
        Dim frm As Form2 = ComputeCircular()
        Dim strResults As String = TempFile("results2.txt")
        Dim strTamping As String = TempFile("tamping2.txt")
        ' Queued in the order the click asks: the results file name, No, the tamping file name,
        ' then 1660 sleepers per km.
        Dialogs.Answer(strResults, "No", strTamping, "1660")
        frm.btnFI1.PerformClick()
        Dim strText As String = File.ReadAllText(strResults)
        Assert.Contains("PWAY SECTION", strText)
        Assert.Contains("SEC-1", strText)
        Assert.Contains("Solution as True Circular curve", strText)
        Dim rows = NumberRows(strResults, 4)
        Assert.Equal(24, rows.Count)
        ' The row for station 16 carries the maximum slew of 9 in its fourth column.
        Assert.Equal({16, 17, 20, 9}, rows(15).Take(4))
        Assert.Equal(strTamping, frm.txtFI2.Text)
        Dim tamping = NumberRows(strTamping, 9)
        Assert.Equal(24, tamping.Count)
        ' The tamping row for station 12 starts with its slew of -6, the minimum slew, followed by
        ' seven more sleeper slews.
        Assert.Equal({12, -6, -5, -5, -4, -4, -3, -2, -2}, tamping(11))
    End Sub

    <Fact>
    Public Sub PrintPageSendsTheFormToThePrinter()
        Dim frm As Form2 = ComputeCircular()
        PrintPage(frm, frm.PrintButton)
    End Sub

    <Fact>
    Public Sub ResetClearsTheResultsAndCloseEnds()
        Dim frm As Form2 = ComputeCircular()
        frm.btnReset.PerformClick()
        Assert.False(frm.txtMaxSlew.Visible)
        Assert.False(frm.lblN6.Visible)
        Assert.False(frm.Opt1.Checked)
        Assert.True(frm.btnNext1.Enabled)
        frm.btnClose.PerformClick()
        Assert.False(frm.Visible)
    End Sub

    ' Check Need at 100 km/h, then a true circular Compute, from the first station 1, transition 4.
    Private Shared Function CheckAndCompute(ByVal strFile As String) As Form2
        Dim frm As Form2 = OpenForm2(strFile, "1", "4")
        Dialogs.Answer("100", "OK")
        frm.btnNeed.PerformClick()
        frm.Opt1.PerformClick()
        frm.btnCompute.PerformClick()
        Return frm
    End Function

    ' After Reset a shorter curve gives what a fresh form gives, though a longer curve came first.
    <Fact>
    Public Sub ShorterCurveAfterResetGivesAFreshFormsResults()
        ' A longer curve in between, then Reset, must leave nothing behind: the redesign.txt
        ' results must match the first, fresh run.
        Dim frm As Form2 = CheckAndCompute("redesign.txt")
        Dim strFresh As String = frm.txtNum.Text
        frm.btnGR1.PerformClick()
        Dim lstFresh = GridRows(frm.Grid1)
        Dispose()
        frm = CheckAndCompute("long.txt")
        frm.btnGR1.PerformClick()
        frm.btnReset.PerformClick()
        frm = CheckAndCompute("redesign.txt")
        Assert.Equal(strFresh, frm.txtNum.Text)
        Assert.True(frm.btnGR1.Visible)
        frm.btnGR1.PerformClick()
        Assert.Equal(lstFresh, GridRows(frm.Grid1))
    End Sub

    <Fact>
    Public Sub ComputeWithoutSectionComputesNothing()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.txtZ1.Text = ""
        frm.Opt1.PerformClick()
        Dialogs.Answer("OK")
        ' An empty section stops the compute at its message: no results are shown and sngV1 stays
        ' at its zero value.
        frm.btnCompute.PerformClick()
        Assert.Equal("Forgot to give Section Particulars: Select Section Particulars !", Dialogs.Seen.Last())
        Assert.False(frm.txtMaxSlew.Visible)
        Assert.Equal(0!, frm.sngV1(10))
    End Sub

    <Fact>
    Public Sub KeyboardEntryFeedsTheCompute()
        App.Forms.Form1.Show()
        App.Forms.Form1.opt1.PerformClick()
        Dim frm As Form2 = App.Forms.Form2
        frm.txtZ1.Text = "SEC-1"
        frm.txtZ2.Text = "C7"
        frm.txtK9.Text = "1"
        Dialogs.Answer("No")
        frm.btnNext1.PerformClick()
        Dim frm3 As Form3 = App.Forms.Form3
        Dim sngV() As Single = Versines("curve1.txt")
        For i = 0 To sngV.Length - 1
            ' Station 5 is keyed as 99 on purpose and corrected below: txtK = 5 recalls the 99,
            ' Edit and Over put 14 in its place, and the saved file must then equal curve1.txt.
            frm3.txtV.Text = If(i = 4, "99", sngV(i).ToString())
            frm3.btnNext.PerformClick()
        Next
        ' The grid's blank new row is not counted.
        Assert.Equal(24, frm3.Grid2.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        frm3.btnEnd.PerformClick()
        frm3.txtK.Text = "5"
        Assert.Equal("99", frm3.txtV.Text)
        frm3.txtV.Text = "14"
        frm3.btnEdit.PerformClick()
        frm3.btnOver.PerformClick()
        Dim strFile As String = TempFile("keyed.txt")
        Dialogs.Answer(strFile)
        frm3.btnSave.PerformClick()
        Assert.Equal(sngV, Versines(strFile))
        Assert.Equal(strFile, frm.txtFI.Text)
        Assert.True(frm.btnVeShow.Enabled)
        Assert.True(frm.btnNeed.Enabled)
        frm.txtL.Text = "4"
        frm.Opt1.PerformClick()
        frm.btnCompute.PerformClick()
        ' 78 is the same total slew the true circular compute gives from curve1.txt directly.
        Assert.Equal("78", frm.txtTotslew.Text)
    End Sub
End Class
