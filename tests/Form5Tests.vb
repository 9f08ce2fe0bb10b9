''' <summary>
''' Drives Form5 through Form2's fifth option and checks how it corrects the transitions at either
''' end of transition.txt, which has 23 stations and transition length 4. OpenForm5 opens the form
''' and answers whether the two transition lengths differ. Compute ticks an end only when given a
''' station for it, so an empty string leaves that end out. Grid1 holds the leading end's rows and
''' Grid3 the trailing end's; lblPV1 and lblPV2 show their proposed versines.
''' </summary>
Public Class Form5Tests
    Inherits FormTest

    ' Form2's opt5 opens Form5 with Form2's header, file and transition length 4; strDifferent
    ' answers whether the leading and trailing lengths differ.
    Private Shared Function OpenForm5(ByVal strFirst As String, Optional ByVal strDifferent As String = "No") As Form5
        Dim frm2 As Form2 = OpenForm2("transition.txt", strFirst, "4")
        ' The question comes while opt5 opens Form5, so its answer is queued first; "Yes" shows
        ' txtL1 for a trailing length of its own.
        Dialogs.Answer(strDifferent)
        frm2.opt5.PerformClick()
        Return App.Forms.Form5
    End Function

    Private Shared Function Compute(ByVal frm As Form5, ByVal strLeading As String, ByVal strTrailing As String) As Form5
        ' The text boxes are filled even when empty, so an end left out also has a blank station.
        frm.Chk1.Checked = strLeading <> ""
        frm.Chk2.Checked = strTrailing <> ""
        frm.txtK20.Text = strLeading
        frm.txtK21.Text = strTrailing
        frm.btnCompute.PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub ExVersinesShowOneRowAStation()
        Dim frm As Form5 = OpenForm5("1")
        frm.btnVeShow.PerformClick()
        Assert.Equal("23", frm.txtK.Text)
        frm.btnVeHide.PerformClick()
        Assert.False(frm.Grid2.Visible)
        ' Showing again after Hide still gives 23 rows, one a station, ending at station 23: the
        ' grid is refilled, not appended to.
        frm.btnVeShow.PerformClick()
        Dim lst = GridRows(frm.Grid2)
        Assert.Equal(23, lst.Count)
        Assert.Equal(23.0!, lst.Last()(0))
    End Sub

    <Fact>
    Public Sub LeadingTransitionIsCorrectedUpToItsStation()
        Dim frm As Form5 = Compute(OpenForm5("1"), "10", "")
        Assert.Equal("37.85", frm.lblPV1.Text)
        Dim lst = GridRows(frm.Grid1)
        ' With first station 1 and the leading end corrected up to station 10, Grid1 holds
        ' stations 1 to 10.
        Assert.Equal(Enumerable.Range(1, 10).Select(Function(i) CSng(i)), lst.Select(Function(r) r(0)))
        ' Row 8 is station 9: existing versine 41, proposed 33, slew -8; the slew at station 10 is
        ' 0.
        Assert.Equal({9, 41, 33, -8}, lst(8))
        Assert.Equal(0!, lst(9)(3))
        AssertStringLining(lst.Select(Function(r) r(1)).ToList(), lst.Select(Function(r) r(2)).ToList(), lst.Select(Function(r) r(3)).ToList())
        ' Show_Results sizes the grid for rows of 24 pixels, tall enough for Mono to draw the text.
        Assert.Equal(24, frm.Grid1.Rows(0).Height)
        Assert.False(frm.Grid3.Visible)
    End Sub

    <Fact>
    Public Sub TrailingTransitionTakesItsOwnLength()
        Dim frm As Form5 = OpenForm5("1", "Yes")
        Assert.True(frm.txtL1.Visible)
        frm.txtL1.Text = "3"
        ' A trailing transition of length 3 from station 14 runs to the last station 23, ten rows;
        ' its slew at station 14 is 0, and row 3 is station 17.
        Compute(frm, "", "14")
        Assert.Equal("35.7", frm.lblPV2.Text)
        Dim lst = GridRows(frm.Grid3)
        Assert.Equal(Enumerable.Range(14, 10).Select(Function(i) CSng(i)), lst.Select(Function(r) r(0)))
        Assert.Equal({17, 28, 34, 18}, lst(3))
        Assert.Equal(0!, lst(0)(3))
        Assert.Equal(24, frm.Grid3.Rows(0).Height)
    End Sub

    <Fact>
    Public Sub BothEndsFromAFirstStationOfTen()
        Dim frm As Form5 = Compute(OpenForm5("10"), "19", "23")
        Assert.Equal("37.85", frm.lblPV1.Text)
        Assert.Equal("37.27", frm.lblPV2.Text)
        ' From a first station of 10 the stations shift by 9: the leading rows run 10 to 19 and
        ' the trailing rows 23 to 32.
        Assert.Equal({10, 19}, {GridRows(frm.Grid1).First()(0), GridRows(frm.Grid1).Last()(0)})
        Assert.Equal({23, 32}, {GridRows(frm.Grid3).First()(0), GridRows(frm.Grid3).Last()(0)})
        ' Row 8 is station 18 and holds the same values that station 9 held from first station 1,
        ' so results go by position, not by station number.
        Assert.Equal({18, 41, 33, -8}, GridRows(frm.Grid1)(8))
    End Sub

    ' Ticking or unticking an end after a Compute computes again: each end's rows once, as it gives
    ' alone.
    <Fact>
    Public Sub OtherEndTickedGivesEachEndAsAlone()
        Dim frm As Form5 = Compute(OpenForm5("1"), "", "16")
        Dim lstTrailing = GridRows(frm.Grid3)
        frm.Chk1.Checked = True
        frm.txtK20.Text = "12"
        frm.btnCompute.PerformClick()
        ' The trailing rows after ticking the leading end equal those computed alone; the second
        ' Compute neither repeats nor changes them.
        Assert.Equal(lstTrailing, GridRows(frm.Grid3))
        Dim lstLeading = GridRows(frm.Grid1)
        frm.Chk2.Checked = False
        frm.btnCompute.PerformClick()
        ' Unticking the trailing end leaves the leading rows as they were with both ends ticked.
        Assert.Equal(lstLeading, GridRows(frm.Grid1))
    End Sub

    <Fact>
    Public Sub ComputeRefusesWhatCannotBeCorrected()
        Dim frm As Form5 = OpenForm5("10")
        frm.Chk1.Checked = True
        ' Ticking and then unticking Chk1 leaves no case selected, and the message comes before
        ' anything is computed.
        frm.Chk1.Checked = False
        Dialogs.Answer("OK")
        frm.btnCompute.PerformClick()
        Assert.StartsWith("Transition Case not Selected", Dialogs.Seen.Last())
        Dialogs.Answer("OK")
        ' A leading end up to station 12 from first station 10 is refused: the form puts 15 in
        ' txtK30 and leaves Grid1 hidden.
        Compute(frm, "12", "")
        Assert.Contains("Station number to which correction is required need be changed !", Dialogs.Seen.Last())
        Assert.Equal("15", frm.txtK30.Text)
        Assert.False(frm.Grid1.Visible)
    End Sub

    <Fact>
    Public Sub ChartShowsTheCorrectedEndOnce()
        Dim frm As Form5 = Compute(OpenForm5("1"), "10", "")
        For intTimes = 1 To 2
            frm.btnShow.PerformClick()
            Assert.True(frm.Chart1.Visible)
            ' On each of the two shows the chart holds 10 slews, one per leading row, with point 8
            ' at station 9 and slew -8, so showing again adds no points.
            Assert.Equal(10, frm.Chart1.Series("Slews").Points.Count)
            Assert.Equal(New PointF(9, -8), frm.Chart1.Series("Slews").Points(8))
            frm.btnHide.PerformClick()
            Assert.False(frm.Chart1.Visible)
        Next
    End Sub

    <Fact>
    Public Sub PrintPageSendsTheFormToThePrinter()
        Dim frm As Form5 = Compute(OpenForm5("1"), "10", "")
        PrintPage(frm, frm.btnPrint)
    End Sub

    <Fact>
    Public Sub ResetClearsAndCloseReleasesForm2sOption()
        Dim frm As Form5 = Compute(OpenForm5("1"), "10", "")
        ' Reset unticks Chk1 and empties Grid1, as well as hiding it.
        frm.btnReset.PerformClick()
        Assert.False(frm.Grid1.Visible)
        Assert.False(frm.Chk1.Checked)
        Assert.Empty(GridRows(frm.Grid1))
        frm.btnClose.PerformClick()
        Assert.False(frm.Visible)
        ' Closing with btnClose unchecks opt5 on Form2.
        Assert.False(App.Forms.Form2.opt5.Checked)
    End Sub

    ' Form5 closed by its window, then Form2's Reset: picking opt5 again opens Form5 again.
    <Fact>
    Public Sub Form2ResetReleasesTheTransitionOption()
        ' Close() here stands for the window's own close, not btnClose; Form2's Reset must then
        ' let opt5 open Form5 again, and "No" answers the lengths question it asks.
        OpenForm5("1").Close()
        Dim frm2 As Form2 = App.Forms.Form2
        frm2.btnReset.PerformClick()
        Dialogs.Answer("No")
        frm2.opt5.PerformClick()
        Assert.True(App.Forms.Form5.Visible)
    End Sub
End Class
