<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.btnNext1 = New System.Windows.Forms.Button()
        Me.txtFI = New System.Windows.Forms.TextBox()
        Me.btnFI = New System.Windows.Forms.Button()
        Me.txtK9 = New System.Windows.Forms.TextBox()
        Me.lblK9 = New System.Windows.Forms.Label()
        Me.txtK = New System.Windows.Forms.TextBox()
        Me.txtZ2 = New System.Windows.Forms.TextBox()
        Me.txtZ1 = New System.Windows.Forms.TextBox()
        Me.lblK = New System.Windows.Forms.Label()
        Me.lblZ2 = New System.Windows.Forms.Label()
        Me.lblZ1 = New System.Windows.Forms.Label()
        Me.Chk1 = New System.Windows.Forms.CheckBox()
        Me.lblDesignType = New System.Windows.Forms.Label()
        Me.GB2 = New System.Windows.Forms.GroupBox()
        Me.txtL = New System.Windows.Forms.TextBox()
        Me.lblL = New System.Windows.Forms.Label()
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
        Me.lblN = New System.Windows.Forms.Label()
        Me.lblN1 = New System.Windows.Forms.Label()
        Me.txtV1 = New System.Windows.Forms.TextBox()
        Me.lblV1 = New System.Windows.Forms.Label()
        Me.txtTotslew = New System.Windows.Forms.TextBox()
        Me.lblN9 = New System.Windows.Forms.Label()
        Me.lblN8 = New System.Windows.Forms.Label()
        Me.lblN7 = New System.Windows.Forms.Label()
        Me.txtFI2 = New System.Windows.Forms.TextBox()
        Me.txtFI1 = New System.Windows.Forms.TextBox()
        Me.lblN5 = New System.Windows.Forms.Label()
        Me.lblN4 = New System.Windows.Forms.Label()
        Me.txtMinSlew = New System.Windows.Forms.TextBox()
        Me.txtStn2 = New System.Windows.Forms.TextBox()
        Me.txtMaxSlew = New System.Windows.Forms.TextBox()
        Me.txtStn1 = New System.Windows.Forms.TextBox()
        Me.lblN3 = New System.Windows.Forms.Label()
        Me.lblN2 = New System.Windows.Forms.Label()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.btnVeShow = New System.Windows.Forms.Button()
        Me.btnGR1 = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnFI1 = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnCompute = New System.Windows.Forms.Button()
        Me.btnVeHide = New System.Windows.Forms.Button()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.btnGR2 = New System.Windows.Forms.Button()
        Me.Grid2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OFD1 = New System.Windows.Forms.OpenFileDialog()
        Me.PDG1 = New System.Windows.Forms.PrintDialog()
        Me.SFD1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.lblN6 = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtV = New System.Windows.Forms.TextBox()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GB2.SuspendLayout()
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
        Me.lblTitle.Location = New System.Drawing.Point(16, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(731, 26)
        Me.lblTitle.TabIndex = 181
        Me.lblTitle.Text = "Redesign Curve by Realignment- Program by R.K.Sample"
        '
        'btnNext1
        '
        Me.btnNext1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnNext1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext1.Location = New System.Drawing.Point(169, 110)
        Me.btnNext1.Name = "btnNext1"
        Me.btnNext1.Size = New System.Drawing.Size(47, 24)
        Me.btnNext1.TabIndex = 3
        Me.btnNext1.Text = "&Next"
        Me.btnNext1.UseVisualStyleBackColor = False
        '
        'txtFI
        '
        Me.txtFI.BackColor = System.Drawing.SystemColors.Control
        Me.txtFI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFI.Location = New System.Drawing.Point(136, 161)
        Me.txtFI.Name = "txtFI"
        Me.txtFI.ReadOnly = True
        Me.txtFI.Size = New System.Drawing.Size(273, 22)
        Me.txtFI.TabIndex = 180
        Me.txtFI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnFI
        '
        Me.btnFI.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFI.Location = New System.Drawing.Point(21, 153)
        Me.btnFI.Name = "btnFI"
        Me.btnFI.Size = New System.Drawing.Size(109, 44)
        Me.btnFI.TabIndex = 4
        Me.btnFI.Text = "Browse For Input File"
        Me.btnFI.UseVisualStyleBackColor = False
        '
        'txtK9
        '
        Me.txtK9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtK9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtK9.Location = New System.Drawing.Point(116, 110)
        Me.txtK9.Name = "txtK9"
        Me.txtK9.Size = New System.Drawing.Size(47, 22)
        Me.txtK9.TabIndex = 2
        Me.txtK9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblK9
        '
        Me.lblK9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK9.Location = New System.Drawing.Point(7, 100)
        Me.lblK9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblK9.Name = "lblK9"
        Me.lblK9.Size = New System.Drawing.Size(108, 41)
        Me.lblK9.TabIndex = 178
        Me.lblK9.Text = "Station No. of First Station"
        Me.lblK9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtK
        '
        Me.txtK.BackColor = System.Drawing.SystemColors.Control
        Me.txtK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtK.Location = New System.Drawing.Point(609, 55)
        Me.txtK.Name = "txtK"
        Me.txtK.ReadOnly = True
        Me.txtK.Size = New System.Drawing.Size(52, 22)
        Me.txtK.TabIndex = 177
        Me.txtK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtK.Visible = False
        '
        'txtZ2
        '
        Me.txtZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZ2.Location = New System.Drawing.Point(379, 53)
        Me.txtZ2.Name = "txtZ2"
        Me.txtZ2.Size = New System.Drawing.Size(78, 22)
        Me.txtZ2.TabIndex = 1
        Me.txtZ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZ1
        '
        Me.txtZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZ1.Location = New System.Drawing.Point(138, 53)
        Me.txtZ1.Name = "txtZ1"
        Me.txtZ1.Size = New System.Drawing.Size(138, 22)
        Me.txtZ1.TabIndex = 0
        Me.txtZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblK
        '
        Me.lblK.AutoSize = True
        Me.lblK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK.Location = New System.Drawing.Point(463, 56)
        Me.lblK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(139, 16)
        Me.lblK.TabIndex = 174
        Me.lblK.Text = "Number of Stations"
        Me.lblK.Visible = False
        '
        'lblZ2
        '
        Me.lblZ2.AutoSize = True
        Me.lblZ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZ2.Location = New System.Drawing.Point(296, 55)
        Me.lblZ2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZ2.Name = "lblZ2"
        Me.lblZ2.Size = New System.Drawing.Size(76, 16)
        Me.lblZ2.TabIndex = 172
        Me.lblZ2.Text = "Curve No."
        '
        'lblZ1
        '
        Me.lblZ1.AutoSize = True
        Me.lblZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZ1.Location = New System.Drawing.Point(18, 49)
        Me.lblZ1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZ1.Name = "lblZ1"
        Me.lblZ1.Size = New System.Drawing.Size(113, 16)
        Me.lblZ1.TabIndex = 170
        Me.lblZ1.Text = "P. Way Section"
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
        'lblDesignType
        '
        Me.lblDesignType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesignType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignType.ForeColor = System.Drawing.Color.Red
        Me.lblDesignType.Location = New System.Drawing.Point(525, 278)
        Me.lblDesignType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDesignType.Name = "lblDesignType"
        Me.lblDesignType.Size = New System.Drawing.Size(207, 75)
        Me.lblDesignType.TabIndex = 185
        Me.lblDesignType.Text = "The Curve is designed as true circular curve with equal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cubic Parabola Transitions at the two e" & _
    "nds."
        Me.lblDesignType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB2
        '
        Me.GB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GB2.Controls.Add(Me.Chk1)
        Me.GB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB2.Location = New System.Drawing.Point(21, 250)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(210, 54)
        Me.GB2.TabIndex = 6
        Me.GB2.TabStop = False
        Me.GB2.Text = "Are Obligatory Points there?"
        '
        'txtL
        '
        Me.txtL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL.Location = New System.Drawing.Point(292, 210)
        Me.txtL.Name = "txtL"
        Me.txtL.Size = New System.Drawing.Size(47, 22)
        Me.txtL.TabIndex = 5
        Me.txtL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblL
        '
        Me.lblL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL.Location = New System.Drawing.Point(7, 212)
        Me.lblL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL.Name = "lblL"
        Me.lblL.Size = New System.Drawing.Size(278, 18)
        Me.lblL.TabIndex = 183
        Me.lblL.Text = "New Transition length in Station Units"
        Me.lblL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnGO
        '
        Me.btnGO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGO.Location = New System.Drawing.Point(204, 313)
        Me.btnGO.Name = "btnGO"
        Me.btnGO.Size = New System.Drawing.Size(47, 32)
        Me.btnGO.TabIndex = 200
        Me.btnGO.Text = "&GO"
        Me.btnGO.UseVisualStyleBackColor = False
        Me.btnGO.Visible = False
        '
        'txtO
        '
        Me.txtO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtO.Location = New System.Drawing.Point(151, 318)
        Me.txtO.Name = "txtO"
        Me.txtO.Size = New System.Drawing.Size(47, 21)
        Me.txtO.TabIndex = 7
        Me.txtO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtO.Visible = False
        '
        'lblO
        '
        Me.lblO.AutoSize = True
        Me.lblO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblO.Location = New System.Drawing.Point(58, 321)
        Me.lblO.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblO.Name = "lblO"
        Me.lblO.Size = New System.Drawing.Size(82, 16)
        Me.lblO.TabIndex = 198
        Me.lblO.Text = "Numbers ?"
        Me.lblO.Visible = False
        '
        'txtSL5
        '
        Me.txtSL5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL5.Location = New System.Drawing.Point(363, 383)
        Me.txtSL5.Name = "txtSL5"
        Me.txtSL5.Size = New System.Drawing.Size(47, 21)
        Me.txtSL5.TabIndex = 17
        Me.txtSL5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL5.Visible = False
        '
        'txtSL4
        '
        Me.txtSL4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL4.Location = New System.Drawing.Point(310, 383)
        Me.txtSL4.Name = "txtSL4"
        Me.txtSL4.Size = New System.Drawing.Size(47, 21)
        Me.txtSL4.TabIndex = 16
        Me.txtSL4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL4.Visible = False
        '
        'txtSL3
        '
        Me.txtSL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL3.Location = New System.Drawing.Point(257, 383)
        Me.txtSL3.Name = "txtSL3"
        Me.txtSL3.Size = New System.Drawing.Size(47, 21)
        Me.txtSL3.TabIndex = 15
        Me.txtSL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL3.Visible = False
        '
        'txtSL2
        '
        Me.txtSL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL2.Location = New System.Drawing.Point(204, 383)
        Me.txtSL2.Name = "txtSL2"
        Me.txtSL2.Size = New System.Drawing.Size(47, 21)
        Me.txtSL2.TabIndex = 14
        Me.txtSL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL2.Visible = False
        '
        'txtSL1
        '
        Me.txtSL1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL1.Location = New System.Drawing.Point(151, 383)
        Me.txtSL1.Name = "txtSL1"
        Me.txtSL1.Size = New System.Drawing.Size(47, 21)
        Me.txtSL1.TabIndex = 13
        Me.txtSL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSL1.Visible = False
        '
        'txtOB5
        '
        Me.txtOB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB5.Location = New System.Drawing.Point(363, 350)
        Me.txtOB5.Name = "txtOB5"
        Me.txtOB5.Size = New System.Drawing.Size(47, 21)
        Me.txtOB5.TabIndex = 12
        Me.txtOB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB5.Visible = False
        '
        'txtOB4
        '
        Me.txtOB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB4.Location = New System.Drawing.Point(310, 353)
        Me.txtOB4.Name = "txtOB4"
        Me.txtOB4.Size = New System.Drawing.Size(47, 21)
        Me.txtOB4.TabIndex = 11
        Me.txtOB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB4.Visible = False
        '
        'txtOB3
        '
        Me.txtOB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB3.Location = New System.Drawing.Point(257, 353)
        Me.txtOB3.Name = "txtOB3"
        Me.txtOB3.Size = New System.Drawing.Size(47, 21)
        Me.txtOB3.TabIndex = 10
        Me.txtOB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB3.Visible = False
        '
        'txtOB2
        '
        Me.txtOB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB2.Location = New System.Drawing.Point(204, 353)
        Me.txtOB2.Name = "txtOB2"
        Me.txtOB2.Size = New System.Drawing.Size(47, 21)
        Me.txtOB2.TabIndex = 9
        Me.txtOB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB2.Visible = False
        '
        'txtOB1
        '
        Me.txtOB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOB1.Location = New System.Drawing.Point(151, 353)
        Me.txtOB1.Name = "txtOB1"
        Me.txtOB1.Size = New System.Drawing.Size(47, 21)
        Me.txtOB1.TabIndex = 8
        Me.txtOB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOB1.Visible = False
        '
        'txtSL
        '
        Me.txtSL.AutoSize = True
        Me.txtSL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL.Location = New System.Drawing.Point(5, 383)
        Me.txtSL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtSL.Name = "txtSL"
        Me.txtSL.Size = New System.Drawing.Size(139, 16)
        Me.txtSL.TabIndex = 187
        Me.txtSL.Text = "Permissible Slew ?"
        Me.txtSL.Visible = False
        '
        'lblOB
        '
        Me.lblOB.AutoSize = True
        Me.lblOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOB.Location = New System.Drawing.Point(8, 356)
        Me.lblOB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOB.Name = "lblOB"
        Me.lblOB.Size = New System.Drawing.Size(134, 16)
        Me.lblOB.TabIndex = 186
        Me.lblOB.Text = "Station Numbers ?"
        Me.lblOB.Visible = False
        '
        'lblN
        '
        Me.lblN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN.Location = New System.Drawing.Point(445, 565)
        Me.lblN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN.Name = "lblN"
        Me.lblN.Size = New System.Drawing.Size(52, 19)
        Me.lblN.TabIndex = 218
        Me.lblN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN.Visible = False
        '
        'lblN1
        '
        Me.lblN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN1.Location = New System.Drawing.Point(22, 560)
        Me.lblN1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN1.Name = "lblN1"
        Me.lblN1.Size = New System.Drawing.Size(415, 29)
        Me.lblN1.TabIndex = 217
        Me.lblN1.Text = "Max Statin to Station Versine Variation in Circular portion"
        Me.lblN1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblN1.Visible = False
        '
        'txtV1
        '
        Me.txtV1.BackColor = System.Drawing.SystemColors.Control
        Me.txtV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV1.Location = New System.Drawing.Point(450, 532)
        Me.txtV1.Name = "txtV1"
        Me.txtV1.ReadOnly = True
        Me.txtV1.Size = New System.Drawing.Size(47, 21)
        Me.txtV1.TabIndex = 216
        Me.txtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV1.Visible = False
        '
        'lblV1
        '
        Me.lblV1.AutoSize = True
        Me.lblV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV1.Location = New System.Drawing.Point(316, 535)
        Me.lblV1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV1.Name = "lblV1"
        Me.lblV1.Size = New System.Drawing.Size(127, 15)
        Me.lblV1.TabIndex = 215
        Me.lblV1.Text = "Calculated Versine"
        Me.lblV1.Visible = False
        '
        'txtTotslew
        '
        Me.txtTotslew.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotslew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotslew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotslew.Location = New System.Drawing.Point(222, 531)
        Me.txtTotslew.Name = "txtTotslew"
        Me.txtTotslew.ReadOnly = True
        Me.txtTotslew.Size = New System.Drawing.Size(67, 21)
        Me.txtTotslew.TabIndex = 214
        Me.txtTotslew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTotslew.Visible = False
        '
        'lblN9
        '
        Me.lblN9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN9.Location = New System.Drawing.Point(14, 531)
        Me.lblN9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN9.Name = "lblN9"
        Me.lblN9.Size = New System.Drawing.Size(201, 24)
        Me.lblN9.TabIndex = 213
        Me.lblN9.Text = "Max  Slewing Effort in mms                     "
        Me.lblN9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblN9.Visible = False
        '
        'lblN8
        '
        Me.lblN8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN8.Location = New System.Drawing.Point(368, 509)
        Me.lblN8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN8.Name = "lblN8"
        Me.lblN8.Size = New System.Drawing.Size(52, 22)
        Me.lblN8.TabIndex = 212
        Me.lblN8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN8.Visible = False
        '
        'lblN7
        '
        Me.lblN7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN7.Location = New System.Drawing.Point(2, 509)
        Me.lblN7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN7.Name = "lblN7"
        Me.lblN7.Size = New System.Drawing.Size(354, 29)
        Me.lblN7.TabIndex = 211
        Me.lblN7.Text = "Max Statin to Station Versine Variation in Circular portion"
        Me.lblN7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblN7.Visible = False
        '
        'txtFI2
        '
        Me.txtFI2.BackColor = System.Drawing.SystemColors.Control
        Me.txtFI2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFI2.Location = New System.Drawing.Point(233, 628)
        Me.txtFI2.Name = "txtFI2"
        Me.txtFI2.ReadOnly = True
        Me.txtFI2.Size = New System.Drawing.Size(264, 20)
        Me.txtFI2.TabIndex = 210
        Me.txtFI2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFI2.Visible = False
        '
        'txtFI1
        '
        Me.txtFI1.BackColor = System.Drawing.SystemColors.Control
        Me.txtFI1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFI1.Location = New System.Drawing.Point(233, 593)
        Me.txtFI1.Name = "txtFI1"
        Me.txtFI1.ReadOnly = True
        Me.txtFI1.Size = New System.Drawing.Size(264, 20)
        Me.txtFI1.TabIndex = 209
        Me.txtFI1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFI1.Visible = False
        '
        'lblN5
        '
        Me.lblN5.AutoSize = True
        Me.lblN5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN5.Location = New System.Drawing.Point(63, 628)
        Me.lblN5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN5.Name = "lblN5"
        Me.lblN5.Size = New System.Drawing.Size(158, 16)
        Me.lblN5.TabIndex = 208
        Me.lblN5.Text = "See Tamping Data in "
        Me.lblN5.Visible = False
        '
        'lblN4
        '
        Me.lblN4.AutoSize = True
        Me.lblN4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN4.Location = New System.Drawing.Point(63, 593)
        Me.lblN4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN4.Name = "lblN4"
        Me.lblN4.Size = New System.Drawing.Size(158, 16)
        Me.lblN4.TabIndex = 207
        Me.lblN4.Text = "See output Results in "
        Me.lblN4.Visible = False
        '
        'txtMinSlew
        '
        Me.txtMinSlew.BackColor = System.Drawing.SystemColors.Control
        Me.txtMinSlew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinSlew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinSlew.Location = New System.Drawing.Point(238, 475)
        Me.txtMinSlew.Name = "txtMinSlew"
        Me.txtMinSlew.ReadOnly = True
        Me.txtMinSlew.Size = New System.Drawing.Size(65, 21)
        Me.txtMinSlew.TabIndex = 206
        Me.txtMinSlew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMinSlew.Visible = False
        '
        'txtStn2
        '
        Me.txtStn2.BackColor = System.Drawing.SystemColors.Control
        Me.txtStn2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStn2.Location = New System.Drawing.Point(164, 475)
        Me.txtStn2.Name = "txtStn2"
        Me.txtStn2.ReadOnly = True
        Me.txtStn2.Size = New System.Drawing.Size(67, 21)
        Me.txtStn2.TabIndex = 205
        Me.txtStn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStn2.Visible = False
        '
        'txtMaxSlew
        '
        Me.txtMaxSlew.BackColor = System.Drawing.SystemColors.Control
        Me.txtMaxSlew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxSlew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxSlew.Location = New System.Drawing.Point(238, 445)
        Me.txtMaxSlew.Name = "txtMaxSlew"
        Me.txtMaxSlew.ReadOnly = True
        Me.txtMaxSlew.Size = New System.Drawing.Size(65, 21)
        Me.txtMaxSlew.TabIndex = 204
        Me.txtMaxSlew.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMaxSlew.Visible = False
        '
        'txtStn1
        '
        Me.txtStn1.BackColor = System.Drawing.SystemColors.Control
        Me.txtStn1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStn1.Location = New System.Drawing.Point(164, 445)
        Me.txtStn1.Name = "txtStn1"
        Me.txtStn1.ReadOnly = True
        Me.txtStn1.Size = New System.Drawing.Size(67, 21)
        Me.txtStn1.TabIndex = 203
        Me.txtStn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStn1.Visible = False
        '
        'lblN3
        '
        Me.lblN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN3.Location = New System.Drawing.Point(5, 445)
        Me.lblN3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN3.Name = "lblN3"
        Me.lblN3.Size = New System.Drawing.Size(158, 51)
        Me.lblN3.TabIndex = 202
        Me.lblN3.Text = "Max  outward Slew at                                     Max inward Slew at"
        Me.lblN3.Visible = False
        '
        'lblN2
        '
        Me.lblN2.AutoSize = True
        Me.lblN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN2.Location = New System.Drawing.Point(174, 417)
        Me.lblN2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN2.Name = "lblN2"
        Me.lblN2.Size = New System.Drawing.Size(111, 16)
        Me.lblN2.TabIndex = 201
        Me.lblN2.Text = "Stn No.     Slew"
        Me.lblN2.Visible = False
        '
        'btnShow
        '
        Me.btnShow.Enabled = False
        Me.btnShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.Location = New System.Drawing.Point(310, 656)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(88, 30)
        Me.btnShow.TabIndex = 21
        Me.btnShow.Text = "Show Chart"
        Me.btnShow.UseVisualStyleBackColor = True
        '
        'btnVeShow
        '
        Me.btnVeShow.Enabled = False
        Me.btnVeShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVeShow.Location = New System.Drawing.Point(17, 656)
        Me.btnVeShow.Name = "btnVeShow"
        Me.btnVeShow.Size = New System.Drawing.Size(123, 30)
        Me.btnVeShow.TabIndex = 225
        Me.btnVeShow.Text = "Show Ex Versines"
        Me.btnVeShow.UseVisualStyleBackColor = True
        '
        'btnGR1
        '
        Me.btnGR1.Enabled = False
        Me.btnGR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGR1.Location = New System.Drawing.Point(503, 656)
        Me.btnGR1.Name = "btnGR1"
        Me.btnGR1.Size = New System.Drawing.Size(99, 30)
        Me.btnGR1.TabIndex = 23
        Me.btnGR1.Text = "Show Results"
        Me.btnGR1.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(615, 656)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(56, 30)
        Me.btnClose.TabIndex = 27
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnFI1
        '
        Me.btnFI1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFI1.Enabled = False
        Me.btnFI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFI1.Location = New System.Drawing.Point(677, 656)
        Me.btnFI1.Name = "btnFI1"
        Me.btnFI1.Size = New System.Drawing.Size(106, 30)
        Me.btnFI1.TabIndex = 24
        Me.btnFI1.Text = "Copy to a File"
        Me.btnFI1.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(404, 656)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(93, 30)
        Me.btnPrint.TabIndex = 25
        Me.btnPrint.Text = "&Print Page"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(238, 656)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(66, 30)
        Me.btnReset.TabIndex = 26
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'btnCompute
        '
        Me.btnCompute.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCompute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompute.Location = New System.Drawing.Point(151, 656)
        Me.btnCompute.Name = "btnCompute"
        Me.btnCompute.Size = New System.Drawing.Size(81, 30)
        Me.btnCompute.TabIndex = 19
        Me.btnCompute.Text = "Compute"
        Me.btnCompute.UseVisualStyleBackColor = False
        '
        'btnVeHide
        '
        Me.btnVeHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnVeHide.Enabled = False
        Me.btnVeHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVeHide.Location = New System.Drawing.Point(16, 656)
        Me.btnVeHide.Name = "btnVeHide"
        Me.btnVeHide.Size = New System.Drawing.Size(124, 30)
        Me.btnVeHide.TabIndex = 18
        Me.btnVeHide.Text = "Hide Ex Versines"
        Me.btnVeHide.UseVisualStyleBackColor = False
        Me.btnVeHide.Visible = False
        '
        'btnHide
        '
        Me.btnHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnHide.Enabled = False
        Me.btnHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHide.Location = New System.Drawing.Point(310, 656)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(88, 30)
        Me.btnHide.TabIndex = 20
        Me.btnHide.Text = "Hide Chart"
        Me.btnHide.UseVisualStyleBackColor = False
        Me.btnHide.Visible = False
        '
        'btnGR2
        '
        Me.btnGR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGR2.Enabled = False
        Me.btnGR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGR2.Location = New System.Drawing.Point(503, 656)
        Me.btnGR2.Name = "btnGR2"
        Me.btnGR2.Size = New System.Drawing.Size(99, 30)
        Me.btnGR2.TabIndex = 22
        Me.btnGR2.Text = "Hide Results"
        Me.btnGR2.UseVisualStyleBackColor = False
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
        Me.Grid2.Location = New System.Drawing.Point(565, 100)
        Me.Grid2.Name = "Grid2"
        Me.Grid2.ReadOnly = True
        Me.Grid2.RowHeadersVisible = False
        Me.Grid2.RowHeadersWidth = 40
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid2.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Grid2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid2.Size = New System.Drawing.Size(84, 20)
        Me.Grid2.TabIndex = 260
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
        'OFD1
        '
        Me.OFD1.Filter = """txt files("".txt)|*.txt|All Files(*.*|*.*"""
        Me.OFD1.Title = "File Open"
        '
        'PDG1
        '
        Me.PDG1.UseEXDialog = True
        '
        'SFD1
        '
        Me.SFD1.FileName = "Test.txt"
        Me.SFD1.Filter = """txt files("".txt)|*.txt|All Files(*.*|*.*"""
        '
        'PrintDocument1
        '
        '
        'lblN6
        '
        Me.lblN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN6.ForeColor = System.Drawing.Color.Maroon
        Me.lblN6.Location = New System.Drawing.Point(223, 100)
        Me.lblN6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN6.Name = "lblN6"
        Me.lblN6.Size = New System.Drawing.Size(157, 37)
        Me.lblN6.TabIndex = 262
        Me.lblN6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN6.Visible = False
        '
        'lblTime
        '
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTime.Location = New System.Drawing.Point(676, 49)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(100, 35)
        Me.lblTime.TabIndex = 264
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'txtV
        '
        Me.txtV.BackColor = System.Drawing.SystemColors.Control
        Me.txtV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV.Location = New System.Drawing.Point(685, 101)
        Me.txtV.Name = "txtV"
        Me.txtV.ReadOnly = True
        Me.txtV.Size = New System.Drawing.Size(47, 21)
        Me.txtV.TabIndex = 265
        Me.txtV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV.Visible = False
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
        Me.Grid1.Location = New System.Drawing.Point(514, 101)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.RowHeadersWidth = 40
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid1.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.Grid1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid1.Size = New System.Drawing.Size(111, 44)
        Me.Grid1.TabIndex = 266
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
        Me.Chart1.Location = New System.Drawing.Point(398, 198)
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
        Me.Chart1.TabIndex = 269
        Me.Chart1.Text = "Chart1"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title1"
        Title1.Text = "Versine and Slew Diagram"
        Me.Chart1.Titles.Add(Title1)
        Me.Chart1.Visible = False
        '
        'Form4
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
        Me.Controls.Add(Me.txtV)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblN6)
        Me.Controls.Add(Me.Grid2)
        Me.Controls.Add(Me.btnGR2)
        Me.Controls.Add(Me.btnHide)
        Me.Controls.Add(Me.btnVeHide)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.btnVeShow)
        Me.Controls.Add(Me.btnGR1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnFI1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnCompute)
        Me.Controls.Add(Me.lblN)
        Me.Controls.Add(Me.lblN1)
        Me.Controls.Add(Me.txtV1)
        Me.Controls.Add(Me.lblV1)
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
        Me.Controls.Add(Me.lblN2)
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
        Me.Controls.Add(Me.txtSL)
        Me.Controls.Add(Me.lblOB)
        Me.Controls.Add(Me.lblDesignType)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.txtL)
        Me.Controls.Add(Me.lblL)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnNext1)
        Me.Controls.Add(Me.txtFI)
        Me.Controls.Add(Me.btnFI)
        Me.Controls.Add(Me.txtK9)
        Me.Controls.Add(Me.lblK9)
        Me.Controls.Add(Me.txtK)
        Me.Controls.Add(Me.txtZ2)
        Me.Controls.Add(Me.txtZ1)
        Me.Controls.Add(Me.lblK)
        Me.Controls.Add(Me.lblZ2)
        Me.Controls.Add(Me.lblZ1)
        Me.Name = "Form4"
        Me.Text = "Data Entry for a curve to be Redesigned"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GB2.ResumeLayout(False)
        Me.GB2.PerformLayout()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
