''' <summary>
''' Drives Form7, the vertical-curve form opened from Form1's third option, and checks the curve it
''' fits between two gradients meeting at chainage km 123 + 450 m, that is 123450. Compute fills the
''' route, each gradient as a direction letter and a "1 in" figure, and the level at the
''' intersection, then clicks Compute. Levels reads back every filled level in Grid1. By the checks,
''' R gives a rising grade, F a falling one and L a level one.
''' </summary>
Public Class Form7Tests
    Inherits FormTest

    Private Shared Function Compute(ByVal strRoute As String, ByVal strFirst As String, ByVal strLeading As String, ByVal strSecond As String, ByVal strTrailing As String, ByVal strLevel As String) As Form7
        App.Forms.Form1.Show()
        App.Forms.Form1.opt3.PerformClick()
        Dim frm As Form7 = App.Forms.Form7
        frm.txtSec.Text = "SEC-3"
        frm.cboRoute.Text = strRoute
        frm.txtKm.Text = "123"
        frm.txtMet.Text = "450"
        frm.txtRLip.Text = strLevel
        frm.txtLeading.Text = strLeading
        frm.txtFirst.Text = strFirst
        frm.txtTrailing.Text = strTrailing
        frm.txtSecond.Text = strSecond
        frm.btnCompute.PerformClick()
        Return frm
    End Function

    Private Shared Function Levels(ByVal frm As Form7) As Double()
        ' Rows with nothing in column 1 are skipped, so the array holds only computed levels.
        Return frm.Grid1.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells(1).Value IsNot Nothing).Select(Function(r) CDbl(r.Cells(1).Value)).ToArray()
    End Function

    ' Checked by hand: +0.5% then -1% is 1.5%, 60 m at 4000 m, levels chord + x(60-x)/8000.
    <Fact>
    Public Sub SummitGivesLevelsEveryTenMetres()
        Dim frm As Form7 = Compute("A", "200", "R", "100", "F", "100")
        Assert.Equal(".5", frm.txtLper.Text)
        Assert.Equal("-1", frm.txtTper.Text)
        Assert.Equal("1.5", frm.txtDiff.Text)
        Assert.Equal("summit", frm.txtType1.Text)
        Assert.Equal("123420", frm.txtChbegin.Text)
        Assert.Equal("123480", frm.txtChend.Text)
        ' Half the 60 m lies on each side: 100 - 30 × 0.005 = 99.85 at 123420, and 100 - 30 × 0.01
        ' = 99.7 at 123480.
        Assert.Equal("99.85", frm.txtLbegin.Text)
        Assert.Equal("99.7", frm.txtLend.Text)
        Assert.Equal("4000", frm.txtRadius.Text)
        ' At 10 m the chord is 99.825, and 10 × 50 / 8000 = 0.0625 lifts it to 99.8875.
        Assert.Equal({99.85, 99.8875, 99.9, 99.8875, 99.85, 99.7875, 99.7}, Levels(frm))
        ' 1 in 25 each way is 8%, 320 m at 4000 m: 33 levels, 93.6 at both ends, 96.8 midway.
        Dim dblLevels() As Double = Levels(Compute("A", "25", "R", "25", "F", "100"))
        Assert.Equal({33, 93.6, 96.8, 93.6}, {dblLevels.Length, dblLevels(0), dblLevels(16), dblLevels(32)})
    End Sub

    ' 0.4% on route B rounds 12 m up to the 30 m least length, so the radius is 7500 m.
    <Fact>
    Public Sub RoundedLengthSetsTheRadiusOfTheLevels()
        Dim frm As Form7 = Compute("B", "", "L", "250", "R", "50")
        Assert.Equal("sag", frm.txtType1.Text)
        Assert.Equal("7500", frm.txtRadius.Text)
        ' Levels at 0, 10, 20 and 30 m rise from the level grade by x²/15000: 0, 0.0067, 0.0267
        ' and 0.06.
        Assert.Equal({50.0, 50.0067, 50.0267, 50.06}, Levels(frm))
    End Sub

    <Fact>
    Public Sub SmallDifferenceNeedsNoCurve()
        ' The message comes during Compute, so "OK" is queued first; rising at 1 in 400 and 1 in
        ' 500 differ by only 0.25 - 0.2 = 0.05%.
        Dialogs.Answer("OK")
        Dim frm As Form7 = Compute("C", "400", "R", "500", "R", "10")
        Assert.StartsWith("Vertical Curve not required !: Algebric Difference is less than  0.4%", Dialogs.Seen.Last())
        Assert.True(frm.lblInf.Visible)
        Assert.False(frm.Grid1.Visible)
    End Sub

    <Fact>
    Public Sub ResetPrintAndClose()
        Dim frm As Form7 = Compute("A", "200", "R", "100", "F", "100")
        PrintPage(frm, frm.btnPrint)
        frm.btnReset.PerformClick()
        Assert.False(frm.Grid1.Visible)
        Assert.Equal("", frm.txtRadius.Text)
        frm.btnClose.PerformClick()
        Assert.False(frm.Visible)
    End Sub
End Class
