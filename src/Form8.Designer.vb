<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form8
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblZ1 = New System.Windows.Forms.Label()
        Me.txtZ1 = New System.Windows.Forms.TextBox()
        Me.lblZ2 = New System.Windows.Forms.Label()
        Me.txtZ2 = New System.Windows.Forms.TextBox()
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.opt1 = New System.Windows.Forms.RadioButton()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnFI1 = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblN4 = New System.Windows.Forms.Label()
        Me.txtFI1 = New System.Windows.Forms.TextBox()
        Me.SFD1 = New System.Windows.Forms.SaveFileDialog()
        Me.GB1.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Maroon
        Me.lblTitle.Location = New System.Drawing.Point(20, 10)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(500, 25)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Slews for 3 point Lining Tamping"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZ1
        '
        Me.lblZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZ1.Location = New System.Drawing.Point(20, 48)
        Me.lblZ1.Name = "lblZ1"
        Me.lblZ1.Size = New System.Drawing.Size(110, 20)
        Me.lblZ1.TabIndex = 1
        Me.lblZ1.Text = "P. Way Section"
        '
        'txtZ1
        '
        Me.txtZ1.BackColor = System.Drawing.SystemColors.Control
        Me.txtZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZ1.Location = New System.Drawing.Point(135, 46)
        Me.txtZ1.Name = "txtZ1"
        Me.txtZ1.ReadOnly = True
        Me.txtZ1.Size = New System.Drawing.Size(120, 20)
        Me.txtZ1.TabIndex = 2
        '
        'lblZ2
        '
        Me.lblZ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZ2.Location = New System.Drawing.Point(275, 48)
        Me.lblZ2.Name = "lblZ2"
        Me.lblZ2.Size = New System.Drawing.Size(80, 20)
        Me.lblZ2.TabIndex = 3
        Me.lblZ2.Text = "Curve No."
        '
        'txtZ2
        '
        Me.txtZ2.BackColor = System.Drawing.SystemColors.Control
        Me.txtZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZ2.Location = New System.Drawing.Point(360, 46)
        Me.txtZ2.Name = "txtZ2"
        Me.txtZ2.ReadOnly = True
        Me.txtZ2.Size = New System.Drawing.Size(80, 20)
        Me.txtZ2.TabIndex = 4
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.opt1)
        Me.GB1.Controls.Add(Me.opt2)
        Me.GB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(20, 80)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(200, 75)
        Me.GB1.TabIndex = 5
        Me.GB1.TabStop = False
        Me.GB1.Text = "Interval of Slews"
        '
        'opt1
        '
        Me.opt1.Location = New System.Drawing.Point(15, 22)
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(100, 20)
        Me.opt1.TabIndex = 0
        Me.opt1.Text = "1.2 m"
        '
        'opt2
        '
        Me.opt2.Location = New System.Drawing.Point(15, 46)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(100, 20)
        Me.opt2.TabIndex = 1
        Me.opt2.Text = "1.3 m"
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.Grid1.Location = New System.Drawing.Point(240, 80)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid1.Size = New System.Drawing.Size(300, 420)
        Me.Grid1.TabIndex = 6
        '
        'Column1
        '
        Me.Column1.HeaderText = "Point No."
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.HeaderText = "Distance (m)"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.HeaderText = "Station"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 70
        '
        'Column4
        '
        Me.Column4.HeaderText = "Slew (mm)"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 70
        '
        'btnFI1
        '
        Me.btnFI1.Enabled = False
        Me.btnFI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFI1.Location = New System.Drawing.Point(20, 170)
        Me.btnFI1.Name = "btnFI1"
        Me.btnFI1.Size = New System.Drawing.Size(120, 30)
        Me.btnFI1.TabIndex = 7
        Me.btnFI1.Text = "Copy to a File"
        Me.btnFI1.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(20, 210)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(120, 30)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblN4
        '
        Me.lblN4.Location = New System.Drawing.Point(20, 255)
        Me.lblN4.Name = "lblN4"
        Me.lblN4.Size = New System.Drawing.Size(200, 16)
        Me.lblN4.TabIndex = 9
        Me.lblN4.Text = "Slews copied to the file"
        Me.lblN4.Visible = False
        '
        'txtFI1
        '
        Me.txtFI1.BackColor = System.Drawing.SystemColors.Control
        Me.txtFI1.Location = New System.Drawing.Point(20, 275)
        Me.txtFI1.Name = "txtFI1"
        Me.txtFI1.ReadOnly = True
        Me.txtFI1.Size = New System.Drawing.Size(200, 20)
        Me.txtFI1.TabIndex = 10
        Me.txtFI1.Visible = False
        '
        'SFD1
        '
        Me.SFD1.FileName = "Tamping.txt"
        Me.SFD1.Filter = """txt files("".txt)|*.txt|All Files(*.*|*.*"""
        '
        'Form8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 520)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblZ1)
        Me.Controls.Add(Me.txtZ1)
        Me.Controls.Add(Me.lblZ2)
        Me.Controls.Add(Me.txtZ2)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.btnFI1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblN4)
        Me.Controls.Add(Me.txtFI1)
        Me.Name = "Form8"
        Me.Text = "Slews at 1.2/1.3 m interval"
        Me.GB1.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblZ1 As System.Windows.Forms.Label
    Friend WithEvents txtZ1 As System.Windows.Forms.TextBox
    Friend WithEvents lblZ2 As System.Windows.Forms.Label
    Friend WithEvents txtZ2 As System.Windows.Forms.TextBox
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnFI1 As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblN4 As System.Windows.Forms.Label
    Friend WithEvents txtFI1 As System.Windows.Forms.TextBox
    Friend WithEvents SFD1 As System.Windows.Forms.SaveFileDialog
End Class
