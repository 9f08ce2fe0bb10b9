Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because every WithEvents
    ''' field below is Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' Owned components are released only on an explicit Dispose, not during finalisation.
            ' AndAlso skips the call when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblN10 As System.Windows.Forms.Label
    Friend WithEvents lblCum7 As System.Windows.Forms.Label
    Friend WithEvents lblCum6 As System.Windows.Forms.Label
    Friend WithEvents lblCum4 As System.Windows.Forms.Label
    Friend WithEvents lblCum3 As System.Windows.Forms.Label
    Friend WithEvents lblCum2 As System.Windows.Forms.Label
    Friend WithEvents lblCum1 As System.Windows.Forms.Label
    Friend WithEvents lblCum5 As System.Windows.Forms.Label
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
    Friend WithEvents txtVar As System.Windows.Forms.TextBox
    Friend WithEvents txtSpeed As System.Windows.Forms.TextBox
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents btnNeed As System.Windows.Forms.Button
    Friend WithEvents btnVeHide As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnGR2 As System.Windows.Forms.Button
    Friend WithEvents btnFI1 As System.Windows.Forms.Button
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnCompute As System.Windows.Forms.Button
    Friend WithEvents btnVeShow As System.Windows.Forms.Button
    Friend WithEvents btnGR1 As System.Windows.Forms.Button
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents OFD1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFD1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PDG1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Grid2 As System.Windows.Forms.DataGridView
    Friend WithEvents lblN6 As System.Windows.Forms.Label
    ''' <summary>
    ''' PrintDocument and Chart are written without namespaces and resolve through the Imports at
    ''' the top of the file, so those Imports must stay.
    ''' </summary>
    Friend WithEvents PrintDocument1 As PrintDocument
    Friend WithEvents Chart1 As Chart
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents txtV As TextBox
    Friend WithEvents Grid1 As DataGridView
    Friend WithEvents btnShow1 As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn

#Region "Module-level variable"

    Public strZ1 As String                  'first transition curve from left
    Public strZ2 As String                  'second transition curve from left
    Public strFI As String                  'total angle of simple curve
    Public strFI1 As String                 'first angle
    Public strFI2 As String                 'second angle 
    Public strMethod As String              'method of calculation
    ''' <summary>
    ''' Integer and Single fields start at zero, and String fields start as Nothing, until something
    ''' assigns them.
    ''' </summary>
    Public intK9 As Integer                 'chainage of main object
    Public intK As Integer                  'no. of points on left side of main curve
    Public intL As Integer                  'no. of points on right side of main curve
    Public intL1 As Integer                 'no. of points on simple curve
    Public intNB As Integer                 'no. of input elements
    ''' <summary>
    ''' The bound in VB is the highest index, so sngS(300) holds 301 values, indices 0 to 300, and
    ''' each starts at zero. sngV1, sngV2, sngV, sngV3, sngA, sngFS and sngSS are declared with the
    ''' same bound, so one index in 0..300 stays in range for all of them.
    ''' </summary>
    Public sngS(300) As Single          'chainage of object points 
    Public sngV1(300) As Single         'offset of points normal to the base
    Public sngPV As Single                  'max permissible variation
    ''' <summary>
    ''' Six slots, indices 0 to 5. intN1 and intO below use the same bound.
    ''' </summary>
    Public sngPRV(5) As Single          ' absolute value of max permissible variation
    Private intOB As Integer                'no. of points (on transition curve) requiring shift beyond max permissible variation 
    Private intN1(5) As Integer         'no. of points requiring shift beyond max permissible variation on left hand side of main curve
    Private intO(5) As Integer          'no. of points requiring shift beyond max permissible variation  on right hand side of main curve
    ''' <summary>
    ''' Fifteen slots, indices 0 to 14, which is a different size from intN1 and intO.
    ''' </summary>
    Private intP(14) As Integer         'no. of points requiring shift beyond max permissible variation in middle
    Private sngV2(300) As Single        'offset at points beyond max permissible variation
    Private sngV(300) As Single         'original offset
    Private sngV3(300) As Single        'shift(V2-V) to the points requiring shift beyond max permissible variation
    Private sngA(300) As Single         'aalignment achieved after first pass
    Private sngFS(300) As Single        'slew from final 'aligned curve
    Private sngSS(300) As Single        'slew from starting alignment
    Private sngVmax As Single               'maximum offset before re-alignment
    ''' <summary>
    ''' Eleven slots, indices 0 to 10. The "at least 4" in the comment is not enforced by this
    ''' declaration.
    ''' </summary>
    Private sngO1(10) As Single         'aggregate length of sub-base ballast of different thickness (at least 4)   
    Private sngSM As Single                 'maxumum limit of slew after realignment
    Private sngS1 As Single                 'distance between centre lines of two curves
    Private sngL2 As Single                 'overall distance between centre lines of two lines
    Private sngM1 As Single                 'distance of transition curve from left
    Private sngC As Single                  'cant
    Private sngOCC As Single                'off shift correction chord
    Private sngS2 As Single                 'maximum slew before alignment at given cant
    Private sngS3 As Single                 'maximum slew before re-alignment
    Private sngM3 As Single                 'maximum slew after realignment
    Private sngP As Single                  'maximum permissible correction
    Private sngQ As Single                  'absolute value of max permissible correction
    Private sngH1 As Single                 'smallest sub-base ballast available
    Public sngK10 As Single                 'dimesion of the rake
    Public sngK11 As Single                 'width of formation
    Public sngK12 As Single                 'height of tamping rake above rail level
    Public sngK13 As Single                 'length of tamping module  (4 tines)
    Public sngCG As Single                  'cross level gradient
    Public sngPer41 As Single           'percentage oshift of tamping module to reach desired position
    Public sngPer51 As Single           'shift vhere initizal positioning of tamping module is not possible
    Private intK14 As Integer               'no. of cycles for positioning of tamping module
    Private intN2 As Integer                'no. of points where shift shift not achieved
    Private intN4 As Integer                'no. of points after last pass
    Private intK15 As Integer               'count of points beyond permissible variation
    Private intK16 As Integer               'counter
    Private intK17 As Integer               'counter
    Private intPer41 As Integer         'percentage shift of tamping module to reach desired position
    Private intPer51 As Integer         'shift where initial positioning of tamping module in not possible
    Private intK31 As Integer               'count of points after final pass
    Private intK32 As Integer               'count of points on transition curve after final pass
    Private sngSMAX As Single               'maximum slew after alignment
    Private sngSMIN As Single               'minimum slew after alignment
    Private sngSMAX1 As Single              'maximum slew before alignment
    Private sngSMIN1 As Single              'minimum slew before alignment
    Private sngTotslew As Single        'Total slew before alignment
    Private sngMaxvar As Single             'Maximum offset variation
    Private sngPer4 As Single               'percentage shift of tamping module to reach desired position
    Private sngPer5 As Single               'shift where initial positioning of tamping module is not possible
    Private strTamping As String            'variable for tamping module
    Private strTr As String             'description of the curve to be realigned
    Private strResult As String             'result after final pass
    Private intPart As Integer              'decimal portion of a decimal number
    Private intI As Integer
    Private intN As Integer
    Private intM1 As Integer
    Private intStn1 As Integer
    Private intStn2 As Integer
    Private intPer4 As Integer
    Private intPer5 As Integer
    Private intP30 As Integer
    Private intP40 As Integer
    Private intP50 As Integer
    Private strP40 As String
    Private Memoryimage As Bitmap

#End Region

End Class
