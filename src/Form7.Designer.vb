<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form7))
        Me.lblHeading = New System.Windows.Forms.Label
        Me.lblSection = New System.Windows.Forms.Label
        Me.txtSec = New System.Windows.Forms.TextBox
        Me.Grid1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtKm = New System.Windows.Forms.TextBox
        Me.lblIp = New System.Windows.Forms.Label
        Me.txtMet = New System.Windows.Forms.TextBox
        Me.lblKm = New System.Windows.Forms.Label
        Me.lblMet = New System.Windows.Forms.Label
        Me.txtRLip = New System.Windows.Forms.TextBox
        Me.lblRL = New System.Windows.Forms.Label
        Me.txtRadius = New System.Windows.Forms.TextBox
        Me.lblRadius = New System.Windows.Forms.Label
        Me.txtLeading = New System.Windows.Forms.TextBox
        Me.txtFirst = New System.Windows.Forms.TextBox
        Me.lblFirst = New System.Windows.Forms.Label
        Me.txtTrailing = New System.Windows.Forms.TextBox
        Me.txtSecond = New System.Windows.Forms.TextBox
        Me.lblSecond = New System.Windows.Forms.Label
        Me.txtLper = New System.Windows.Forms.TextBox
        Me.txtTper = New System.Windows.Forms.TextBox
        Me.lblGr = New System.Windows.Forms.Label
        Me.txtDiff = New System.Windows.Forms.TextBox
        Me.lblDiff = New System.Windows.Forms.Label
        Me.lblLevel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.lblChend = New System.Windows.Forms.Label
        Me.txtLend = New System.Windows.Forms.TextBox
        Me.txtChend = New System.Windows.Forms.TextBox
        Me.txtLbegin = New System.Windows.Forms.TextBox
        Me.lblChBegin = New System.Windows.Forms.Label
        Me.txtChbegin = New System.Windows.Forms.TextBox
        Me.btnCompute = New System.Windows.Forms.Button
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtType1 = New System.Windows.Forms.TextBox
        Me.lblType = New System.Windows.Forms.Label
        Me.lblInf = New System.Windows.Forms.Label
        Me.PDG1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.cboRoute = New System.Windows.Forms.ComboBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblTime = New System.Windows.Forms.Label
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeading.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.Blue
        Me.lblHeading.Location = New System.Drawing.Point(32, 9)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(736, 26)
        Me.lblHeading.TabIndex = 163
        Me.lblHeading.Text = "Calculations for A Vertical  Curve- Program by R.K.Sample"
        '
        'lblSection
        '
        Me.lblSection.AutoSize = True
        Me.lblSection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSection.Location = New System.Drawing.Point(29, 68)
        Me.lblSection.Name = "lblSection"
        Me.lblSection.Size = New System.Drawing.Size(72, 16)
        Me.lblSection.TabIndex = 164
        Me.lblSection.Text = "Section ?"
        '
        'txtSec
        '
        Me.txtSec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSec.Location = New System.Drawing.Point(107, 68)
        Me.txtSec.Name = "txtSec"
        Me.txtSec.Size = New System.Drawing.Size(125, 22)
        Me.txtSec.TabIndex = 0
        Me.txtSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Grid1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid1.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Grid1.GridColor = System.Drawing.Color.Navy
        Me.Grid1.Location = New System.Drawing.Point(549, 213)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid1.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Grid1.RowHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        Me.Grid1.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.Grid1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Grid1.Size = New System.Drawing.Size(202, 40)
        Me.Grid1.TabIndex = 168
        Me.Grid1.Visible = False
        '
        'Column1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.HeaderText = "Chainage"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column2.HeaderText = "Formation Level"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'txtKm
        '
        Me.txtKm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKm.Location = New System.Drawing.Point(253, 132)
        Me.txtKm.Name = "txtKm"
        Me.txtKm.Size = New System.Drawing.Size(61, 22)
        Me.txtKm.TabIndex = 2
        Me.txtKm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIp
        '
        Me.lblIp.AutoSize = True
        Me.lblIp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIp.Location = New System.Drawing.Point(29, 135)
        Me.lblIp.Name = "lblIp"
        Me.lblIp.Size = New System.Drawing.Size(214, 16)
        Me.lblIp.TabIndex = 169
        Me.lblIp.Text = "Chainage of Intersection Point"
        '
        'txtMet
        '
        Me.txtMet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMet.Location = New System.Drawing.Point(320, 132)
        Me.txtMet.Name = "txtMet"
        Me.txtMet.Size = New System.Drawing.Size(61, 22)
        Me.txtMet.TabIndex = 3
        Me.txtMet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblKm
        '
        Me.lblKm.AutoSize = True
        Me.lblKm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKm.Location = New System.Drawing.Point(268, 113)
        Me.lblKm.Name = "lblKm"
        Me.lblKm.Size = New System.Drawing.Size(29, 16)
        Me.lblKm.TabIndex = 172
        Me.lblKm.Text = "Km"
        '
        'lblMet
        '
        Me.lblMet.AutoSize = True
        Me.lblMet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMet.Location = New System.Drawing.Point(326, 113)
        Me.lblMet.Name = "lblMet"
        Me.lblMet.Size = New System.Drawing.Size(55, 16)
        Me.lblMet.TabIndex = 173
        Me.lblMet.Text = "Metres"
        '
        'txtRLip
        '
        Me.txtRLip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRLip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRLip.Location = New System.Drawing.Point(320, 174)
        Me.txtRLip.Name = "txtRLip"
        Me.txtRLip.Size = New System.Drawing.Size(61, 22)
        Me.txtRLip.TabIndex = 4
        Me.txtRLip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRL
        '
        Me.lblRL.AutoSize = True
        Me.lblRL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRL.Location = New System.Drawing.Point(40, 177)
        Me.lblRL.Name = "lblRL"
        Me.lblRL.Size = New System.Drawing.Size(257, 16)
        Me.lblRL.TabIndex = 174
        Me.lblRL.Text = "Reduced Level  of Intersection Point"
        '
        'txtRadius
        '
        Me.txtRadius.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRadius.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadius.Location = New System.Drawing.Point(320, 216)
        Me.txtRadius.Name = "txtRadius"
        Me.txtRadius.ReadOnly = True
        Me.txtRadius.Size = New System.Drawing.Size(61, 22)
        Me.txtRadius.TabIndex = 177
        Me.txtRadius.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRadius
        '
        Me.lblRadius.AutoSize = True
        Me.lblRadius.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadius.Location = New System.Drawing.Point(110, 222)
        Me.lblRadius.Name = "lblRadius"
        Me.lblRadius.Size = New System.Drawing.Size(187, 16)
        Me.lblRadius.TabIndex = 176
        Me.lblRadius.Text = "Radius of Vertical Curve ?"
        '
        'txtLeading
        '
        Me.txtLeading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeading.Location = New System.Drawing.Point(270, 334)
        Me.txtLeading.Name = "txtLeading"
        Me.txtLeading.Size = New System.Drawing.Size(61, 22)
        Me.txtLeading.TabIndex = 6
        Me.txtLeading.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFirst
        '
        Me.txtFirst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirst.Location = New System.Drawing.Point(203, 334)
        Me.txtFirst.Name = "txtFirst"
        Me.txtFirst.Size = New System.Drawing.Size(61, 22)
        Me.txtFirst.TabIndex = 5
        Me.txtFirst.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFirst
        '
        Me.lblFirst.AutoSize = True
        Me.lblFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirst.Location = New System.Drawing.Point(24, 337)
        Me.lblFirst.Name = "lblFirst"
        Me.lblFirst.Size = New System.Drawing.Size(173, 16)
        Me.lblFirst.TabIndex = 178
        Me.lblFirst.Text = "First Gradient            1 in"
        '
        'txtTrailing
        '
        Me.txtTrailing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTrailing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrailing.Location = New System.Drawing.Point(270, 373)
        Me.txtTrailing.Name = "txtTrailing"
        Me.txtTrailing.Size = New System.Drawing.Size(61, 22)
        Me.txtTrailing.TabIndex = 8
        Me.txtTrailing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSecond
        '
        Me.txtSecond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSecond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSecond.Location = New System.Drawing.Point(203, 373)
        Me.txtSecond.Name = "txtSecond"
        Me.txtSecond.Size = New System.Drawing.Size(61, 22)
        Me.txtSecond.TabIndex = 7
        Me.txtSecond.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSecond
        '
        Me.lblSecond.AutoSize = True
        Me.lblSecond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecond.Location = New System.Drawing.Point(13, 376)
        Me.lblSecond.Name = "lblSecond"
        Me.lblSecond.Size = New System.Drawing.Size(180, 16)
        Me.lblSecond.TabIndex = 181
        Me.lblSecond.Text = "Second Gradient        1 in"
        '
        'txtLper
        '
        Me.txtLper.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLper.Location = New System.Drawing.Point(342, 337)
        Me.txtLper.Name = "txtLper"
        Me.txtLper.ReadOnly = True
        Me.txtLper.Size = New System.Drawing.Size(61, 22)
        Me.txtLper.TabIndex = 184
        Me.txtLper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTper
        '
        Me.txtTper.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTper.Location = New System.Drawing.Point(342, 373)
        Me.txtTper.Name = "txtTper"
        Me.txtTper.ReadOnly = True
        Me.txtTper.Size = New System.Drawing.Size(61, 22)
        Me.txtTper.TabIndex = 185
        Me.txtTper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGr
        '
        Me.lblGr.AutoSize = True
        Me.lblGr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGr.Location = New System.Drawing.Point(210, 318)
        Me.lblGr.Name = "lblGr"
        Me.lblGr.Size = New System.Drawing.Size(172, 13)
        Me.lblGr.TabIndex = 186
        Me.lblGr.Text = "Rising/Falling(R/F)            %"
        '
        'txtDiff
        '
        Me.txtDiff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiff.Location = New System.Drawing.Point(203, 406)
        Me.txtDiff.Name = "txtDiff"
        Me.txtDiff.ReadOnly = True
        Me.txtDiff.Size = New System.Drawing.Size(61, 22)
        Me.txtDiff.TabIndex = 188
        Me.txtDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDiff
        '
        Me.lblDiff.AutoSize = True
        Me.lblDiff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiff.Location = New System.Drawing.Point(25, 406)
        Me.lblDiff.Name = "lblDiff"
        Me.lblDiff.Size = New System.Drawing.Size(168, 16)
        Me.lblDiff.TabIndex = 187
        Me.lblDiff.Text = "Algebric Difference (%)"
        '
        'lblLevel
        '
        Me.lblLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevel.ForeColor = System.Drawing.Color.Red
        Me.lblLevel.Location = New System.Drawing.Point(24, 258)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(402, 42)
        Me.lblLevel.TabIndex = 189
        Me.lblLevel.Text = "If the First or Second Gradient is Level  then write ""L"" (in Capital letters) i" & _
            "n the text Boxes under Rising/Falling R/L"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(549, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 149)
        Me.Label1.TabIndex = 190
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.lblChend)
        Me.GB1.Controls.Add(Me.txtLend)
        Me.GB1.Controls.Add(Me.txtChend)
        Me.GB1.Controls.Add(Me.txtLbegin)
        Me.GB1.Controls.Add(Me.lblChBegin)
        Me.GB1.Controls.Add(Me.txtChbegin)
        Me.GB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.ForeColor = System.Drawing.Color.Red
        Me.GB1.Location = New System.Drawing.Point(27, 494)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(376, 132)
        Me.GB1.TabIndex = 191
        Me.GB1.TabStop = False
        Me.GB1.Text = "Results"
        '
        'lblChend
        '
        Me.lblChend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChend.ForeColor = System.Drawing.Color.Black
        Me.lblChend.Location = New System.Drawing.Point(13, 62)
        Me.lblChend.Name = "lblChend"
        Me.lblChend.Size = New System.Drawing.Size(192, 35)
        Me.lblChend.TabIndex = 198
        Me.lblChend.Text = "Chainage and Level At the end of the curve"
        '
        'txtLend
        '
        Me.txtLend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLend.Location = New System.Drawing.Point(293, 75)
        Me.txtLend.Name = "txtLend"
        Me.txtLend.ReadOnly = True
        Me.txtLend.Size = New System.Drawing.Size(77, 22)
        Me.txtLend.TabIndex = 197
        Me.txtLend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtChend
        '
        Me.txtChend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChend.Location = New System.Drawing.Point(226, 75)
        Me.txtChend.Name = "txtChend"
        Me.txtChend.ReadOnly = True
        Me.txtChend.Size = New System.Drawing.Size(61, 22)
        Me.txtChend.TabIndex = 196
        Me.txtChend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLbegin
        '
        Me.txtLbegin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLbegin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLbegin.Location = New System.Drawing.Point(293, 24)
        Me.txtLbegin.Name = "txtLbegin"
        Me.txtLbegin.ReadOnly = True
        Me.txtLbegin.Size = New System.Drawing.Size(77, 22)
        Me.txtLbegin.TabIndex = 194
        Me.txtLbegin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblChBegin
        '
        Me.lblChBegin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChBegin.ForeColor = System.Drawing.Color.Black
        Me.lblChBegin.Location = New System.Drawing.Point(13, 18)
        Me.lblChBegin.Name = "lblChBegin"
        Me.lblChBegin.Size = New System.Drawing.Size(192, 35)
        Me.lblChBegin.TabIndex = 192
        Me.lblChBegin.Text = "Chainage and Level At the Beginning of the curve"
        '
        'txtChbegin
        '
        Me.txtChbegin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChbegin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChbegin.Location = New System.Drawing.Point(226, 24)
        Me.txtChbegin.Name = "txtChbegin"
        Me.txtChbegin.ReadOnly = True
        Me.txtChbegin.Size = New System.Drawing.Size(61, 22)
        Me.txtChbegin.TabIndex = 193
        Me.txtChbegin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnCompute
        '
        Me.btnCompute.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCompute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompute.Location = New System.Drawing.Point(32, 646)
        Me.btnCompute.Name = "btnCompute"
        Me.btnCompute.Size = New System.Drawing.Size(80, 23)
        Me.btnCompute.TabIndex = 192
        Me.btnCompute.Text = "Compute"
        Me.btnCompute.UseVisualStyleBackColor = False
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(118, 646)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 193
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(203, 646)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(74, 23)
        Me.btnPrint.TabIndex = 194
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(283, 646)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(65, 23)
        Me.btnClose.TabIndex = 195
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'txtType1
        '
        Me.txtType1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtType1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtType1.Location = New System.Drawing.Point(203, 443)
        Me.txtType1.Name = "txtType1"
        Me.txtType1.ReadOnly = True
        Me.txtType1.Size = New System.Drawing.Size(61, 22)
        Me.txtType1.TabIndex = 197
        Me.txtType1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.Location = New System.Drawing.Point(137, 449)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(56, 16)
        Me.lblType.TabIndex = 196
        Me.lblType.Text = "Type ?"
        '
        'lblInf
        '
        Me.lblInf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInf.ForeColor = System.Drawing.Color.Red
        Me.lblInf.Location = New System.Drawing.Point(463, 318)
        Me.lblInf.Name = "lblInf"
        Me.lblInf.Size = New System.Drawing.Size(305, 42)
        Me.lblInf.TabIndex = 198
        Me.lblInf.Text = "Algebric Difference being Less than 0.4% Vertical Curve is not Required !"
        Me.lblInf.Visible = False
        '
        'PDG1
        '
        Me.PDG1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'cboRoute
        '
        Me.cboRoute.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cboRoute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRoute.FormattingEnabled = True
        Me.cboRoute.Items.AddRange(New Object() {"A", "B", "C", "D", "MG", "Route"})
        Me.cboRoute.Location = New System.Drawing.Point(308, 65)
        Me.cboRoute.Name = "cboRoute"
        Me.cboRoute.Size = New System.Drawing.Size(73, 24)
        Me.cboRoute.TabIndex = 1
        Me.cboRoute.Text = "Route"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'lblTime
        '
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTime.Location = New System.Drawing.Point(412, 44)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(100, 35)
        Me.lblTime.TabIndex = 199
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 746)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.cboRoute)
        Me.Controls.Add(Me.lblInf)
        Me.Controls.Add(Me.txtType1)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnCompute)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.txtDiff)
        Me.Controls.Add(Me.lblDiff)
        Me.Controls.Add(Me.lblGr)
        Me.Controls.Add(Me.txtTper)
        Me.Controls.Add(Me.txtLper)
        Me.Controls.Add(Me.txtTrailing)
        Me.Controls.Add(Me.txtSecond)
        Me.Controls.Add(Me.lblSecond)
        Me.Controls.Add(Me.txtLeading)
        Me.Controls.Add(Me.txtFirst)
        Me.Controls.Add(Me.lblFirst)
        Me.Controls.Add(Me.txtRadius)
        Me.Controls.Add(Me.lblRadius)
        Me.Controls.Add(Me.txtRLip)
        Me.Controls.Add(Me.lblRL)
        Me.Controls.Add(Me.lblMet)
        Me.Controls.Add(Me.lblKm)
        Me.Controls.Add(Me.txtMet)
        Me.Controls.Add(Me.txtKm)
        Me.Controls.Add(Me.lblIp)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.txtSec)
        Me.Controls.Add(Me.lblSection)
        Me.Controls.Add(Me.lblHeading)
        Me.HelpButton = True
        Me.Name = "Form7"
        Me.Text = "Calculations for  Vertical Curves"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents lblSection As System.Windows.Forms.Label
    Friend WithEvents txtSec As System.Windows.Forms.TextBox
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents txtKm As System.Windows.Forms.TextBox
    Friend WithEvents lblIp As System.Windows.Forms.Label
    Friend WithEvents txtMet As System.Windows.Forms.TextBox
    Friend WithEvents lblKm As System.Windows.Forms.Label
    Friend WithEvents lblMet As System.Windows.Forms.Label
    Friend WithEvents txtRLip As System.Windows.Forms.TextBox
    Friend WithEvents lblRL As System.Windows.Forms.Label
    Friend WithEvents txtRadius As System.Windows.Forms.TextBox
    Friend WithEvents lblRadius As System.Windows.Forms.Label
    Friend WithEvents txtLeading As System.Windows.Forms.TextBox
    Friend WithEvents txtFirst As System.Windows.Forms.TextBox
    Friend WithEvents lblFirst As System.Windows.Forms.Label
    Friend WithEvents txtTrailing As System.Windows.Forms.TextBox
    Friend WithEvents txtSecond As System.Windows.Forms.TextBox
    Friend WithEvents lblSecond As System.Windows.Forms.Label
    Friend WithEvents txtLper As System.Windows.Forms.TextBox
    Friend WithEvents txtTper As System.Windows.Forms.TextBox
    Friend WithEvents lblGr As System.Windows.Forms.Label
    Friend WithEvents txtDiff As System.Windows.Forms.TextBox
    Friend WithEvents lblDiff As System.Windows.Forms.Label
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblChend As System.Windows.Forms.Label
    Friend WithEvents txtLend As System.Windows.Forms.TextBox
    Friend WithEvents txtChend As System.Windows.Forms.TextBox
    Friend WithEvents txtLbegin As System.Windows.Forms.TextBox
    Friend WithEvents lblChBegin As System.Windows.Forms.Label
    Friend WithEvents txtChbegin As System.Windows.Forms.TextBox
    Friend WithEvents btnCompute As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtType1 As System.Windows.Forms.TextBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblInf As System.Windows.Forms.Label
    Friend WithEvents PDG1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents cboRoute As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
