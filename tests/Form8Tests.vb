Public Class Form8Tests
    Inherits FormTest

    ' The rows of Form8's table: point no., distance (m), station and slew (mm).
    Private Shared Function Table(ByVal frm As Form8) As List(Of Double())
        Return frm.Grid1.Rows.Cast(Of DataGridViewRow) _
            .Select(Function(r) Enumerable.Range(0, 4).Select(Function(c) Val(r.Cells(c).Value.ToString())).ToArray()).ToList()
    End Function

    ' Copy to a File, then Yes for slews at 1.2/1.3 m.
    Private Shared Function OpenForm8(ByVal btnFI1 As Button, ByVal strResults As String) As Form8
        Dialogs.Answer(TempFile(strResults), "Yes")
        btnFI1.PerformClick()
        Dim frm As Form8 = App.Forms.Form8
        Assert.True(frm.Visible)
        Return frm
    End Function

    <Fact>
    Public Sub SlewsAtOnePointTwoMetresFromForm2()
        Dim frm2 As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm2.Opt1.PerformClick()
        frm2.btnCompute.PerformClick()
        Dim frm As Form8 = OpenForm8(frm2.btnFI1, "results8.txt")
        frm.opt1.PerformClick()
        Assert.Equal("SEC-1", frm.txtZ1.Text)
        Dim rows = Table(frm)
        ' 23 station spaces of 10 m: points at 0, 1.2, ... 229.2 m.
        Assert.Equal(192, rows.Count)
        Assert.Equal({1, 0, 1, 0}, rows(0))
        ' Point 26 is 30 m on, on station 4, which slews -2; point 30 is 0.48 of the way to
        ' station 5, which slews -4: -2.96, rounded to -3.
        Assert.Equal({26, 30, 4, frm2.sngS(4)}, rows(25))
        Assert.Equal(-2.0, frm2.sngS(4))
        Assert.Equal(-4.0, frm2.sngS(5))
        Assert.Equal({30, 34.8, 4.48, -3}, rows(29))
        Assert.Equal({192, 229.2, 23.92, 0}, rows(191))

        Dim strFile As String = TempFile("form8.txt")
        Dialogs.Answer(strFile)
        frm.btnFI1.PerformClick()
        Assert.Contains("PWAY SECTION NO", File.ReadAllText(strFile))
        Assert.Contains("Solution as True Circular curve", File.ReadAllText(strFile))
        Assert.Equal(rows, NumberRows(strFile, 4))
        frm.btnClose.PerformClick()
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub SlewsAtOnePointThreeMetresFromForm6()
        App.Forms.Form1.Show()
        Dim frm6 As Form6 = OpenForm6("reverse.txt", "101")
        frm6.txtL1.Text = "4"
        frm6.txtL2.Text = "4"
        frm6.Opt1.Checked = True
        frm6.txtJn.Text = "113"
        frm6.btnCompute.PerformClick()
        Dim frm As Form8 = OpenForm8(frm6.btnFI1, "results8b.txt")
        frm.opt2.PerformClick()
        Assert.Equal("R3", frm.txtZ2.Text)
        Dim rows = Table(frm)
        ' 240 m at 1.3 m: points at 0 to 239.2 m. Point 101 is 130 m on, on station 114.
        Assert.Equal(185, rows.Count)
        Assert.Equal({101, 130, 114, frm6.sngS(14)}, rows(100))
        Assert.Equal(185, rows.Last()(0))
        Assert.Equal(239.2, rows.Last()(1))
    End Sub
End Class
