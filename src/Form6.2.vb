' Lets the user pick how many of five paired input boxes to show, and draws or hides a chart built
' from arrays of per-point values. btnGO reads a count from txtO, caps it at 5 and shows that many
' boxes in each of the txtOB and txtSL rows. btnShow and btnShow1 clear the chart, size its axes
' from intK, sngSMAX and sngSMIN, and plot indices 1 to intK of the arrays; btnShow1 leaves out
' the Slews series. The arrays and counts must be filled before either show button is used.
' btnHide restores the buttons and hides the chart.
Option Strict On
Option Explicit On

Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Offset subtracted from each index to give the plotted X value, so point intI sits at intI -
    ''' intK9.
    ''' </summary>
    Public intK9 As Integer
    ''' <summary>
    ''' Number of points plotted; sngV, sngV1 and sngS are read at indices 1 to intK.
    ''' </summary>
    Public intK As Integer

    Public sngS() As Single
    Public sngV1() As Single
    Dim intOB As Integer
    Dim sngV() As Single

    ''' <summary>
    ''' Only used as the sum of their absolute values, which sets the Y axis interval.
    ''' </summary>
    Dim sngSMAX As Single
    Dim sngSMIN As Single

    ' UPGRADE_NOTE: i was upgraded to intI.
    Dim intI As Integer


    ''' <summary>
    ''' Any text change re-enables both options.
    ''' </summary>
    Private Sub txtL1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Opt1.Enabled = True
        opt2.Enabled = True
    End Sub

    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Val yields 0 for non-numeric text, and only the upper end is clamped, so a count of 0 or
        ' less matches no block below and leaves box visibility as it was.
        intOB = CInt(Val(txtO.Text))
        If intOB > 5 Then
            intOB = 5
            txtO.Text = CStr(5)
        End If

        lblOB.Visible = True
        txtSL.Visible = True

        If intOB = 1 Then
            txtOB1.Visible = True
            txtOB2.Visible = False
            txtOB3.Visible = False
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = False
            txtSL3.Visible = False
            txtSL4.Visible = False
            txtSL5.Visible = False
        End If
        If intOB = 2 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = False
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = False
            txtSL4.Visible = False
            txtSL5.Visible = False
        End If
        If intOB = 3 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = True
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = True
            txtSL4.Visible = False
            txtSL5.Visible = False
        End If
        If intOB = 4 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = True
            txtOB4.Visible = True
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = True
            txtSL4.Visible = True
            txtSL5.Visible = False
        End If
        If intOB = 5 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = True
            txtOB4.Visible = True
            txtOB5.Visible = True
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = True
            txtSL4.Visible = True
            txtSL5.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Shows the chart and swaps buttons so only Hide is active until the chart is hidden again.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnShow.Visible = False
        btnShow1.Enabled = False
        btnHide.Visible = True
        btnHide.Enabled = True
        lblN2.Visible = False
        Chart1.Visible = True
        Chart1.Series("Ex. Versines").Points.Clear()
        Chart1.Series("Proposed Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()
        Chart1.Left = 0
        Chart1.Top = 100
        Chart1.Width = 800
        Chart1.Height = 500
        Dim intX, intY As Integer
        Dim sngVS As Single
        sngVS = Math.Abs(sngSMAX) + Math.Abs(sngSMIN)
        ' X interval is about one twenty-fifth of the point count, rounded: intK = 130 gives
        ' Int(5.7) = 5. Y interval rounds the span over 200 and multiplies by 10: a span of 500
        ' gives 30.
        intX = CInt(Int(intK / 25.0# + 0.5))
        intY = CInt(10.0# * Int(sngVS / 200.0! + 0.5))
        ' Small inputs round to 0, so the floors keep both intervals positive; a span of 75 gives
        ' 0 and is raised to 10.
        If intX < 1 Then intX = 1
        If intY < 10 Then intY = 10
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = intX
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = intY

        ' Starts at 1, so element 0 of each array is never plotted.
        For intI = 1 To intK
            Chart1.Series("Ex. Versines").Points.AddXY(intI - intK9, sngV(intI))
            Chart1.Series("Proposed Versines").Points.AddXY(intI - intK9, sngV1(intI))
            Chart1.Series("Slews").Points.AddXY(intI - intK9, sngS(intI))
        Next intI
    End Sub

    ''' <summary>
    ''' Undoes the show handlers' button changes and brings back lblN2.
    ''' </summary>
    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnShow.Visible = True
        btnShow.Enabled = True
        btnShow1.Enabled = True
        btnHide.Visible = False
        lblN2.Visible = True
        Chart1.Visible = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Displays the current date and time on each tick.
        lblTime.Text = CStr(Now)
    End Sub

    ''' <summary>
    ''' Slews is still cleared here but not refilled, so it appears empty.
    ''' </summary>
    Private Sub btnShow1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnShow.Visible = False
        btnShow1.Enabled = False
        btnHide.Visible = True
        btnHide.Enabled = True
        lblN2.Visible = False
        Chart1.Visible = True
        Chart1.Series("Ex. Versines").Points.Clear()
        Chart1.Series("Proposed Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()
        Chart1.Left = 0
        Chart1.Top = 100
        Chart1.Width = 800
        Chart1.Height = 500
        Dim intX, intY As Integer
        Dim sngVS As Single
        sngVS = Math.Abs(sngSMAX) + Math.Abs(sngSMIN)
        intX = CInt(Int(intK / 25.0# + 0.5))
        intY = CInt(10.0# * Int(sngVS / 200.0! + 0.5))
        If intX < 1 Then intX = 1
        If intY < 10 Then intY = 10
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = intX
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = intY

        For intI = 1 To intK
            Chart1.Series("Ex. Versines").Points.AddXY(intI - intK9, sngV(intI))
            Chart1.Series("Proposed Versines").Points.AddXY(intI - intK9, sngV1(intI))
        Next intI
    End Sub


End Class
