Partial Class Form2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtK = New System.Windows.Forms.TextBox()
        Me.txtZ2 = New System.Windows.Forms.TextBox()
        Me.txtZ1 = New System.Windows.Forms.TextBox()
        Me.lblK = New System.Windows.Forms.Label()
        Me.lblZ2 = New System.Windows.Forms.Label()
        Me.lblZ1 = New System.Windows.Forms.Label()
        Me.txtK9 = New System.Windows.Forms.TextBox()
        Me.lblK9 = New System.Windows.Forms.Label()
        Me.btnNext1 = New System.Windows.Forms.Button()
        Me.lblL1 = New System.Windows.Forms.Label()
        Me.lblTr = New System.Windows.Forms.Label()
        Me.txtFI = New System.Windows.Forms.TextBox()
        Me.btnFI = New System.Windows.Forms.Button()
        Me.txtL1 = New System.Windows.Forms.TextBox()
        Me.txtL = New System.Windows.Forms.TextBox()
        Me.lblL = New System.Windows.Forms.Label()
        Me.Chk1 = New System.Windows.Forms.CheckBox()
        Me.GB2 = New System.Windows.Forms.GroupBox()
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
        Me.txtOB2 = New System.Windows.Forms.TextBox()
        Me.txtOB1 = New System.Windows.Forms.TextBox()
        Me.txtSL = New System.Windows.Forms.Label()
        Me.lblOB = New System.Windows.Forms.Label()
        Me.btnNB = New System.Windows.Forms.Button()
        Me.txtNB = New System.Windows.Forms.TextBox()
        Me.lblNB = New System.Windows.Forms.Label()
        Me.txtN5 = New System.Windows.Forms.TextBox()
        Me.txtN4 = New System.Windows.Forms.TextBox()
        Me.txtN3 = New System.Windows.Forms.TextBox()
        Me.txtN2 = New System.Windows.Forms.TextBox()
        Me.txtN1 = New System.Windows.Forms.TextBox()
        Me.lblN1 = New System.Windows.Forms.Label()
        Me.txtV5 = New System.Windows.Forms.TextBox()
        Me.txtV4 = New System.Windows.Forms.TextBox()
        Me.txtV3 = New System.Windows.Forms.TextBox()
        Me.txtV2 = New System.Windows.Forms.TextBox()
        Me.txtV1 = New System.Windows.Forms.TextBox()
        Me.lblV1 = New System.Windows.Forms.Label()
        Me.opt7 = New System.Windows.Forms.RadioButton()
        Me.opt6 = New System.Windows.Forms.RadioButton()
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.opt5 = New System.Windows.Forms.RadioButton()
        Me.opt4 = New System.Windows.Forms.RadioButton()
        Me.opt3 = New System.Windows.Forms.RadioButton()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.Opt1 = New System.Windows.Forms.RadioButton()
        Me.lblN2 = New System.Windows.Forms.Label()
        Me.txtMinSlew = New System.Windows.Forms.TextBox()
        Me.txtStn2 = New System.Windows.Forms.TextBox()
        Me.txtMaxSlew = New System.Windows.Forms.TextBox()
        Me.txtStn1 = New System.Windows.Forms.TextBox()
        Me.lblN3 = New System.Windows.Forms.Label()
        Me.txtTotslew = New System.Windows.Forms.TextBox()
        Me.lblN9 = New System.Windows.Forms.Label()
        Me.lblN8 = New System.Windows.Forms.Label()
        Me.lblN7 = New System.Windows.Forms.Label()
        Me.txtFI2 = New System.Windows.Forms.TextBox()
        Me.txtFI1 = New System.Windows.Forms.TextBox()
        Me.lblN5 = New System.Windows.Forms.Label()
        Me.lblN4 = New System.Windows.Forms.Label()
        Me.txtNPasses = New System.Windows.Forms.TextBox()
        Me.txtAdmSlew = New System.Windows.Forms.TextBox()
        Me.lblN10 = New System.Windows.Forms.Label()
        Me.lblCum7 = New System.Windows.Forms.Label()
        Me.lblCum6 = New System.Windows.Forms.Label()
        Me.lblCum4 = New System.Windows.Forms.Label()
        Me.lblCum3 = New System.Windows.Forms.Label()
        Me.lblCum2 = New System.Windows.Forms.Label()
        Me.lblCum1 = New System.Windows.Forms.Label()
        Me.lblCum5 = New System.Windows.Forms.Label()
        Me.txtNum = New System.Windows.Forms.TextBox()
        Me.txtVar = New System.Windows.Forms.TextBox()
        Me.txtSpeed = New System.Windows.Forms.TextBox()
        Me.lblNum = New System.Windows.Forms.Label()
        Me.lblSpeed = New System.Windows.Forms.Label()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.btnNeed = New System.Windows.Forms.Button()
        Me.btnVeHide = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnGR2 = New System.Windows.Forms.Button()
        Me.btnFI1 = New System.Windows.Forms.Button()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnCompute = New System.Windows.Forms.Button()
        Me.btnVeShow = New System.Windows.Forms.Button()
        Me.btnGR1 = New System.Windows.Forms.Button()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.OFD1 = New System.Windows.Forms.OpenFileDialog()
        Me.SFD1 = New System.Windows.Forms.SaveFileDialog()
        Me.PDG1 = New System.Windows.Forms.PrintDialog()
        Me.Grid2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblN6 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtV = New System.Windows.Forms.TextBox()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnShow1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.lblTitle.Location = New System.Drawing.Point(0, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(786, 26)
        Me.lblTitle.TabIndex = 170
        Me.lblTitle.Text = "Realignment of simple Circular Curves- Program by Shri A.B.Sample AM(CE)(Retd.)"
        '
        'txtK
        '
        Me.txtK.BackColor = System.Drawing.SystemColors.Control
        Me.txtK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtK.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtK.Location = New System.Drawing.Point(581, 72)
        Me.txtK.Name = "txtK"
        Me.txtK.ReadOnly = True
        Me.txtK.Size = New System.Drawing.Size(52, 24)
        Me.txtK.TabIndex = 169
        Me.txtK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtK.Visible = False
        '
        'txtZ2
        '
        Me.txtZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZ2.Location = New System.Drawing.Point(434, 40)
        Me.txtZ2.Name = "txtZ2"
        Me.txtZ2.Size = New System.Drawing.Size(78, 24)
        Me.txtZ2.TabIndex = 1
        Me.txtZ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZ1
        '
        Me.txtZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZ1.Location = New System.Drawing.Point(168, 38)
        Me.txtZ1.Name = "txtZ1"
        Me.txtZ1.Size = New System.Drawing.Size(163, 24)
        Me.txtZ1.TabIndex = 0
        Me.txtZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblK
        '
        Me.lblK.AutoSize = True
        Me.lblK.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK.Location = New System.Drawing.Point(425, 75)
        Me.lblK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(154, 18)
        Me.lblK.TabIndex = 168
        Me.lblK.Text = "Number of Stations"
        Me.lblK.Visible = False
        '
        'lblZ2
        '
        Me.lblZ2.AutoSize = True
        Me.lblZ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZ2.Location = New System.Drawing.Point(343, 40)
        Me.lblZ2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZ2.Name = "lblZ2"
        Me.lblZ2.Size = New System.Drawing.Size(84, 18)
        Me.lblZ2.TabIndex = 166
        Me.lblZ2.Text = "Curve No."
        '
        'lblZ1
        '
        Me.lblZ1.AutoSize = True
        Me.lblZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZ1.Location = New System.Drawing.Point(37, 37)
        Me.lblZ1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZ1.Name = "lblZ1"
        Me.lblZ1.Size = New System.Drawing.Size(124, 18)
        Me.lblZ1.TabIndex = 164
        Me.lblZ1.Text = "P. Way Section"
        '
        'txtK9
        '
        Me.txtK9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtK9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtK9.Location = New System.Drawing.Point(284, 75)
        Me.txtK9.Name = "txtK9"
        Me.txtK9.Size = New System.Drawing.Size(50, 24)
        Me.txtK9.TabIndex = 2
        Me.txtK9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblK9
        '
        Me.lblK9.AutoSize = True
        Me.lblK9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK9.Location = New System.Drawing.Point(40, 73)
        Me.lblK9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblK9.Name = "lblK9"
        Me.lblK9.Size = New System.Drawing.Size(242, 18)
        Me.lblK9.TabIndex = 171
        Me.lblK9.Text = "Station Number of First Station"
        '
        'btnNext1
        '
        Me.btnNext1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext1.Location = New System.Drawing.Point(340, 75)
        Me.btnNext1.Name = "btnNext1"
        Me.btnNext1.Size = New System.Drawing.Size(60, 23)
        Me.btnNext1.TabIndex = 3
        Me.btnNext1.Text = "NEXT"
        Me.btnNext1.UseVisualStyleBackColor = True
        '
        'lblL1
        '
        Me.lblL1.AutoSize = True
        Me.lblL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL1.ForeColor = System.Drawing.Color.Red
        Me.lblL1.Location = New System.Drawing.Point(37, 102)
        Me.lblL1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL1.Name = "lblL1"
        Me.lblL1.Size = New System.Drawing.Size(484, 18)
        Me.lblL1.TabIndex = 176
        Me.lblL1.Text = "For different Leading and Trailing Transition length Click Here..."
        Me.lblL1.Visible = False
        '
        'lblTr
        '
        Me.lblTr.AutoSize = True
        Me.lblTr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTr.Location = New System.Drawing.Point(524, 102)
        Me.lblTr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTr.Name = "lblTr"
        Me.lblTr.Size = New System.Drawing.Size(216, 20)
        Me.lblTr.TabIndex = 174
        Me.lblTr.Text = "Transition - Cubic Parabola"
        '
        'txtFI
        '
        Me.txtFI.BackColor = System.Drawing.SystemColors.Control
        Me.txtFI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFI.Location = New System.Drawing.Point(141, 138)
        Me.txtFI.Name = "txtFI"
        Me.txtFI.ReadOnly = True
        Me.txtFI.Size = New System.Drawing.Size(294, 21)
        Me.txtFI.TabIndex = 178
        Me.txtFI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFI.Visible = False
        '
        'btnFI
        '
        Me.btnFI.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFI.Location = New System.Drawing.Point(26, 130)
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
        Me.txtL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL1.Location = New System.Drawing.Point(500, 177)
        Me.txtL1.Name = "txtL1"
        Me.txtL1.Size = New System.Drawing.Size(47, 24)
        Me.txtL1.TabIndex = 6
        Me.txtL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtL1.Visible = False
        '
        'txtL
        '
        Me.txtL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL.Location = New System.Drawing.Point(447, 177)
        Me.txtL.Name = "txtL"
        Me.txtL.Size = New System.Drawing.Size(47, 24)
        Me.txtL.TabIndex = 5
        Me.txtL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblL
        '
        Me.lblL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL.Location = New System.Drawing.Point(10, 177)
        Me.lblL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL.Name = "lblL"
        Me.lblL.Size = New System.Drawing.Size(430, 18)
        Me.lblL.TabIndex = 180
        Me.lblL.Text = "Transition length in Station Units"
        Me.lblL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Chk1
        '
        Me.Chk1.AutoSize = True
        Me.Chk1.Location = New System.Drawing.Point(13, 31)
        Me.Chk1.Name = "Chk1"
        Me.Chk1.Size = New System.Drawing.Size(164, 19)
        Me.Chk1.TabIndex = 17
        Me.Chk1.Text = "Yes (not more than 5)"
        Me.Chk1.UseVisualStyleBackColor = True
        '
        'GB2
        '
        Me.GB2.Controls.Add(Me.Chk1)
        Me.GB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB2.Location = New System.Drawing.Point(564, 156)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(208, 56)
        Me.GB2.TabIndex = 182
        Me.GB2.TabStop = False
        Me.GB2.Text = "Are Obligatory Points there?"
        '
        'btnGO
        '
        Me.btnGO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGO.Location = New System.Drawing.Point(698, 220)
        Me.btnGO.Name = "btnGO"
        Me.btnGO.Size = New System.Drawing.Size(46, 23)
        Me.btnGO.TabIndex = 185
        Me.btnGO.Text = "GO"
        Me.btnGO.UseVisualStyleBackColor = False
        Me.btnGO.Visible = False
        '
        'txtO
        '
        Me.txtO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtO.Location = New System.Drawing.Point(642, 218)
        Me.txtO.Name = "txtO"
        Me.txtO.Size = New System.Drawing.Size(50, 21)
        Me.txtO.TabIndex = 184
        Me.txtO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtO.Visible = False
        '
        'lblO
        '
        Me.lblO.AutoSize = True
        Me.lblO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblO.Location = New System.Drawing.Point(545, 221)
        Me.lblO.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblO.Name = "lblO"
        Me.lblO.Size = New System.Drawing.Size(77, 15)
        Me.lblO.TabIndex = 183
        Me.lblO.Text = "Numbers ?"
        Me.lblO.Visible = False
        '
        'txtSL5
        '
        Me.txtSL5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL5.Location = New System.Drawing.Point(704, 278)
        Me.txtSL5.Name = "txtSL5"
        Me.txtSL5.Size = New System.Drawing.Size(40, 20)
        Me.txtSL5.TabIndex = 197
        Me.txtSL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL5.Visible = False
        '
        'txtSL4
        '
        Me.txtSL4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL4.Location = New System.Drawing.Point(655, 278)
        Me.txtSL4.Name = "txtSL4"
        Me.txtSL4.Size = New System.Drawing.Size(40, 20)
        Me.txtSL4.TabIndex = 196
        Me.txtSL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL4.Visible = False
        '
        'txtSL3
        '
        Me.txtSL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL3.Location = New System.Drawing.Point(609, 279)
        Me.txtSL3.Name = "txtSL3"
        Me.txtSL3.Size = New System.Drawing.Size(40, 20)
        Me.txtSL3.TabIndex = 195
        Me.txtSL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL3.Visible = False
        '
        'txtSL2
        '
        Me.txtSL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL2.Location = New System.Drawing.Point(563, 279)
        Me.txtSL2.Name = "txtSL2"
        Me.txtSL2.Size = New System.Drawing.Size(40, 20)
        Me.txtSL2.TabIndex = 194
        Me.txtSL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL2.Visible = False
        '
        'txtSL1
        '
        Me.txtSL1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL1.Location = New System.Drawing.Point(517, 279)
        Me.txtSL1.Name = "txtSL1"
        Me.txtSL1.Size = New System.Drawing.Size(40, 20)
        Me.txtSL1.TabIndex = 193
        Me.txtSL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL1.Visible = False
        '
        'txtOB5
        '
        Me.txtOB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB5.Location = New System.Drawing.Point(704, 249)
        Me.txtOB5.Name = "txtOB5"
        Me.txtOB5.Size = New System.Drawing.Size(40, 20)
        Me.txtOB5.TabIndex = 192
        Me.txtOB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB5.Visible = False
        '
        'txtOB4
        '
        Me.txtOB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB4.Location = New System.Drawing.Point(655, 249)
        Me.txtOB4.Name = "txtOB4"
        Me.txtOB4.Size = New System.Drawing.Size(40, 20)
        Me.txtOB4.TabIndex = 191
        Me.txtOB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB4.Visible = False
        '
        'txtOB3
        '
        Me.txtOB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB3.Location = New System.Drawing.Point(609, 250)
        Me.txtOB3.Name = "txtOB3"
        Me.txtOB3.Size = New System.Drawing.Size(40, 20)
        Me.txtOB3.TabIndex = 190
        Me.txtOB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB3.Visible = False
        '
        'txtOB2
        '
        Me.txtOB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB2.Location = New System.Drawing.Point(563, 249)
        Me.txtOB2.Name = "txtOB2"
        Me.txtOB2.Size = New System.Drawing.Size(40, 20)
        Me.txtOB2.TabIndex = 189
        Me.txtOB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB2.Visible = False
        '
        'txtOB1
        '
        Me.txtOB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB1.Location = New System.Drawing.Point(517, 249)
        Me.txtOB1.Name = "txtOB1"
        Me.txtOB1.Size = New System.Drawing.Size(40, 20)
        Me.txtOB1.TabIndex = 188
        Me.txtOB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB1.Visible = False
        '
        'txtSL
        '
        Me.txtSL.AutoSize = True
        Me.txtSL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL.Location = New System.Drawing.Point(380, 279)
        Me.txtSL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtSL.Name = "txtSL"
        Me.txtSL.Size = New System.Drawing.Size(130, 15)
        Me.txtSL.TabIndex = 187
        Me.txtSL.Text = "Permissible Slew ?"
        Me.txtSL.Visible = False
        '
        'lblOB
        '
        Me.lblOB.AutoSize = True
        Me.lblOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOB.Location = New System.Drawing.Point(378, 255)
        Me.lblOB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOB.Name = "lblOB"
        Me.lblOB.Size = New System.Drawing.Size(126, 15)
        Me.lblOB.TabIndex = 186
        Me.lblOB.Text = "Station Numbers ?"
        Me.lblOB.Visible = False
        '
        'btnNB
        '
        Me.btnNB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnNB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNB.Location = New System.Drawing.Point(652, 316)
        Me.btnNB.Name = "btnNB"
        Me.btnNB.Size = New System.Drawing.Size(86, 23)
        Me.btnNB.TabIndex = 200
        Me.btnNB.Text = "NEXT"
        Me.btnNB.UseVisualStyleBackColor = False
        Me.btnNB.Visible = False
        '
        'txtNB
        '
        Me.txtNB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNB.Location = New System.Drawing.Point(597, 318)
        Me.txtNB.Name = "txtNB"
        Me.txtNB.Size = New System.Drawing.Size(50, 21)
        Me.txtNB.TabIndex = 199
        Me.txtNB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNB.Visible = False
        '
        'lblNB
        '
        Me.lblNB.AutoSize = True
        Me.lblNB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNB.Location = New System.Drawing.Point(423, 321)
        Me.lblNB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNB.Name = "lblNB"
        Me.lblNB.Size = New System.Drawing.Size(157, 15)
        Me.lblNB.TabIndex = 198
        Me.lblNB.Text = "Numbers of Segments?"
        Me.lblNB.Visible = False
        '
        'txtN5
        '
        Me.txtN5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN5.Location = New System.Drawing.Point(698, 345)
        Me.txtN5.Name = "txtN5"
        Me.txtN5.Size = New System.Drawing.Size(40, 20)
        Me.txtN5.TabIndex = 206
        Me.txtN5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtN5.Visible = False
        '
        'txtN4
        '
        Me.txtN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN4.Location = New System.Drawing.Point(651, 345)
        Me.txtN4.Name = "txtN4"
        Me.txtN4.Size = New System.Drawing.Size(40, 20)
        Me.txtN4.TabIndex = 205
        Me.txtN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtN4.Visible = False
        '
        'txtN3
        '
        Me.txtN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN3.Location = New System.Drawing.Point(605, 345)
        Me.txtN3.Name = "txtN3"
        Me.txtN3.Size = New System.Drawing.Size(40, 20)
        Me.txtN3.TabIndex = 204
        Me.txtN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtN3.Visible = False
        '
        'txtN2
        '
        Me.txtN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN2.Location = New System.Drawing.Point(559, 345)
        Me.txtN2.Name = "txtN2"
        Me.txtN2.Size = New System.Drawing.Size(40, 20)
        Me.txtN2.TabIndex = 203
        Me.txtN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtN2.Visible = False
        '
        'txtN1
        '
        Me.txtN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN1.Location = New System.Drawing.Point(512, 345)
        Me.txtN1.Name = "txtN1"
        Me.txtN1.Size = New System.Drawing.Size(40, 20)
        Me.txtN1.TabIndex = 202
        Me.txtN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtN1.Visible = False
        '
        'lblN1
        '
        Me.lblN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN1.Location = New System.Drawing.Point(355, 339)
        Me.lblN1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN1.Name = "lblN1"
        Me.lblN1.Size = New System.Drawing.Size(140, 33)
        Me.lblN1.TabIndex = 201
        Me.lblN1.Text = "Segment Ends at Station Numbers ?"
        Me.lblN1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblN1.Visible = False
        '
        'txtV5
        '
        Me.txtV5.BackColor = System.Drawing.SystemColors.Control
        Me.txtV5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV5.Location = New System.Drawing.Point(698, 380)
        Me.txtV5.Name = "txtV5"
        Me.txtV5.ReadOnly = True
        Me.txtV5.Size = New System.Drawing.Size(40, 20)
        Me.txtV5.TabIndex = 212
        Me.txtV5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV5.Visible = False
        '
        'txtV4
        '
        Me.txtV4.BackColor = System.Drawing.SystemColors.Control
        Me.txtV4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV4.Location = New System.Drawing.Point(653, 380)
        Me.txtV4.Name = "txtV4"
        Me.txtV4.ReadOnly = True
        Me.txtV4.Size = New System.Drawing.Size(40, 20)
        Me.txtV4.TabIndex = 211
        Me.txtV4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV4.Visible = False
        '
        'txtV3
        '
        Me.txtV3.BackColor = System.Drawing.SystemColors.Control
        Me.txtV3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV3.Location = New System.Drawing.Point(607, 379)
        Me.txtV3.Name = "txtV3"
        Me.txtV3.ReadOnly = True
        Me.txtV3.Size = New System.Drawing.Size(40, 20)
        Me.txtV3.TabIndex = 210
        Me.txtV3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV3.Visible = False
        '
        'txtV2
        '
        Me.txtV2.BackColor = System.Drawing.SystemColors.Control
        Me.txtV2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV2.Location = New System.Drawing.Point(561, 380)
        Me.txtV2.Name = "txtV2"
        Me.txtV2.ReadOnly = True
        Me.txtV2.Size = New System.Drawing.Size(40, 20)
        Me.txtV2.TabIndex = 209
        Me.txtV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV2.Visible = False
        '
        'txtV1
        '
        Me.txtV1.BackColor = System.Drawing.SystemColors.Control
        Me.txtV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV1.Location = New System.Drawing.Point(512, 380)
        Me.txtV1.Name = "txtV1"
        Me.txtV1.ReadOnly = True
        Me.txtV1.Size = New System.Drawing.Size(40, 20)
        Me.txtV1.TabIndex = 208
        Me.txtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV1.Visible = False
        '
        'lblV1
        '
        Me.lblV1.AutoSize = True
        Me.lblV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV1.Location = New System.Drawing.Point(357, 380)
        Me.lblV1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV1.Name = "lblV1"
        Me.lblV1.Size = New System.Drawing.Size(144, 15)
        Me.lblV1.TabIndex = 207
        Me.lblV1.Text = "Calculated Versine(s)"
        Me.lblV1.Visible = False
        '
        'opt7
        '
        Me.opt7.AutoSize = True
        Me.opt7.Enabled = False
        Me.opt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt7.Location = New System.Drawing.Point(16, 157)
        Me.opt7.Name = "opt7"
        Me.opt7.Size = New System.Drawing.Size(137, 17)
        Me.opt7.TabIndex = 6
        Me.opt7.Text = "Redesign the Curve"
        Me.opt7.UseVisualStyleBackColor = True
        '
        'opt6
        '
        Me.opt6.AutoSize = True
        Me.opt6.Enabled = False
        Me.opt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt6.Location = New System.Drawing.Point(16, 136)
        Me.opt6.Name = "opt6"
        Me.opt6.Size = New System.Drawing.Size(164, 17)
        Me.opt6.TabIndex = 5
        Me.opt6.Text = "Restricted Slew Solution"
        Me.opt6.UseVisualStyleBackColor = True
        '
        'GB1
        '
        Me.GB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GB1.Controls.Add(Me.opt7)
        Me.GB1.Controls.Add(Me.opt6)
        Me.GB1.Controls.Add(Me.opt5)
        Me.GB1.Controls.Add(Me.opt4)
        Me.GB1.Controls.Add(Me.opt3)
        Me.GB1.Controls.Add(Me.opt2)
        Me.GB1.Controls.Add(Me.Opt1)
        Me.GB1.Controls.Add(Me.lblN2)
        Me.GB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(24, 208)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(297, 187)
        Me.GB1.TabIndex = 7
        Me.GB1.TabStop = False
        Me.GB1.Text = "Select Type of output "
        '
        'opt5
        '
        Me.opt5.AutoSize = True
        Me.opt5.Enabled = False
        Me.opt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt5.Location = New System.Drawing.Point(16, 113)
        Me.opt5.Name = "opt5"
        Me.opt5.Size = New System.Drawing.Size(194, 17)
        Me.opt5.TabIndex = 4
        Me.opt5.Text = "Realigning only the Transition"
        Me.opt5.UseVisualStyleBackColor = True
        '
        'opt4
        '
        Me.opt4.AutoSize = True
        Me.opt4.Enabled = False
        Me.opt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt4.Location = New System.Drawing.Point(16, 90)
        Me.opt4.Name = "opt4"
        Me.opt4.Size = New System.Drawing.Size(158, 17)
        Me.opt4.TabIndex = 3
        Me.opt4.Text = "Solution for part curves"
        Me.opt4.UseVisualStyleBackColor = True
        '
        'opt3
        '
        Me.opt3.AutoSize = True
        Me.opt3.Enabled = False
        Me.opt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt3.Location = New System.Drawing.Point(17, 67)
        Me.opt3.Name = "opt3"
        Me.opt3.Size = New System.Drawing.Size(195, 17)
        Me.opt3.TabIndex = 2
        Me.opt3.Text = "Solution by Averaging Method"
        Me.opt3.UseVisualStyleBackColor = True
        '
        'opt2
        '
        Me.opt2.AutoSize = True
        Me.opt2.Enabled = False
        Me.opt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt2.Location = New System.Drawing.Point(16, 40)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(220, 30)
        Me.opt2.TabIndex = 1
        Me.opt2.Text = "Compounding by dividing curve in " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Segments (Not more than5)"
        Me.opt2.UseVisualStyleBackColor = True
        '
        'Opt1
        '
        Me.Opt1.AutoSize = True
        Me.Opt1.Enabled = False
        Me.Opt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt1.Location = New System.Drawing.Point(17, 23)
        Me.Opt1.Name = "Opt1"
        Me.Opt1.Size = New System.Drawing.Size(135, 17)
        Me.Opt1.TabIndex = 0
        Me.Opt1.Text = "True Circular Curve"
        Me.Opt1.UseVisualStyleBackColor = True
        '
        'lblN2
        '
        Me.lblN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN2.Location = New System.Drawing.Point(172, 166)
        Me.lblN2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN2.Name = "lblN2"
        Me.lblN2.Size = New System.Drawing.Size(126, 18)
        Me.lblN2.TabIndex = 214
        Me.lblN2.Text = "Stn No.      Slew"
        Me.lblN2.Visible = False
        '
        'txtMinSlew
        '
        Me.txtMinSlew.BackColor = System.Drawing.SystemColors.Control
        Me.txtMinSlew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinSlew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinSlew.Location = New System.Drawing.Point(256, 429)
        Me.txtMinSlew.Name = "txtMinSlew"
        Me.txtMinSlew.ReadOnly = True
        Me.txtMinSlew.Size = New System.Drawing.Size(65, 21)
        Me.txtMinSlew.TabIndex = 219
        Me.txtMinSlew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMinSlew.Visible = False
        '
        'txtStn2
        '
        Me.txtStn2.BackColor = System.Drawing.SystemColors.Control
        Me.txtStn2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStn2.Location = New System.Drawing.Point(184, 429)
        Me.txtStn2.Name = "txtStn2"
        Me.txtStn2.ReadOnly = True
        Me.txtStn2.Size = New System.Drawing.Size(67, 21)
        Me.txtStn2.TabIndex = 218
        Me.txtStn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStn2.Visible = False
        '
        'txtMaxSlew
        '
        Me.txtMaxSlew.BackColor = System.Drawing.SystemColors.Control
        Me.txtMaxSlew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxSlew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxSlew.Location = New System.Drawing.Point(257, 402)
        Me.txtMaxSlew.Name = "txtMaxSlew"
        Me.txtMaxSlew.ReadOnly = True
        Me.txtMaxSlew.Size = New System.Drawing.Size(65, 21)
        Me.txtMaxSlew.TabIndex = 217
        Me.txtMaxSlew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMaxSlew.Visible = False
        '
        'txtStn1
        '
        Me.txtStn1.BackColor = System.Drawing.SystemColors.Control
        Me.txtStn1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStn1.Location = New System.Drawing.Point(183, 402)
        Me.txtStn1.Name = "txtStn1"
        Me.txtStn1.ReadOnly = True
        Me.txtStn1.Size = New System.Drawing.Size(67, 21)
        Me.txtStn1.TabIndex = 216
        Me.txtStn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStn1.Visible = False
        '
        'lblN3
        '
        Me.lblN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN3.Location = New System.Drawing.Point(24, 402)
        Me.lblN3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN3.Name = "lblN3"
        Me.lblN3.Size = New System.Drawing.Size(158, 52)
        Me.lblN3.TabIndex = 215
        Me.lblN3.Text = "Max  outward Slew at                                     Max inward Slew at"
        Me.lblN3.Visible = False
        '
        'txtTotslew
        '
        Me.txtTotslew.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotslew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotslew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotslew.Location = New System.Drawing.Point(199, 486)
        Me.txtTotslew.Name = "txtTotslew"
        Me.txtTotslew.ReadOnly = True
        Me.txtTotslew.Size = New System.Drawing.Size(67, 21)
        Me.txtTotslew.TabIndex = 227
        Me.txtTotslew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTotslew.Visible = False
        '
        'lblN9
        '
        Me.lblN9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN9.Location = New System.Drawing.Point(19, 486)
        Me.lblN9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN9.Name = "lblN9"
        Me.lblN9.Size = New System.Drawing.Size(173, 24)
        Me.lblN9.TabIndex = 226
        Me.lblN9.Text = "Max  Slewing Effort in mms                     "
        Me.lblN9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblN9.Visible = False
        '
        'lblN8
        '
        Me.lblN8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN8.Location = New System.Drawing.Point(383, 454)
        Me.lblN8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN8.Name = "lblN8"
        Me.lblN8.Size = New System.Drawing.Size(34, 29)
        Me.lblN8.TabIndex = 225
        Me.lblN8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN8.Visible = False
        '
        'lblN7
        '
        Me.lblN7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN7.Location = New System.Drawing.Point(7, 454)
        Me.lblN7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN7.Name = "lblN7"
        Me.lblN7.Size = New System.Drawing.Size(368, 29)
        Me.lblN7.TabIndex = 224
        Me.lblN7.Text = "Max Station to Station Versine Variation in Circular portion (mm)"
        Me.lblN7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblN7.Visible = False
        '
        'txtFI2
        '
        Me.txtFI2.BackColor = System.Drawing.SystemColors.Control
        Me.txtFI2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFI2.Location = New System.Drawing.Point(126, 577)
        Me.txtFI2.Name = "txtFI2"
        Me.txtFI2.ReadOnly = True
        Me.txtFI2.Size = New System.Drawing.Size(259, 21)
        Me.txtFI2.TabIndex = 223
        Me.txtFI2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFI2.Visible = False
        '
        'txtFI1
        '
        Me.txtFI1.BackColor = System.Drawing.SystemColors.Control
        Me.txtFI1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFI1.Location = New System.Drawing.Point(113, 539)
        Me.txtFI1.Name = "txtFI1"
        Me.txtFI1.ReadOnly = True
        Me.txtFI1.Size = New System.Drawing.Size(272, 21)
        Me.txtFI1.TabIndex = 222
        Me.txtFI1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFI1.Visible = False
        '
        'lblN5
        '
        Me.lblN5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN5.Location = New System.Drawing.Point(18, 563)
        Me.lblN5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN5.Name = "lblN5"
        Me.lblN5.Size = New System.Drawing.Size(101, 39)
        Me.lblN5.TabIndex = 221
        Me.lblN5.Text = "See Tamping Data in "
        Me.lblN5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN5.Visible = False
        '
        'lblN4
        '
        Me.lblN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN4.Location = New System.Drawing.Point(19, 532)
        Me.lblN4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN4.Name = "lblN4"
        Me.lblN4.Size = New System.Drawing.Size(87, 35)
        Me.lblN4.TabIndex = 220
        Me.lblN4.Text = "See output Results in "
        Me.lblN4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN4.Visible = False
        '
        'txtNPasses
        '
        Me.txtNPasses.BackColor = System.Drawing.SystemColors.Control
        Me.txtNPasses.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNPasses.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPasses.Location = New System.Drawing.Point(692, 532)
        Me.txtNPasses.Name = "txtNPasses"
        Me.txtNPasses.ReadOnly = True
        Me.txtNPasses.Size = New System.Drawing.Size(47, 21)
        Me.txtNPasses.TabIndex = 230
        Me.txtNPasses.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNPasses.Visible = False
        '
        'txtAdmSlew
        '
        Me.txtAdmSlew.BackColor = System.Drawing.SystemColors.Control
        Me.txtAdmSlew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAdmSlew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmSlew.Location = New System.Drawing.Point(639, 532)
        Me.txtAdmSlew.Name = "txtAdmSlew"
        Me.txtAdmSlew.ReadOnly = True
        Me.txtAdmSlew.Size = New System.Drawing.Size(47, 21)
        Me.txtAdmSlew.TabIndex = 229
        Me.txtAdmSlew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAdmSlew.Visible = False
        '
        'lblN10
        '
        Me.lblN10.AutoSize = True
        Me.lblN10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN10.Location = New System.Drawing.Point(385, 536)
        Me.lblN10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN10.Name = "lblN10"
        Me.lblN10.Size = New System.Drawing.Size(255, 13)
        Me.lblN10.TabIndex = 228
        Me.lblN10.Text = "Max Admissible Slew and Number of Passes"
        Me.lblN10.Visible = False
        '
        'lblCum7
        '
        Me.lblCum7.BackColor = System.Drawing.SystemColors.Control
        Me.lblCum7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCum7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCum7.Location = New System.Drawing.Point(682, 499)
        Me.lblCum7.Name = "lblCum7"
        Me.lblCum7.Size = New System.Drawing.Size(57, 20)
        Me.lblCum7.TabIndex = 236
        Me.lblCum7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCum7.Visible = False
        '
        'lblCum6
        '
        Me.lblCum6.BackColor = System.Drawing.SystemColors.Control
        Me.lblCum6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCum6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCum6.Location = New System.Drawing.Point(610, 498)
        Me.lblCum6.Name = "lblCum6"
        Me.lblCum6.Size = New System.Drawing.Size(57, 20)
        Me.lblCum6.TabIndex = 235
        Me.lblCum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCum6.Visible = False
        '
        'lblCum4
        '
        Me.lblCum4.BackColor = System.Drawing.SystemColors.Control
        Me.lblCum4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCum4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCum4.Location = New System.Drawing.Point(682, 470)
        Me.lblCum4.Name = "lblCum4"
        Me.lblCum4.Size = New System.Drawing.Size(57, 20)
        Me.lblCum4.TabIndex = 234
        Me.lblCum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCum4.Visible = False
        '
        'lblCum3
        '
        Me.lblCum3.BackColor = System.Drawing.SystemColors.Control
        Me.lblCum3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCum3.Location = New System.Drawing.Point(610, 470)
        Me.lblCum3.Name = "lblCum3"
        Me.lblCum3.Size = New System.Drawing.Size(57, 20)
        Me.lblCum3.TabIndex = 233
        Me.lblCum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCum3.Visible = False
        '
        'lblCum2
        '
        Me.lblCum2.AutoSize = True
        Me.lblCum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCum2.ForeColor = System.Drawing.Color.Blue
        Me.lblCum2.Location = New System.Drawing.Point(523, 477)
        Me.lblCum2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCum2.Name = "lblCum2"
        Me.lblCum2.Size = New System.Drawing.Size(74, 13)
        Me.lblCum2.TabIndex = 232
        Me.lblCum2.Text = "Existing Curve"
        Me.lblCum2.Visible = False
        '
        'lblCum1
        '
        Me.lblCum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCum1.ForeColor = System.Drawing.Color.Blue
        Me.lblCum1.Location = New System.Drawing.Point(594, 416)
        Me.lblCum1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCum1.Name = "lblCum1"
        Me.lblCum1.Size = New System.Drawing.Size(159, 54)
        Me.lblCum1.TabIndex = 231
        Me.lblCum1.Text = "%age Number of stations having Variation exceeding designed " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Versines beyond-                                4mm    " &
    "             5mm   "
        Me.lblCum1.Visible = False
        '
        'lblCum5
        '
        Me.lblCum5.AutoSize = True
        Me.lblCum5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCum5.ForeColor = System.Drawing.Color.Blue
        Me.lblCum5.Location = New System.Drawing.Point(514, 503)
        Me.lblCum5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCum5.Name = "lblCum5"
        Me.lblCum5.Size = New System.Drawing.Size(83, 13)
        Me.lblCum5.TabIndex = 237
        Me.lblCum5.Text = "Proposed Curve"
        Me.lblCum5.Visible = False
        '
        'txtNum
        '
        Me.txtNum.BackColor = System.Drawing.SystemColors.Control
        Me.txtNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNum.Location = New System.Drawing.Point(692, 597)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.ReadOnly = True
        Me.txtNum.Size = New System.Drawing.Size(47, 21)
        Me.txtNum.TabIndex = 242
        Me.txtNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNum.Visible = False
        '
        'txtVar
        '
        Me.txtVar.BackColor = System.Drawing.SystemColors.Control
        Me.txtVar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVar.Location = New System.Drawing.Point(693, 565)
        Me.txtVar.Name = "txtVar"
        Me.txtVar.ReadOnly = True
        Me.txtVar.Size = New System.Drawing.Size(47, 21)
        Me.txtVar.TabIndex = 241
        Me.txtVar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtVar.Visible = False
        '
        'txtSpeed
        '
        Me.txtSpeed.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpeed.Location = New System.Drawing.Point(640, 565)
        Me.txtSpeed.Name = "txtSpeed"
        Me.txtSpeed.ReadOnly = True
        Me.txtSpeed.Size = New System.Drawing.Size(47, 21)
        Me.txtSpeed.TabIndex = 240
        Me.txtSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSpeed.Visible = False
        '
        'lblNum
        '
        Me.lblNum.AutoSize = True
        Me.lblNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNum.ForeColor = System.Drawing.Color.Blue
        Me.lblNum.Location = New System.Drawing.Point(464, 592)
        Me.lblNum.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(224, 30)
        Me.lblNum.TabIndex = 239
        Me.lblNum.Text = "%age Number of Stations with Versine " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Variation in excess of Pe" &
    "rmissible Value"
        Me.lblNum.Visible = False
        '
        'lblSpeed
        '
        Me.lblSpeed.AutoSize = True
        Me.lblSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeed.ForeColor = System.Drawing.Color.Blue
        Me.lblSpeed.Location = New System.Drawing.Point(440, 559)
        Me.lblSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(192, 30)
        Me.lblSpeed.TabIndex = 238
        Me.lblSpeed.Text = "Sectional Speed and Permissible " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Station to stat" &
    "ion Versine Variation"
        Me.lblSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSpeed.Visible = False
        '
        'PrintButton
        '
        Me.PrintButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrintButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.Location = New System.Drawing.Point(682, 661)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(88, 25)
        Me.PrintButton.TabIndex = 16
        Me.PrintButton.Text = "Print Page"
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'btnNeed
        '
        Me.btnNeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnNeed.Enabled = False
        Me.btnNeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNeed.Location = New System.Drawing.Point(153, 627)
        Me.btnNeed.Name = "btnNeed"
        Me.btnNeed.Size = New System.Drawing.Size(92, 25)
        Me.btnNeed.TabIndex = 9
        Me.btnNeed.Text = "Check Need"
        Me.btnNeed.UseVisualStyleBackColor = False
        '
        'btnVeHide
        '
        Me.btnVeHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnVeHide.Enabled = False
        Me.btnVeHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVeHide.Location = New System.Drawing.Point(11, 627)
        Me.btnVeHide.Name = "btnVeHide"
        Me.btnVeHide.Size = New System.Drawing.Size(129, 25)
        Me.btnVeHide.TabIndex = 249
        Me.btnVeHide.Text = "Hide Ex Versines"
        Me.btnVeHide.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(619, 661)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(57, 25)
        Me.btnClose.TabIndex = 18
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnGR2
        '
        Me.btnGR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGR2.Location = New System.Drawing.Point(512, 661)
        Me.btnGR2.Name = "btnGR2"
        Me.btnGR2.Size = New System.Drawing.Size(101, 25)
        Me.btnGR2.TabIndex = 14
        Me.btnGR2.Text = "Hide Results"
        Me.btnGR2.UseVisualStyleBackColor = True
        Me.btnGR2.Visible = False
        '
        'btnFI1
        '
        Me.btnFI1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFI1.Enabled = False
        Me.btnFI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFI1.Location = New System.Drawing.Point(394, 661)
        Me.btnFI1.Name = "btnFI1"
        Me.btnFI1.Size = New System.Drawing.Size(107, 25)
        Me.btnFI1.TabIndex = 15
        Me.btnFI1.Text = "Copy to a File"
        Me.btnFI1.UseVisualStyleBackColor = False
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnShow.Enabled = False
        Me.btnShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.Location = New System.Drawing.Point(295, 661)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(93, 25)
        Me.btnShow.TabIndex = 12
        Me.btnShow.Text = "Show Chart"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(231, 661)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(57, 25)
        Me.btnReset.TabIndex = 17
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'btnCompute
        '
        Me.btnCompute.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCompute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompute.Location = New System.Drawing.Point(153, 661)
        Me.btnCompute.Name = "btnCompute"
        Me.btnCompute.Size = New System.Drawing.Size(72, 25)
        Me.btnCompute.TabIndex = 10
        Me.btnCompute.Text = "Compute"
        Me.btnCompute.UseVisualStyleBackColor = False
        '
        'btnVeShow
        '
        Me.btnVeShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnVeShow.Enabled = False
        Me.btnVeShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVeShow.Location = New System.Drawing.Point(9, 661)
        Me.btnVeShow.Name = "btnVeShow"
        Me.btnVeShow.Size = New System.Drawing.Size(129, 25)
        Me.btnVeShow.TabIndex = 8
        Me.btnVeShow.Text = "Show Ex Versines"
        Me.btnVeShow.UseVisualStyleBackColor = False
        '
        'btnGR1
        '
        Me.btnGR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGR1.Enabled = False
        Me.btnGR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGR1.Location = New System.Drawing.Point(511, 661)
        Me.btnGR1.Name = "btnGR1"
        Me.btnGR1.Size = New System.Drawing.Size(102, 25)
        Me.btnGR1.TabIndex = 13
        Me.btnGR1.Text = "Show Results"
        Me.btnGR1.UseVisualStyleBackColor = False
        '
        'btnHide
        '
        Me.btnHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHide.Location = New System.Drawing.Point(295, 661)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(93, 25)
        Me.btnHide.TabIndex = 11
        Me.btnHide.Text = "Hide Chart"
        Me.btnHide.UseVisualStyleBackColor = False
        Me.btnHide.Visible = False
        '
        'OFD1
        '
        Me.OFD1.Filter = """txt files("".txt)|*.txt|All Files(*.*|*.*"""
        Me.OFD1.Title = "File Open"
        '
        'SFD1
        '
        Me.SFD1.FileName = "Test.txt"
        Me.SFD1.Filter = """txt files("".txt)|*.txt|All Files(*.*|*.*"""
        '
        'PDG1
        '
        Me.PDG1.UseEXDialog = True
        '
        'Grid2
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle31
        Me.Grid2.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.NullValue = Nothing
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.Grid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid2.DefaultCellStyle = DataGridViewCellStyle33
        Me.Grid2.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid2.Location = New System.Drawing.Point(316, 208)
        Me.Grid2.Name = "Grid2"
        Me.Grid2.ReadOnly = True
        Me.Grid2.RowHeadersVisible = False
        Me.Grid2.RowHeadersWidth = 40
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid2.RowsDefaultCellStyle = DataGridViewCellStyle34
        Me.Grid2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid2.Size = New System.Drawing.Size(84, 44)
        Me.Grid2.TabIndex = 258
        Me.Grid2.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn1.HeaderText = "Stn Number"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn2.HeaderText = "Ex. Versines"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'lblN6
        '
        Me.lblN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN6.ForeColor = System.Drawing.Color.Maroon
        Me.lblN6.Location = New System.Drawing.Point(19, 510)
        Me.lblN6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN6.Name = "lblN6"
        Me.lblN6.Size = New System.Drawing.Size(302, 20)
        Me.lblN6.TabIndex = 259
        Me.lblN6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN6.Visible = False
        '
        'lblTime
        '
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTime.Location = New System.Drawing.Point(656, 37)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(100, 35)
        Me.lblTime.TabIndex = 262
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'txtV
        '
        Me.txtV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV.Location = New System.Drawing.Point(661, 75)
        Me.txtV.Name = "txtV"
        Me.txtV.Size = New System.Drawing.Size(40, 20)
        Me.txtV.TabIndex = 263
        Me.txtV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV.Visible = False
        '
        'Grid1
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle37
        Me.Grid1.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.NullValue = Nothing
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column5, Me.Column6})
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid1.DefaultCellStyle = DataGridViewCellStyle39
        Me.Grid1.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid1.Location = New System.Drawing.Point(340, 207)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.RowHeadersWidth = 40
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid1.RowsDefaultCellStyle = DataGridViewCellStyle40
        Me.Grid1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid1.Size = New System.Drawing.Size(111, 44)
        Me.Grid1.TabIndex = 264
        Me.Grid1.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.NullValue = Nothing
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn3.HeaderText = "Stn No."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Width = 40
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn4.HeaderText = "Ex. Versines"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'Column5
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.Color.Black
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle43
        Me.Column5.HeaderText = "Prop Versines"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 70
        '
        'Column6
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.Color.Black
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle44
        Me.Column6.HeaderText = "Slews"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 90
        '
        'btnShow1
        '
        Me.btnShow1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnShow1.Enabled = False
        Me.btnShow1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow1.Location = New System.Drawing.Point(251, 627)
        Me.btnShow1.Name = "btnShow1"
        Me.btnShow1.Size = New System.Drawing.Size(134, 25)
        Me.btnShow1.TabIndex = 265
        Me.btnShow1.Text = "Show Ve,Vp Chart"
        Me.btnShow1.UseVisualStyleBackColor = False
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
        Me.Chart1.Location = New System.Drawing.Point(336, 258)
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
        Me.Chart1.TabIndex = 268
        Me.Chart1.Text = "Chart1"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title1"
        Title1.Text = "Versine and Slew Diagram"
        Me.Chart1.Titles.Add(Title1)
        Me.Chart1.Visible = False
        '
        'Form2
        '
        Me.AcceptButton = Me.btnCompute
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(796, 746)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.btnShow1)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.txtV)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblN6)
        Me.Controls.Add(Me.Grid2)
        Me.Controls.Add(Me.btnVeShow)
        Me.Controls.Add(Me.btnGR1)
        Me.Controls.Add(Me.btnHide)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.btnNeed)
        Me.Controls.Add(Me.btnVeHide)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnGR2)
        Me.Controls.Add(Me.btnFI1)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnCompute)
        Me.Controls.Add(Me.txtNum)
        Me.Controls.Add(Me.txtVar)
        Me.Controls.Add(Me.txtSpeed)
        Me.Controls.Add(Me.lblNum)
        Me.Controls.Add(Me.lblSpeed)
        Me.Controls.Add(Me.lblCum5)
        Me.Controls.Add(Me.lblCum7)
        Me.Controls.Add(Me.lblCum6)
        Me.Controls.Add(Me.lblCum4)
        Me.Controls.Add(Me.lblCum3)
        Me.Controls.Add(Me.lblCum2)
        Me.Controls.Add(Me.lblCum1)
        Me.Controls.Add(Me.txtNPasses)
        Me.Controls.Add(Me.txtAdmSlew)
        Me.Controls.Add(Me.lblN10)
        Me.Controls.Add(Me.txtTotslew)
        Me.Controls.Add(Me.lblN9)
        Me.Controls.Add(Me.lblN8)
        Me.Controls.Add(Me.lblN7)
        Me.Controls.Add(Me.txtFI2)
        Me.Controls.Add(Me.txtFI1)
        Me.Controls.Add(Me.lblN5)
        Me.Controls.Add(Me.lblN4)
        Me.Controls.Add(Me.txtMinSlew)
        Me.Controls.Add(Me.txtStn2)
        Me.Controls.Add(Me.txtMaxSlew)
        Me.Controls.Add(Me.txtStn1)
        Me.Controls.Add(Me.lblN3)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.txtV5)
        Me.Controls.Add(Me.txtV4)
        Me.Controls.Add(Me.txtV3)
        Me.Controls.Add(Me.txtV2)
        Me.Controls.Add(Me.txtV1)
        Me.Controls.Add(Me.lblV1)
        Me.Controls.Add(Me.txtN5)
        Me.Controls.Add(Me.txtN4)
        Me.Controls.Add(Me.txtN3)
        Me.Controls.Add(Me.txtN2)
        Me.Controls.Add(Me.txtN1)
        Me.Controls.Add(Me.lblN1)
        Me.Controls.Add(Me.btnNB)
        Me.Controls.Add(Me.txtNB)
        Me.Controls.Add(Me.lblNB)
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
        Me.Controls.Add(Me.txtSL)
        Me.Controls.Add(Me.lblOB)
        Me.Controls.Add(Me.btnGO)
        Me.Controls.Add(Me.txtO)
        Me.Controls.Add(Me.lblO)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.txtL1)
        Me.Controls.Add(Me.txtL)
        Me.Controls.Add(Me.lblL)
        Me.Controls.Add(Me.txtFI)
        Me.Controls.Add(Me.btnFI)
        Me.Controls.Add(Me.lblL1)
        Me.Controls.Add(Me.lblTr)
        Me.Controls.Add(Me.btnNext1)
        Me.Controls.Add(Me.txtK9)
        Me.Controls.Add(Me.lblK9)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.txtK)
        Me.Controls.Add(Me.txtZ2)
        Me.Controls.Add(Me.txtZ1)
        Me.Controls.Add(Me.lblK)
        Me.Controls.Add(Me.lblZ2)
        Me.Controls.Add(Me.lblZ1)
        Me.Name = "Form2"
        Me.Text = "Data Entry for Simple curves"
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
End Class
