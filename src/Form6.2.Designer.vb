<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtK = New System.Windows.Forms.TextBox()
        Me.txtZ2 = New System.Windows.Forms.TextBox()
        Me.lblK = New System.Windows.Forms.Label()
        Me.lblZ2 = New System.Windows.Forms.Label()
        Me.txtZ1 = New System.Windows.Forms.TextBox()
        Me.lblZ1 = New System.Windows.Forms.Label()
        Me.txtK9 = New System.Windows.Forms.TextBox()
        Me.lblK9 = New System.Windows.Forms.Label()
        Me.txtL2 = New System.Windows.Forms.TextBox()
        Me.txtFI = New System.Windows.Forms.TextBox()
        Me.btnFI = New System.Windows.Forms.Button()
        Me.txtL1 = New System.Windows.Forms.TextBox()
        Me.lblL = New System.Windows.Forms.Label()
        Me.btnNext1 = New System.Windows.Forms.Button()
        Me.btnGO = New System.Windows.Forms.Button()
        Me.txtO = New System.Windows.Forms.TextBox()
        Me.lblO = New System.Windows.Forms.Label()
        Me.txtSL5 = New System.Windows.Forms.TextBox()
        Me.txtSL4 = New System.Windows.Forms.TextBox()
        Me.txtSL3 = New System.Windows.Forms.TextBox()
        Me.txtSL2 = New System.Windows.Forms.TextBox()
        Me.txtSL1 = New System.Windows.Forms.TextBox()
        Me.txtOB5 = New System.Windows.Forms.TextBox()
        Me.txtOB4 = New System.Windows.Forms.TextBox()
        Me.txtOB3 = New System.Windows.Forms.TextBox()
        Me.Chk1 = New System.Windows.Forms.CheckBox()
        Me.txtOB2 = New System.Windows.Forms.TextBox()
        Me.txtOB1 = New System.Windows.Forms.TextBox()
        Me.lblOB = New System.Windows.Forms.Label()
        Me.GB2 = New System.Windows.Forms.GroupBox()
        Me.lblJn = New System.Windows.Forms.Label()
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.Opt1 = New System.Windows.Forms.RadioButton()
        Me.txtJn = New System.Windows.Forms.TextBox()
        Me.lblInst = New System.Windows.Forms.Label()
        Me.txtV2 = New System.Windows.Forms.TextBox()
        Me.txtV1 = New System.Windows.Forms.TextBox()
        Me.lblV1 = New System.Windows.Forms.Label()
        Me.txtTotslew = New System.Windows.Forms.TextBox()
        Me.lblN9 = New System.Windows.Forms.Label()
        Me.txtMinSlew = New System.Windows.Forms.TextBox()
        Me.txtStn2 = New System.Windows.Forms.TextBox()
        Me.txtMaxSlew = New System.Windows.Forms.TextBox()
        Me.txtStn1 = New System.Windows.Forms.TextBox()
        Me.lblN3 = New System.Windows.Forms.Label()
        Me.txtFI2 = New System.Windows.Forms.TextBox()
        Me.txtFI1 = New System.Windows.Forms.TextBox()
        Me.lblN5 = New System.Windows.Forms.Label()
        Me.lblN4 = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.SFD1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.OFD1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnGR1 = New System.Windows.Forms.Button()
        Me.PDG1 = New System.Windows.Forms.PrintDialog()
        Me.btnVeShow = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnFI1 = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnCompute = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.btnVeHide = New System.Windows.Forms.Button()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.btnGR2 = New System.Windows.Forms.Button()
        Me.Grid2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtSL = New System.Windows.Forms.TextBox()
        Me.lblN2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblTime = New System.Windows.Forms.Label()
        Me.txtV = New System.Windows.Forms.TextBox()
        Me.btnShow1 = New System.Windows.Forms.Button()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GB2.SuspendLayout()
        Me.GB1.SuspendLayout()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Blue
        Me.lblTitle.Location = New System.Drawing.Point(26, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(727, 26)
        Me.lblTitle.TabIndex = 169
        Me.lblTitle.Text = "Realignment of A reverse Curve- Program by Shri A.B.Sample"
        '
        'txtK
        '
        Me.txtK.BackColor = System.Drawing.SystemColors.Control
        Me.txtK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtK.Location = New System.Drawing.Point(251, 82)
        Me.txtK.Name = "txtK"
        Me.txtK.ReadOnly = True
        Me.txtK.Size = New System.Drawing.Size(52, 22)
        Me.txtK.TabIndex = 168
        Me.txtK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtK.Visible = False
        '
        'txtZ2
        '
        Me.txtZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZ2.Location = New System.Drawing.Point(409, 45)
        Me.txtZ2.Name = "txtZ2"
        Me.txtZ2.Size = New System.Drawing.Size(78, 22)
        Me.txtZ2.TabIndex = 1
        Me.txtZ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblK
        '
        Me.lblK.AutoSize = True
        Me.lblK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK.Location = New System.Drawing.Point(105, 82)
        Me.lblK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(139, 16)
        Me.lblK.TabIndex = 167
        Me.lblK.Text = "Number of Stations"
        Me.lblK.Visible = False
        '
        'lblZ2
        '
        Me.lblZ2.AutoSize = True
        Me.lblZ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZ2.Location = New System.Drawing.Point(326, 48)
        Me.lblZ2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZ2.Name = "lblZ2"
        Me.lblZ2.Size = New System.Drawing.Size(76, 16)
        Me.lblZ2.TabIndex = 166
        Me.lblZ2.Text = "Curve No."
        '
        'txtZ1
        '
        Me.txtZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZ1.Location = New System.Drawing.Point(139, 45)
        Me.txtZ1.Name = "txtZ1"
        Me.txtZ1.Size = New System.Drawing.Size(163, 22)
        Me.txtZ1.TabIndex = 0
        Me.txtZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblZ1
        '
        Me.lblZ1.AutoSize = True
        Me.lblZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZ1.Location = New System.Drawing.Point(19, 45)
        Me.lblZ1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZ1.Name = "lblZ1"
        Me.lblZ1.Size = New System.Drawing.Size(113, 16)
        Me.lblZ1.TabIndex = 165
        Me.lblZ1.Text = "P. Way Section"
        '
        'txtK9
        '
        Me.txtK9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtK9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtK9.Location = New System.Drawing.Point(251, 114)
        Me.txtK9.Name = "txtK9"
        Me.txtK9.Size = New System.Drawing.Size(47, 22)
        Me.txtK9.TabIndex = 2
        Me.txtK9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblK9
        '
        Me.lblK9.AutoSize = True
        Me.lblK9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK9.Location = New System.Drawing.Point(27, 114)
        Me.lblK9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblK9.Name = "lblK9"
        Me.lblK9.Size = New System.Drawing.Size(217, 16)
        Me.lblK9.TabIndex = 171
        Me.lblK9.Text = "Station Number of First Station"
        '
        'txtL2
        '
        Me.txtL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL2.Location = New System.Drawing.Point(410, 217)
        Me.txtL2.Name = "txtL2"
        Me.txtL2.Size = New System.Drawing.Size(47, 22)
        Me.txtL2.TabIndex = 6
        Me.txtL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFI
        '
        Me.txtFI.BackColor = System.Drawing.SystemColors.Control
        Me.txtFI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFI.Location = New System.Drawing.Point(142, 155)
        Me.txtFI.Name = "txtFI"
        Me.txtFI.ReadOnly = True
        Me.txtFI.Size = New System.Drawing.Size(273, 22)
        Me.txtFI.TabIndex = 176
        Me.txtFI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFI.Visible = False
        '
        'btnFI
        '
        Me.btnFI.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFI.Location = New System.Drawing.Point(27, 147)
        Me.btnFI.Name = "btnFI"
        Me.btnFI.Size = New System.Drawing.Size(109, 44)
        Me.btnFI.TabIndex = 4
        Me.btnFI.Text = "Browse For Input File"
        Me.btnFI.UseVisualStyleBackColor = False
        Me.btnFI.Visible = False
        '
        'txtL1
        '
        Me.txtL1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL1.Location = New System.Drawing.Point(351, 217)
        Me.txtL1.Name = "txtL1"
        Me.txtL1.Size = New System.Drawing.Size(47, 22)
        Me.txtL1.TabIndex = 5
        Me.txtL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblL
        '
        Me.lblL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL.Location = New System.Drawing.Point(24, 210)
        Me.lblL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL.Name = "lblL"
        Me.lblL.Size = New System.Drawing.Size(320, 37)
        Me.lblL.TabIndex = 175
        Me.lblL.Text = "Transition length in Station Units (separately for leading and Trailing Curve)"
        Me.lblL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext1
        '
        Me.btnNext1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnNext1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext1.Location = New System.Drawing.Point(302, 114)
        Me.btnNext1.Name = "btnNext1"
        Me.btnNext1.Size = New System.Drawing.Size(75, 24)
        Me.btnNext1.TabIndex = 3
        Me.btnNext1.Text = "&Next"
        Me.btnNext1.UseVisualStyleBackColor = False
        '
        'btnGO
        '
        Me.btnGO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGO.Location = New System.Drawing.Point(657, 199)
        Me.btnGO.Name = "btnGO"
        Me.btnGO.Size = New System.Drawing.Size(49, 35)
        Me.btnGO.TabIndex = 192
        Me.btnGO.Text = "&GO"
        Me.btnGO.UseVisualStyleBackColor = False
        Me.btnGO.Visible = False
        '
        'txtO
        '
        Me.txtO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtO.Location = New System.Drawing.Point(604, 204)
        Me.txtO.Name = "txtO"
        Me.txtO.Size = New System.Drawing.Size(49, 21)
        Me.txtO.TabIndex = 8
        Me.txtO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtO.Visible = False
        '
        'lblO
        '
        Me.lblO.AutoSize = True
        Me.lblO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblO.Location = New System.Drawing.Point(513, 207)
        Me.lblO.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblO.Name = "lblO"
        Me.lblO.Size = New System.Drawing.Size(77, 15)
        Me.lblO.TabIndex = 190
        Me.lblO.Text = "Numbers ?"
        Me.lblO.Visible = False
        '
        'txtSL5
        '
        Me.txtSL5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL5.Location = New System.Drawing.Point(718, 270)
        Me.txtSL5.Name = "txtSL5"
        Me.txtSL5.Size = New System.Drawing.Size(49, 21)
        Me.txtSL5.TabIndex = 18
        Me.txtSL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL5.Visible = False
        '
        'txtSL4
        '
        Me.txtSL4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL4.Location = New System.Drawing.Point(665, 270)
        Me.txtSL4.Name = "txtSL4"
        Me.txtSL4.Size = New System.Drawing.Size(49, 21)
        Me.txtSL4.TabIndex = 17
        Me.txtSL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL4.Visible = False
        '
        'txtSL3
        '
        Me.txtSL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL3.Location = New System.Drawing.Point(612, 270)
        Me.txtSL3.Name = "txtSL3"
        Me.txtSL3.Size = New System.Drawing.Size(49, 21)
        Me.txtSL3.TabIndex = 16
        Me.txtSL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL3.Visible = False
        '
        'txtSL2
        '
        Me.txtSL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL2.Location = New System.Drawing.Point(559, 270)
        Me.txtSL2.Name = "txtSL2"
        Me.txtSL2.Size = New System.Drawing.Size(49, 21)
        Me.txtSL2.TabIndex = 15
        Me.txtSL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL2.Visible = False
        '
        'txtSL1
        '
        Me.txtSL1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL1.Location = New System.Drawing.Point(506, 270)
        Me.txtSL1.Name = "txtSL1"
        Me.txtSL1.Size = New System.Drawing.Size(49, 21)
        Me.txtSL1.TabIndex = 14
        Me.txtSL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL1.Visible = False
        '
        'txtOB5
        '
        Me.txtOB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB5.Location = New System.Drawing.Point(718, 241)
        Me.txtOB5.Name = "txtOB5"
        Me.txtOB5.Size = New System.Drawing.Size(49, 21)
        Me.txtOB5.TabIndex = 13
        Me.txtOB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB5.Visible = False
        '
        'txtOB4
        '
        Me.txtOB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB4.Location = New System.Drawing.Point(665, 240)
        Me.txtOB4.Name = "txtOB4"
        Me.txtOB4.Size = New System.Drawing.Size(49, 21)
        Me.txtOB4.TabIndex = 12
        Me.txtOB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB4.Visible = False
        '
        'txtOB3
        '
        Me.txtOB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB3.Location = New System.Drawing.Point(612, 240)
        Me.txtOB3.Name = "txtOB3"
        Me.txtOB3.Size = New System.Drawing.Size(49, 21)
        Me.txtOB3.TabIndex = 11
        Me.txtOB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB3.Visible = False
        '
        'Chk1
        '
        Me.Chk1.AutoSize = True
        Me.Chk1.Location = New System.Drawing.Point(16, 27)
        Me.Chk1.Name = "Chk1"
        Me.Chk1.Size = New System.Drawing.Size(164, 19)
        Me.Chk1.TabIndex = 0
        Me.Chk1.Text = "Yes (not more than 5)"
        Me.Chk1.UseVisualStyleBackColor = True
        '
        'txtOB2
        '
        Me.txtOB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB2.Location = New System.Drawing.Point(559, 240)
        Me.txtOB2.Name = "txtOB2"
        Me.txtOB2.Size = New System.Drawing.Size(49, 21)
        Me.txtOB2.TabIndex = 10
        Me.txtOB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB2.Visible = False
        '
        'txtOB1
        '
        Me.txtOB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB1.Location = New System.Drawing.Point(506, 240)
        Me.txtOB1.Name = "txtOB1"
        Me.txtOB1.Size = New System.Drawing.Size(49, 21)
        Me.txtOB1.TabIndex = 9
        Me.txtOB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB1.Visible = False
        '
        'lblOB
        '
        Me.lblOB.AutoSize = True
        Me.lblOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOB.Location = New System.Drawing.Point(365, 243)
        Me.lblOB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOB.Name = "lblOB"
        Me.lblOB.Size = New System.Drawing.Size(126, 15)
        Me.lblOB.TabIndex = 179
        Me.lblOB.Text = "Station Numbers ?"
        Me.lblOB.Visible = False
        '
        'GB2
        '
        Me.GB2.Controls.Add(Me.Chk1)
        Me.GB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB2.Location = New System.Drawing.Point(544, 130)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(223, 59)
        Me.GB2.TabIndex = 7
        Me.GB2.TabStop = False
        Me.GB2.Text = "Are Obligatory Points there?"
        '
        'lblJn
        '
        Me.lblJn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJn.Location = New System.Drawing.Point(431, 308)
        Me.lblJn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblJn.Name = "lblJn"
        Me.lblJn.Size = New System.Drawing.Size(150, 37)
        Me.lblJn.TabIndex = 195
        Me.lblJn.Text = "Jn Station Number ?"
        Me.lblJn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblJn.Visible = False
        '
        'GB1
        '
        Me.GB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GB1.Controls.Add(Me.opt2)
        Me.GB1.Controls.Add(Me.Opt1)
        Me.GB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(26, 289)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(398, 99)
        Me.GB1.TabIndex = 19
        Me.GB1.TabStop = False
        Me.GB1.Text = "Select Type of output "
        '
        'opt2
        '
        Me.opt2.Enabled = False
        Me.opt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt2.Location = New System.Drawing.Point(20, 45)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(361, 36)
        Me.opt2.TabIndex = 1
        Me.opt2.Text = "Case 2-Junction not Known (Radii of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              both leading and trailing" &
    " part are equal)"
        Me.opt2.UseVisualStyleBackColor = True
        '
        'Opt1
        '
        Me.Opt1.AutoSize = True
        Me.Opt1.Enabled = False
        Me.Opt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt1.Location = New System.Drawing.Point(20, 20)
        Me.Opt1.Name = "Opt1"
        Me.Opt1.Size = New System.Drawing.Size(184, 20)
        Me.Opt1.TabIndex = 0
        Me.Opt1.Text = "Case 1-Junction Known"
        Me.Opt1.UseVisualStyleBackColor = True
        '
        'txtJn
        '
        Me.txtJn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtJn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJn.Location = New System.Drawing.Point(587, 315)
        Me.txtJn.Name = "txtJn"
        Me.txtJn.Size = New System.Drawing.Size(47, 21)
        Me.txtJn.TabIndex = 20
        Me.txtJn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtJn.Visible = False
        '
        'lblInst
        '
        Me.lblInst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInst.ForeColor = System.Drawing.Color.Red
        Me.lblInst.Location = New System.Drawing.Point(443, 368)
        Me.lblInst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInst.Name = "lblInst"
        Me.lblInst.Size = New System.Drawing.Size(293, 206)
        Me.lblInst.TabIndex = 205
        Me.lblInst.Text = resources.GetString("lblInst.Text")
        '
        'txtV2
        '
        Me.txtV2.BackColor = System.Drawing.SystemColors.Control
        Me.txtV2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV2.Location = New System.Drawing.Point(314, 409)
        Me.txtV2.Name = "txtV2"
        Me.txtV2.ReadOnly = True
        Me.txtV2.Size = New System.Drawing.Size(47, 21)
        Me.txtV2.TabIndex = 198
        Me.txtV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV2.Visible = False
        '
        'txtV1
        '
        Me.txtV1.BackColor = System.Drawing.SystemColors.Control
        Me.txtV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV1.Location = New System.Drawing.Point(261, 409)
        Me.txtV1.Name = "txtV1"
        Me.txtV1.ReadOnly = True
        Me.txtV1.Size = New System.Drawing.Size(47, 21)
        Me.txtV1.TabIndex = 197
        Me.txtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV1.Visible = False
        '
        'lblV1
        '
        Me.lblV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV1.Location = New System.Drawing.Point(30, 400)
        Me.lblV1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV1.Name = "lblV1"
        Me.lblV1.Size = New System.Drawing.Size(224, 39)
        Me.lblV1.TabIndex = 196
        Me.lblV1.Text = "Calculated Versine of the leading and Trailing part of the curve"
        Me.lblV1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblV1.Visible = False
        '
        'txtTotslew
        '
        Me.txtTotslew.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotslew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotslew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotslew.Location = New System.Drawing.Point(261, 558)
        Me.txtTotslew.Name = "txtTotslew"
        Me.txtTotslew.ReadOnly = True
        Me.txtTotslew.Size = New System.Drawing.Size(67, 21)
        Me.txtTotslew.TabIndex = 204
        Me.txtTotslew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTotslew.Visible = False
        '
        'lblN9
        '
        Me.lblN9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN9.Location = New System.Drawing.Point(81, 558)
        Me.lblN9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN9.Name = "lblN9"
        Me.lblN9.Size = New System.Drawing.Size(173, 24)
        Me.lblN9.TabIndex = 203
        Me.lblN9.Text = "Max  Slewing Effort in mms                     "
        Me.lblN9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblN9.Visible = False
        '
        'txtMinSlew
        '
        Me.txtMinSlew.BackColor = System.Drawing.SystemColors.Control
        Me.txtMinSlew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinSlew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinSlew.Location = New System.Drawing.Point(263, 518)
        Me.txtMinSlew.Name = "txtMinSlew"
        Me.txtMinSlew.ReadOnly = True
        Me.txtMinSlew.Size = New System.Drawing.Size(65, 21)
        Me.txtMinSlew.TabIndex = 202
        Me.txtMinSlew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMinSlew.Visible = False
        '
        'txtStn2
        '
        Me.txtStn2.BackColor = System.Drawing.SystemColors.Control
        Me.txtStn2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStn2.Location = New System.Drawing.Point(189, 518)
        Me.txtStn2.Name = "txtStn2"
        Me.txtStn2.ReadOnly = True
        Me.txtStn2.Size = New System.Drawing.Size(67, 21)
        Me.txtStn2.TabIndex = 201
        Me.txtStn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStn2.Visible = False
        '
        'txtMaxSlew
        '
        Me.txtMaxSlew.BackColor = System.Drawing.SystemColors.Control
        Me.txtMaxSlew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxSlew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxSlew.Location = New System.Drawing.Point(263, 488)
        Me.txtMaxSlew.Name = "txtMaxSlew"
        Me.txtMaxSlew.ReadOnly = True
        Me.txtMaxSlew.Size = New System.Drawing.Size(65, 21)
        Me.txtMaxSlew.TabIndex = 200
        Me.txtMaxSlew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMaxSlew.Visible = False
        '
        'txtStn1
        '
        Me.txtStn1.BackColor = System.Drawing.SystemColors.Control
        Me.txtStn1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStn1.Location = New System.Drawing.Point(189, 488)
        Me.txtStn1.Name = "txtStn1"
        Me.txtStn1.ReadOnly = True
        Me.txtStn1.Size = New System.Drawing.Size(67, 21)
        Me.txtStn1.TabIndex = 199
        Me.txtStn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStn1.Visible = False
        '
        'lblN3
        '
        Me.lblN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN3.Location = New System.Drawing.Point(24, 491)
        Me.lblN3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN3.Name = "lblN3"
        Me.lblN3.Size = New System.Drawing.Size(158, 64)
        Me.lblN3.TabIndex = 206
        Me.lblN3.Text = "Max  outward Slew at                                     Max inward Slew at"
        Me.lblN3.Visible = False
        '
        'txtFI2
        '
        Me.txtFI2.BackColor = System.Drawing.SystemColors.Control
        Me.txtFI2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFI2.Location = New System.Drawing.Point(188, 615)
        Me.txtFI2.Name = "txtFI2"
        Me.txtFI2.ReadOnly = True
        Me.txtFI2.Size = New System.Drawing.Size(264, 21)
        Me.txtFI2.TabIndex = 210
        Me.txtFI2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFI2.Visible = False
        '
        'txtFI1
        '
        Me.txtFI1.BackColor = System.Drawing.SystemColors.Control
        Me.txtFI1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFI1.Location = New System.Drawing.Point(188, 585)
        Me.txtFI1.Name = "txtFI1"
        Me.txtFI1.ReadOnly = True
        Me.txtFI1.Size = New System.Drawing.Size(264, 21)
        Me.txtFI1.TabIndex = 209
        Me.txtFI1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFI1.Visible = False
        '
        'lblN5
        '
        Me.lblN5.AutoSize = True
        Me.lblN5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN5.Location = New System.Drawing.Point(24, 615)
        Me.lblN5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN5.Name = "lblN5"
        Me.lblN5.Size = New System.Drawing.Size(146, 15)
        Me.lblN5.TabIndex = 208
        Me.lblN5.Text = "See Tamping Data in "
        Me.lblN5.Visible = False
        '
        'lblN4
        '
        Me.lblN4.AutoSize = True
        Me.lblN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN4.Location = New System.Drawing.Point(11, 583)
        Me.lblN4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN4.Name = "lblN4"
        Me.lblN4.Size = New System.Drawing.Size(148, 15)
        Me.lblN4.TabIndex = 207
        Me.lblN4.Text = "See output Results in "
        Me.lblN4.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(604, 651)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(85, 25)
        Me.btnPrint.TabIndex = 28
        Me.btnPrint.Text = "&Print Page"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'SFD1
        '
        Me.SFD1.FileName = "Test.txt"
        Me.SFD1.Filter = """txt files("".txt)|*.txt|All Files(*.*|*.*"""
        '
        'btnHide
        '
        Me.btnHide.Enabled = False
        Me.btnHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHide.Location = New System.Drawing.Point(150, 651)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(87, 25)
        Me.btnHide.TabIndex = 24
        Me.btnHide.Text = "Hide Chart"
        Me.btnHide.UseVisualStyleBackColor = True
        '
        'OFD1
        '
        Me.OFD1.Filter = """txt files("".txt)|*.txt|All Files(*.*|*.*"""
        Me.OFD1.Title = "File Open"
        '
        'btnGR1
        '
        Me.btnGR1.Enabled = False
        Me.btnGR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGR1.Location = New System.Drawing.Point(493, 650)
        Me.btnGR1.Name = "btnGR1"
        Me.btnGR1.Size = New System.Drawing.Size(110, 25)
        Me.btnGR1.TabIndex = 26
        Me.btnGR1.Text = "Show Results"
        Me.btnGR1.UseVisualStyleBackColor = True
        '
        'PDG1
        '
        Me.PDG1.UseEXDialog = True
        '
        'btnVeShow
        '
        Me.btnVeShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnVeShow.Enabled = False
        Me.btnVeShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVeShow.Location = New System.Drawing.Point(493, 615)
        Me.btnVeShow.Name = "btnVeShow"
        Me.btnVeShow.Size = New System.Drawing.Size(130, 25)
        Me.btnVeShow.TabIndex = 215
        Me.btnVeShow.Text = "Show Ex Versines"
        Me.btnVeShow.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Enabled = False
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(695, 651)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(55, 25)
        Me.btnClose.TabIndex = 30
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnFI1
        '
        Me.btnFI1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFI1.Enabled = False
        Me.btnFI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFI1.Location = New System.Drawing.Point(379, 650)
        Me.btnFI1.Name = "btnFI1"
        Me.btnFI1.Size = New System.Drawing.Size(112, 25)
        Me.btnFI1.TabIndex = 27
        Me.btnFI1.Text = "Copy to a File"
        Me.btnFI1.UseVisualStyleBackColor = False
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(84, 651)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(52, 26)
        Me.btnReset.TabIndex = 29
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'btnCompute
        '
        Me.btnCompute.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCompute.Enabled = False
        Me.btnCompute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompute.Location = New System.Drawing.Point(5, 650)
        Me.btnCompute.Name = "btnCompute"
        Me.btnCompute.Size = New System.Drawing.Size(73, 25)
        Me.btnCompute.TabIndex = 22
        Me.btnCompute.Text = "Compute"
        Me.btnCompute.UseVisualStyleBackColor = False
        '
        'btnVeHide
        '
        Me.btnVeHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnVeHide.Enabled = False
        Me.btnVeHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVeHide.Location = New System.Drawing.Point(640, 612)
        Me.btnVeHide.Name = "btnVeHide"
        Me.btnVeHide.Size = New System.Drawing.Size(110, 25)
        Me.btnVeHide.TabIndex = 21
        Me.btnVeHide.Text = "Hide  Versines"
        Me.btnVeHide.UseVisualStyleBackColor = False
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnShow.Enabled = False
        Me.btnShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.Location = New System.Drawing.Point(142, 652)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(95, 25)
        Me.btnShow.TabIndex = 23
        Me.btnShow.Text = "Show Chart"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'btnGR2
        '
        Me.btnGR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGR2.Enabled = False
        Me.btnGR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGR2.Location = New System.Drawing.Point(493, 651)
        Me.btnGR2.Name = "btnGR2"
        Me.btnGR2.Size = New System.Drawing.Size(110, 25)
        Me.btnGR2.TabIndex = 25
        Me.btnGR2.Text = "Hide Results"
        Me.btnGR2.UseVisualStyleBackColor = False
        Me.btnGR2.Visible = False
        '
        'Grid2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid2.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Grid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid2.DefaultCellStyle = DataGridViewCellStyle3
        Me.Grid2.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid2.Location = New System.Drawing.Point(497, 84)
        Me.Grid2.Name = "Grid2"
        Me.Grid2.ReadOnly = True
        Me.Grid2.RowHeadersVisible = False
        Me.Grid2.RowHeadersWidth = 40
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid2.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Grid2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid2.Size = New System.Drawing.Size(84, 20)
        Me.Grid2.TabIndex = 265
        Me.Grid2.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.HeaderText = "Stn Number"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn2.HeaderText = "Ex. Versines"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'txtSL
        '
        Me.txtSL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL.Location = New System.Drawing.Point(368, 270)
        Me.txtSL.Name = "txtSL"
        Me.txtSL.ReadOnly = True
        Me.txtSL.Size = New System.Drawing.Size(132, 14)
        Me.txtSL.TabIndex = 266
        Me.txtSL.Text = "Permissible Slew ?"
        Me.txtSL.Visible = False
        '
        'lblN2
        '
        Me.lblN2.AutoSize = True
        Me.lblN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN2.Location = New System.Drawing.Point(213, 461)
        Me.lblN2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN2.Name = "lblN2"
        Me.lblN2.Size = New System.Drawing.Size(105, 15)
        Me.lblN2.TabIndex = 267
        Me.lblN2.Text = "Stn No.     Slew"
        Me.lblN2.Visible = False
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
        Me.lblTime.Location = New System.Drawing.Point(604, 39)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(100, 35)
        Me.lblTime.TabIndex = 269
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtV
        '
        Me.txtV.BackColor = System.Drawing.SystemColors.Control
        Me.txtV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV.Location = New System.Drawing.Point(657, 85)
        Me.txtV.Name = "txtV"
        Me.txtV.ReadOnly = True
        Me.txtV.Size = New System.Drawing.Size(47, 21)
        Me.txtV.TabIndex = 270
        Me.txtV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV.Visible = False
        '
        'btnShow1
        '
        Me.btnShow1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnShow1.Enabled = False
        Me.btnShow1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow1.Location = New System.Drawing.Point(243, 651)
        Me.btnShow1.Name = "btnShow1"
        Me.btnShow1.Size = New System.Drawing.Size(134, 25)
        Me.btnShow1.TabIndex = 271
        Me.btnShow1.Text = "Show Ve,Vp Chart"
        Me.btnShow1.UseVisualStyleBackColor = False
        '
        'Grid1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.Grid1.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.NullValue = Nothing
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column5, Me.Column6})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid1.DefaultCellStyle = DataGridViewCellStyle9
        Me.Grid1.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid1.Location = New System.Drawing.Point(443, 85)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.RowHeadersWidth = 40
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid1.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.Grid1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid1.Size = New System.Drawing.Size(111, 44)
        Me.Grid1.TabIndex = 272
        Me.Grid1.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.NullValue = Nothing
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn3.HeaderText = "Stn No."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Width = 40
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn4.HeaderText = "Ex. Versines"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'Column5
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column5.HeaderText = "Prop Versines"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 70
        '
        'Column6
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column6.HeaderText = "Slews"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 90
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Chart1.BorderlineColor = System.Drawing.Color.Blue
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart1.BorderlineWidth = 3
        ChartArea1.AxisX.Title = "Station Numbers"
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.Title = "Values in mm"
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.BorderWidth = 2
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Legend1.BorderColor = System.Drawing.Color.Maroon
        Legend1.BorderWidth = 2
        Legend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend1.IsTextAutoFit = False
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(434, 155)
        Me.Chart1.Name = "Chart1"
        Series1.BorderWidth = 3
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Red
        Series1.Legend = "Legend1"
        Series1.Name = "Ex Versines"
        Series2.BorderWidth = 3
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Green
        Series2.Legend = "Legend1"
        Series2.Name = "Prop. Versines"
        Series3.BorderWidth = 3
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Series3.Legend = "Legend1"
        Series3.Name = "Slews"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Size = New System.Drawing.Size(39, 34)
        Me.Chart1.TabIndex = 273
        Me.Chart1.Text = "Chart1"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title1"
        Title1.Text = "Versine and Slew Diagram"
        Me.Chart1.Titles.Add(Title1)
        Me.Chart1.Visible = False
        '
        'Form6
        '
        Me.AcceptButton = Me.btnCompute
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(784, 746)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.btnShow1)
        Me.Controls.Add(Me.txtV)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblN2)
        Me.Controls.Add(Me.txtSL)
        Me.Controls.Add(Me.Grid2)
        Me.Controls.Add(Me.btnGR2)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.btnVeHide)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnHide)
        Me.Controls.Add(Me.btnGR1)
        Me.Controls.Add(Me.btnVeShow)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnFI1)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnCompute)
        Me.Controls.Add(Me.txtFI2)
        Me.Controls.Add(Me.txtFI1)
        Me.Controls.Add(Me.lblN5)
        Me.Controls.Add(Me.lblN4)
        Me.Controls.Add(Me.lblN3)
        Me.Controls.Add(Me.lblInst)
        Me.Controls.Add(Me.txtV2)
        Me.Controls.Add(Me.txtV1)
        Me.Controls.Add(Me.lblV1)
        Me.Controls.Add(Me.txtTotslew)
        Me.Controls.Add(Me.lblN9)
        Me.Controls.Add(Me.txtMinSlew)
        Me.Controls.Add(Me.txtStn2)
        Me.Controls.Add(Me.txtMaxSlew)
        Me.Controls.Add(Me.txtStn1)
        Me.Controls.Add(Me.lblJn)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.txtJn)
        Me.Controls.Add(Me.btnNext1)
        Me.Controls.Add(Me.btnGO)
        Me.Controls.Add(Me.txtO)
        Me.Controls.Add(Me.lblO)
        Me.Controls.Add(Me.txtSL5)
        Me.Controls.Add(Me.txtSL4)
        Me.Controls.Add(Me.txtSL3)
        Me.Controls.Add(Me.txtSL2)
        Me.Controls.Add(Me.txtSL1)
        Me.Controls.Add(Me.txtOB5)
        Me.Controls.Add(Me.txtOB4)
        Me.Controls.Add(Me.txtOB3)
        Me.Controls.Add(Me.txtOB2)
        Me.Controls.Add(Me.txtOB1)
        Me.Controls.Add(Me.lblOB)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.txtL2)
        Me.Controls.Add(Me.txtFI)
        Me.Controls.Add(Me.btnFI)
        Me.Controls.Add(Me.txtL1)
        Me.Controls.Add(Me.lblL)
        Me.Controls.Add(Me.txtK9)
        Me.Controls.Add(Me.lblK9)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.txtK)
        Me.Controls.Add(Me.txtZ2)
        Me.Controls.Add(Me.lblK)
        Me.Controls.Add(Me.lblZ2)
        Me.Controls.Add(Me.txtZ1)
        Me.Controls.Add(Me.lblZ1)
        Me.Name = "Form6"
        Me.Text = "Realignment of Reverse Curve"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GB2.ResumeLayout(False)
        Me.GB2.PerformLayout()
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As Label
    Friend WithEvents txtK As TextBox
    Friend WithEvents txtZ2 As TextBox
    Friend WithEvents lblK As Label
    Friend WithEvents lblZ2 As Label
    Friend WithEvents txtZ1 As TextBox
    Friend WithEvents lblZ1 As Label
    Friend WithEvents txtK9 As TextBox
    Friend WithEvents lblK9 As Label
    Friend WithEvents txtL2 As TextBox
    Friend WithEvents txtFI As TextBox
    Friend WithEvents btnFI As Button
    Friend WithEvents txtL1 As TextBox
    Friend WithEvents lblL As Label
    Friend WithEvents btnNext1 As Button
    Friend WithEvents btnGO As Button
    Friend WithEvents lblO As Label
    Friend WithEvents Chk1 As CheckBox
    Friend WithEvents GB2 As GroupBox
    Friend WithEvents lblJn As Label
    Friend WithEvents GB1 As GroupBox
    Friend WithEvents txtJn As TextBox
    Friend WithEvents lblInst As Label
    Friend WithEvents txtV2 As TextBox
    Friend WithEvents txtV1 As TextBox
    Friend WithEvents lblV1 As Label
    Friend WithEvents txtTotslew As TextBox
    Friend WithEvents lblN9 As Label
    Friend WithEvents txtMinSlew As TextBox
    Friend WithEvents txtStn2 As TextBox
    Friend WithEvents txtMaxSlew As TextBox
    Friend WithEvents txtStn1 As TextBox
    Friend WithEvents lblN3 As Label
    Friend WithEvents txtFI2 As TextBox
    Friend WithEvents txtFI1 As TextBox
    Friend WithEvents lblN5 As Label
    Friend WithEvents lblN4 As Label
    Friend WithEvents btnPrint As Button
    Friend WithEvents SFD1 As SaveFileDialog
    Friend WithEvents OFD1 As OpenFileDialog
    Friend WithEvents btnGR1 As Button
    Friend WithEvents PDG1 As PrintDialog
    Friend WithEvents btnVeShow As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnFI1 As Button
    Friend WithEvents btnReset As Button
    Friend WithEvents btnCompute As Button
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents btnVeHide As Button
    Friend WithEvents btnGR2 As Button
    Friend WithEvents Grid2 As DataGridView
    Friend WithEvents Timer1 As Timer
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents txtV As TextBox
    Friend WithEvents Grid1 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents txtO As System.Windows.Forms.TextBox
    Friend WithEvents txtSL5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSL4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSL3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSL2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSL1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOB5 As System.Windows.Forms.TextBox
    Friend WithEvents txtOB4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOB3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOB2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOB1 As System.Windows.Forms.TextBox
    Friend WithEvents lblOB As System.Windows.Forms.Label
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents lblN2 As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents btnShow1 As System.Windows.Forms.Button
End Class
