' Stand-in for the chart control (System.Windows.Forms.DataVisualization.Charting), which Mono
' lacks: a Control that draws each series as a line on axes scaled to its data, with grid lines
' at each axis interval, the titles and a legend. Only the members the program uses are here.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
    End Enum

    Public Enum ChartValueType
        [Single] = 4
    End Enum

    Public Enum Docking
        Top = 0
        Bottom = 2
        Left = 3
    End Enum

    Public Enum ChartDashStyle
        Solid = 5
    End Enum

    Public Class ChartElement
        Public Property Name As String
        Friend Chart As Chart
    End Class

    Public Class ChartElementCollection(Of T As ChartElement)
        Inherits Collection(Of T)
        Private ReadOnly mChart As Chart

        Friend Sub New(ByVal chtOwner As Chart)
            mChart = chtOwner
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal strName As String) As T
            Get
                For Each elm As T In Me
                    If elm.Name = strName Then Return elm
                Next
                Throw New ArgumentException("No chart element named '" & strName & "'.")
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal intIndex As Integer, ByVal elm As T)
            elm.Chart = mChart
            MyBase.InsertItem(intIndex, elm)
            mChart.Invalidate()
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits List(Of PointF)
        Private ReadOnly mSeries As Series

        Friend Sub New(ByVal serOwner As Series)
            mSeries = serOwner
        End Sub

        ''' <summary>
        ''' Returns nothing here, where the chart control's AddXY returns the new point's index, and
        ''' stores a PointF rather than a DataPoint, so X and Y must convert to Single.
        ''' </summary>
        Public Sub AddXY(ByVal objX As Object, ByVal objY As Object)
            Add(New PointF(CSng(objX), CSng(objY)))
            If mSeries.Chart IsNot Nothing Then mSeries.Chart.Invalidate()
        End Sub
    End Class

    Public Class Series
        Inherits ChartElement
        ''' <summary>
        ''' ChartType is stored but never read: OnPaint draws every series as a line, whereas the
        ''' chart control draws each series by its type and defaults to columns.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        ''' <summary>
        ''' Blue here by default; in the chart control a series' colour starts empty and is taken
        ''' from the chart's palette.
        ''' </summary>
        Public Property Color As Color = Color.Blue
        Public Property BorderWidth As Integer = 1
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub
    End Class

    Public Class Axis
        Public Property Interval As Double
        Public Property Title As String = ""
        Public Property TitleFont As Font = Control.DefaultFont
    End Class

    Public Class ChartArea
        Inherits ChartElement
        Public Property BackColor As Color = Color.White
        Public Property BorderColor As Color = Color.Black
        Public Property BorderDashStyle As ChartDashStyle
        Public Property BorderWidth As Integer = 1
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Inherits ChartElement
        Public Property Alignment As StringAlignment
        Public Property BackColor As Color = Color.White
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1
        Public Property DockedToChartArea As String
        ''' <summary>
        ''' Docking, Alignment, the docking to the chart area and the auto-size settings are stored
        ''' but not read: OnPaint always puts the legend in a row above the plot, where the chart
        ''' control places it by these settings.
        ''' </summary>
        Public Property Docking As Docking = Docking.Top
        Public Property Font As Font = Control.DefaultFont
        Public Property IsDockedInsideChartArea As Boolean
        Public Property IsTextAutoFit As Boolean
        Public Property MaximumAutoSize As Single
    End Class

    Public Class Title
        Inherits ChartElement
        Public Property BackColor As Color = Color.Transparent
        Public Property BorderColor As Color = Color.Transparent
        Public Property BorderWidth As Integer
        Public Property Docking As Docking = Docking.Top
        Public Property Font As Font = Control.DefaultFont
        Public Property ForeColor As Color = Color.Black
        Public Property Text As String = ""
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Series As ChartElementCollection(Of Series)
        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartElementCollection(Of Legend)
        Public ReadOnly Property Titles As ChartElementCollection(Of Title)
        Public Property BorderlineColor As Color = Color.Black
        Public Property BorderlineDashStyle As ChartDashStyle
        Public Property BorderlineWidth As Integer = 1

        Public Sub New()
            Series = New ChartElementCollection(Of Series)(Me)
            ChartAreas = New ChartElementCollection(Of ChartArea)(Me)
            Legends = New ChartElementCollection(Of Legend)(Me)
            Titles = New ChartElementCollection(Of Title)(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim rctPlot As New Rectangle(60, 10, Width - 80, Height - 60)

            ' Titles take room from the side they are docked to.
            For Each ttl As Title In Titles
                Dim szText As SizeF = g.MeasureString(ttl.Text, ttl.Font)
                Using brs As New SolidBrush(ttl.ForeColor)
                    Select Case ttl.Docking
                        Case Docking.Bottom
                            g.DrawString(ttl.Text, ttl.Font, brs, (Width - szText.Width) / 2, Height - szText.Height - 4)
                            rctPlot.Height -= CInt(szText.Height)
                        Case Docking.Left
                            Dim gstState As GraphicsState = g.Save()
                            g.TranslateTransform(4, (Height + szText.Width) / 2)
                            g.RotateTransform(-90)
                            g.DrawString(ttl.Text, ttl.Font, brs, 0, 0)
                            g.Restore(gstState)
                            rctPlot.X += CInt(szText.Height)
                            rctPlot.Width -= CInt(szText.Height)
                        Case Else
                            g.DrawString(ttl.Text, ttl.Font, brs, (Width - szText.Width) / 2, rctPlot.Top)
                            rctPlot.Y += CInt(szText.Height)
                            rctPlot.Height -= CInt(szText.Height)
                    End Select
                End Using
            Next

            ' The legend names each series beside a stroke of its colour, in a row above the plot.
            For Each lgd As Legend In Legends
                Dim sngX As Single = rctPlot.Left
                Dim sngH As Single = lgd.Font.GetHeight(g) + 6
                Using brsBack As New SolidBrush(lgd.BackColor), penBorder As New Pen(lgd.BorderColor, lgd.BorderWidth)
                    g.FillRectangle(brsBack, rctPlot.Left, rctPlot.Top, rctPlot.Width, sngH)
                    g.DrawRectangle(penBorder, rctPlot.Left, rctPlot.Top, rctPlot.Width, sngH)
                End Using
                For Each ser As Series In Series
                    Using penSer As New Pen(ser.Color, 3)
                        g.DrawLine(penSer, sngX + 6, rctPlot.Top + sngH / 2, sngX + 26, rctPlot.Top + sngH / 2)
                    End Using
                    g.DrawString(ser.Name, lgd.Font, Brushes.Black, sngX + 30, rctPlot.Top + 3)
                    sngX += 40 + g.MeasureString(ser.Name, lgd.Font).Width
                Next
                rctPlot.Y += CInt(sngH) + 4
                rctPlot.Height -= CInt(sngH) + 4
            Next

            If ChartAreas.Count = 0 OrElse rctPlot.Width <= 0 OrElse rctPlot.Height <= 0 Then Exit Sub
            Dim ara As ChartArea = ChartAreas(0)
            Using brsArea As New SolidBrush(ara.BackColor)
                g.FillRectangle(brsArea, rctPlot)
            End Using

            ' The axes are scaled to the points of every series, rounded out to whole intervals.
            Dim sngXMin As Single = Single.MaxValue, sngXMax As Single = Single.MinValue
            Dim sngYMin As Single = Single.MaxValue, sngYMax As Single = Single.MinValue
            For Each ser As Series In Series
                For Each pnt As PointF In ser.Points
                    sngXMin = Math.Min(sngXMin, pnt.X) : sngXMax = Math.Max(sngXMax, pnt.X)
                    sngYMin = Math.Min(sngYMin, pnt.Y) : sngYMax = Math.Max(sngYMax, pnt.Y)
                Next
            Next
            If sngXMin > sngXMax Then
                sngXMin = 0 : sngXMax = 10 : sngYMin = 0 : sngYMax = 10
            End If
            Dim dblXStep As Double = AxisStep(ara.AxisX, sngXMin, sngXMax)
            Dim dblYStep As Double = AxisStep(ara.AxisY, sngYMin, sngYMax)
            Dim dblX0 As Double = Math.Floor(sngXMin / dblXStep) * dblXStep
            Dim dblX1 As Double = Math.Max(Math.Ceiling(sngXMax / dblXStep) * dblXStep, dblX0 + dblXStep)
            Dim dblY0 As Double = Math.Floor(sngYMin / dblYStep) * dblYStep
            Dim dblY1 As Double = Math.Max(Math.Ceiling(sngYMax / dblYStep) * dblYStep, dblY0 + dblYStep)
            Dim fnX As Func(Of Double, Single) = Function(dblV) CSng(rctPlot.Left + (dblV - dblX0) / (dblX1 - dblX0) * rctPlot.Width)
            Dim fnY As Func(Of Double, Single) = Function(dblV) CSng(rctPlot.Bottom - (dblV - dblY0) / (dblY1 - dblY0) * rctPlot.Height)

            ' Grid lines at each interval, labelled on the axes.
            Using penGrid As New Pen(Color.LightGray)
                For dblV As Double = dblX0 To dblX1 + dblXStep / 2 Step dblXStep
                    g.DrawLine(penGrid, fnX(dblV), rctPlot.Top, fnX(dblV), rctPlot.Bottom)
                    g.DrawString(dblV.ToString("0.##"), Font, Brushes.Black, fnX(dblV) - 8, rctPlot.Bottom + 2)
                Next
                For dblV As Double = dblY0 To dblY1 + dblYStep / 2 Step dblYStep
                    g.DrawLine(penGrid, rctPlot.Left, fnY(dblV), rctPlot.Right, fnY(dblV))
                    Dim strV As String = dblV.ToString("0.##")
                    g.DrawString(strV, Font, Brushes.Black, rctPlot.Left - g.MeasureString(strV, Font).Width - 2, fnY(dblV) - 6)
                Next
            End Using
            g.DrawString(ara.AxisX.Title, ara.AxisX.TitleFont, Brushes.Black, rctPlot.Left + rctPlot.Width / 2, rctPlot.Bottom + 16)
            g.DrawString(ara.AxisY.Title, ara.AxisY.TitleFont, Brushes.Black, rctPlot.Left + 2, rctPlot.Top + 2)
            ' The area border and the outer border are drawn whatever their dash style, while the
            ' chart control draws neither while its dash style is left unset.
            Using penArea As New Pen(ara.BorderColor, ara.BorderWidth)
                g.DrawRectangle(penArea, rctPlot)
            End Using

            For Each ser As Series In Series
                If ser.Points.Count > 1 Then
                    Dim arrPts(ser.Points.Count - 1) As PointF
                    For intI As Integer = 0 To ser.Points.Count - 1
                        arrPts(intI) = New PointF(fnX(ser.Points(intI).X), fnY(ser.Points(intI).Y))
                    Next
                    Using penSer As New Pen(ser.Color, ser.BorderWidth)
                        g.DrawLines(penSer, arrPts)
                    End Using
                End If
            Next
            Using penBorder As New Pen(BorderlineColor, BorderlineWidth)
                g.DrawRectangle(penBorder, 0, 0, Width - 1, Height - 1)
            End Using
        End Sub

        ' The axis' own interval, or about ten steps across the data when it has none.
        Private Shared Function AxisStep(ByVal axs As Axis, ByVal sngMin As Single, ByVal sngMax As Single) As Double
            If axs.Interval > 0 Then Return axs.Interval
            Dim dblRaw As Double = Math.Max(sngMax - sngMin, 1) / 10
            Dim dblMag As Double = Math.Pow(10, Math.Floor(Math.Log10(dblRaw)))
            Return Math.Ceiling(dblRaw / dblMag) * dblMag
        End Function
    End Class

End Namespace
