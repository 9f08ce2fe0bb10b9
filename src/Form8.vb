''' <summary>
''' Slews at a 1.2 or 1.3 m interval for 3 point lining tamping, from the final slews of Form2
''' (Form1.opt1) or Form6 (Form1.opt2).
''' </summary>
Public Class Form8
    ' Stations are a half chord, 10 m, apart: the spacing that Print_Tamping's 17, 15 and 13
    ' sleeper spaces per station at 1660, 1540 and 1310 sleepers/km assume. In decimetres, so the
    ' points fall on whole numbers.
    Const intStationDm As Integer = 100
    Dim strZ1, strZ2, strMethod, strFI1 As String
    Dim intK, intK9, intI, intJ, intN, intD As Integer
    Dim sngS(300) As Single

    ''' <summary>
    ''' Reads the calling form's results each time an interval is picked or the form comes to the
    ''' front, since the default instance is reused. Point 1 is the first station, and each slew is
    ''' interpolated between the stations on either side, rounded as Print_Tamping rounds.
    ''' </summary>
    Private Sub Show_Slews(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt1.Click, opt2.Click, MyBase.Activated
        If opt1.Checked = False And opt2.Checked = False Then Exit Sub
        ' Form2 and Form6 expose the same public fields after a compute.
        Dim frmSource As Object = If(Form1.opt1.Checked, CObj(Form2), Form6)
        strZ1 = frmSource.strZ1
        strZ2 = frmSource.strZ2
        strMethod = frmSource.strMethod
        intK = frmSource.intK
        intK9 = frmSource.intK9
        Array.Copy(frmSource.sngS, sngS, intK + 2)
        txtZ1.Text = strZ1
        txtZ2.Text = strZ2
        If opt1.Checked Then intD = 12 Else intD = 13
        ' Example: 24 stations span 230 m, which gives points at 0, 1.2, ... 229.2 m, 192 in all.
        intN = Int((intK - 1) * intStationDm / intD) + 1
        Grid1.Rows.Clear()
        For intJ = 1 To intN
            ' intI is the station index at or before the point.
            intI = ((intJ - 1) * intD) \ intStationDm + 1
            Dim sngF As Single = (((intJ - 1) * intD) Mod intStationDm) / intStationDm
            Dim sngSlew As Single = sngS(intI) + sngF * (sngS(intI + 1) - sngS(intI))
            Grid1.Rows.Add(intJ, Format((intJ - 1) * intD / 10, "0.0"), Format(intI - intK9 + sngF, "0.00"), Int(sngSlew + 0.5))
        Next
        btnFI1.Enabled = True
    End Sub

    Private Sub btnFI1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFI1.Click
        If SFD1.ShowDialog() <> DialogResult.OK Then Exit Sub
        strFI1 = SFD1.FileName
        FileOpen(1, strFI1, OpenMode.Output)
        Print(1, TAB(5), "PWAY SECTION NO", TAB(22), strZ1, TAB(40), "CURVE NO", TAB(57), strZ2)
        Print(1, TAB(5), "---- ------- --", TAB(40), "----- ---")
        Print(1)
        Print(1, TAB(5), strMethod)
        Print(1, TAB(2), "POINT NO", TAB(14), "DISTANCE (M)", TAB(30), "STATION", TAB(42), "SLEW (MM)")
        For Each rowSlew As DataGridViewRow In Grid1.Rows
            Print(1, TAB(2), rowSlew.Cells(0).Value, TAB(14), rowSlew.Cells(1).Value, TAB(30), rowSlew.Cells(2).Value, TAB(42), rowSlew.Cells(3).Value)
        Next
        FileClose(1)
        lblN4.Visible = True
        txtFI1.Visible = True
        txtFI1.Text = strFI1
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
