' Plots the numbered arrays on Chart1 as up to three line series ("Ex Versines", "Prop. Versines",
' "Slews") and shows the current time from a timer. Each button handler resets the same set of
' buttons and grids, clears the series, places and sizes the chart, and picks axis intervals from
' the data. It then adds one point per index 1 to intK, shifting each x position back by intK9.
' The arrays and intK must be filled before either button is clicked.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' intK is the number of points; sngS and sngV1 are read from index 1 to intK, so each needs at
    ''' least intK + 1 elements.
    ''' </summary>
    Public intK9, intK As Integer,
           sngS(), sngV1() As Single
    ''' <summary>
    ''' intI is a shared field and serves as the loop counter in both handlers.
    ''' </summary>
    Private sngV() As Single,
           sngVmax, sngSMAX, sngSMIN As Single,
           intI As Integer

    Private Sub btnShow_Click(sender As System.Object, e As System.EventArgs) Handles btnShow.Click

        btnShow.Visible = False
        btnShow1.Enabled = False
        btnHide.Visible = True
        Grid1.Visible = False
        btnGR1.Visible = True
        btnGR1.Enabled = True
        btnGR2.Visible = False
        btnGR2.Enabled = False
        Grid2.Visible = False
        btnVeShow.Enabled = True
        btnVeHide.Enabled = False


        Chart1.Series("Ex Versines").Points.Clear()
        Chart1.Series("Prop. Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()

        Chart1.ChartAreas("ChartArea1").AxisX.Interval = 2
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20

        Dim intDiff As Single
        Dim intXrange As Integer


        Dim intyrange As Integer = 0
        lblN6.Visible = False
        Chart1.Visible = True
        Chart1.Left = 0
        Chart1.Top = 75
        Chart1.Width = 800
        Chart1.Height = 550

        ' Adds the magnitudes of the slew extremes, so 150 and -250 give 400 and a y interval of
        ' 10 * Int(2.5) = 20.
        intDiff = System.Math.Abs(sngSMAX) + System.Math.Abs(sngSMIN)

        ' Aims for about 25 labels: 60 points give Int(2.9) = 2, while fewer than 13 points round
        ' to 0 and are raised to 1.
        intXrange = Int(intK / 25 + 0.5)
        If intXrange < 1 Then intXrange = 1
        intyrange = 10 * Int(intDiff / 200 + 0.5)
        If intyrange < 10 Then intyrange = 10

        ' Starts the x axis at the first point's shifted position, 1 - intK9.
        Chart1.ChartAreas("ChartArea1").AxisX.Minimum = 1 - intK9
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = intXrange
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = intyrange

        For intI = 1 To intK Step 1
            Chart1.Series("Ex Versines").Points.AddXY(intI - intK9, sngV(intI))
            Chart1.Series("Prop. Versines").Points.AddXY(intI - intK9, sngV1(intI))
            Chart1.Series("Slews").Points.AddXY(intI - intK9, sngS(intI))
        Next
        Chart1.Visible = True


    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        ' The date is implicitly converted to text when assigned.
        lblTime.Text = Date.Now
    End Sub

    ''' <summary>
    ''' Plots only the two versine series, leaving Slews empty, and scales y from the largest
    ''' versine.
    ''' </summary>
    Private Sub btnShow1_Click(sender As System.Object, e As System.EventArgs) Handles btnShow1.Click

        btnShow1.Enabled = False
        btnShow.Visible = False
        btnHide.Visible = True
        Grid1.Visible = False
        btnGR1.Visible = True
        btnGR1.Enabled = True
        btnGR2.Visible = False
        btnGR2.Enabled = False
        Grid2.Visible = False
        btnVeShow.Enabled = True
        btnVeHide.Enabled = False

        Chart1.Series("Ex Versines").Points.Clear()
        Chart1.Series("Prop. Versines").Points.Clear()
        Chart1.Series("Slews").Points.Clear()

        Chart1.ChartAreas("ChartArea1").AxisX.Interval = 2
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20

        Dim intXrange As Integer
        Dim intyrange As Integer = 0

        ' Starts from element 1, so with intK = 1 the loop is skipped and that value is the
        ' maximum.
        sngVmax = sngV(1)
        For intI = 2 To intK
            If sngVmax < sngV(intI) Then sngVmax = sngV(intI)
        Next
        lblN6.Visible = False
        Chart1.Visible = True
        Chart1.Left = 0
        Chart1.Top = 75
        Chart1.Width = 800
        Chart1.Height = 550
        intXrange = Int(intK / 25 + 0.5)
        If intXrange < 1 Then intXrange = 1
        ' A maximum of 90 gives Int(0.95) = 0, which is raised to 10.
        intyrange = 10 * Int(sngVmax / 200 + 0.5)
        If intyrange < 10 Then intyrange = 10


        ' AxisX.Minimum is not set here, so it keeps any value from an earlier display.
        Chart1.ChartAreas("ChartArea1").AxisX.Interval = intXrange
        Chart1.ChartAreas("ChartArea1").AxisY.Interval = intyrange

        For intI = 1 To intK Step 1
            Chart1.Series("Ex Versines").Points.AddXY(intI - intK9, sngV(intI))
            Chart1.Series("Prop. Versines").Points.AddXY(intI - intK9, sngV1(intI))
        Next
        Chart1.Visible = True


    End Sub
End Class
