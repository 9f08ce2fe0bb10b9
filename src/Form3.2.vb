''' <summary>
''' Collects one reading per consecutive station and lets the user correct and save them. The start
''' station comes from Form2 or Form6, depending on which option is checked on Form1. Next adds each
''' reading to sngV and the grid. End switches to edit mode, where typing a station number recalls
''' its stored value and Edit overwrites it. Over locks the input boxes, and Save writes the
''' readings to a text file and passes the file name back to the form that supplied the start
''' station.
''' </summary>
Public Class Form3
    Dim strFI As String

    Dim sngV(300) As Single

    ''' <summary>
    ''' intK counts the readings entered so far; the reading for station intK9 + j is kept in sngV(j
    ''' + 1), so index 0 is never filled.
    ''' </summary>
    Dim intK, intI As Integer

    Dim intK9, intK1 As Integer

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Form1.opt1.Checked Then
            intK9 = Form2.txtK9.Text
            txtK.Text = intK9
        End If

        If Form1.opt2.Checked Then
            intK9 = Form6.txtK9.Text
            txtK.Text = intK9
        End If

        intK = 0
        txtV.Text = ""
        txtV.Focus()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If txtK.Text = "" Then MsgBox("Enter station number to be edited", MsgBoxStyle.Exclamation, "Forgot to enter the station number!") : Exit Sub

        intK1 = Val(txtK.Text)

        ' Only stations already entered pass: with intK9 = 10 and intK = 3, stations 10 to 12 are
        ' accepted.
        If intK1 < intK9 OrElse intK1 - intK9 >= intK Then MsgBox("Station number is outside the entered readings", MsgBoxStyle.Exclamation, "Invalid station number!") : Exit Sub

        ' Station 12 with start 10 goes to sngV(3) but to grid row 2, because grid rows count from
        ' 0 and the array from 1.
        sngV(intK1 + 1 - intK9) = Val(txtV.Text)

        Grid2(1, intK1 - intK9).Value = Val(txtV.Text)

        txtV.Text = ""

        txtK.Focus()

        txtK.Text = ""
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        txtV.Text = ""

        txtK.Text = ""

        txtK.BackColor = Color.White

        txtK.ReadOnly = False

        btnEnd.Enabled = False

        btnNext.Enabled = False

        btnEdit.Enabled = True

        btnOver.Enabled = True

        txtK.Focus()

        txtV.Text = ""
    End Sub

    Private Sub btnOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOver.Click
        txtV.Text = ""

        txtK.Text = ""

        txtV.ReadOnly = True

        txtK.ReadOnly = True

        btnEdit.Enabled = False

        btnEdit.Enabled = False

        btnOver.Enabled = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Any error while saving is reported and this form stays open.
        On Error GoTo L0
        If SFD1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub

        strFI = SFD1.FileName

        FileOpen(1, strFI, OpenMode.Output)

        ' Writes one value per line in entry order, and nothing when no readings were entered.
        For intI = 1 To intK
            Print(1, TAB(1), sngV(intI))
        Next intI

        FileClose()
        If Form1.opt1.Checked Then
            Form2.txtFI.Text = strFI
            Form2.btnFI.Enabled = False
            Form2.btnFI.Visible = True
            Form2.txtFI.Visible = True
            Form2.btnVeShow.Visible = True
        End If

        If Form1.opt2.Checked Then
            Form6.txtFI.Text = strFI
            Form6.btnFI.Enabled = False
            Form6.btnFI.Visible = True
            Form6.txtFI.Visible = True
            Form6.btnVeShow.Visible = True
        End If
        FileClose()
        Exit Sub
L0:
        FileClose()
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Save failed")
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        sngV(intK + 1) = Val(txtV.Text)

        Grid2.Rows.Add(intK9 + intK, sngV(intK + 1))

        intK = intK + 1

        ' Implicit conversion makes this a numeric addition, so the station number advances by
        ' one; the change also fires txtK_TextChanged before txtV is cleared below.
        txtK.Text = txtK.Text + 1

        txtV.Text = ""

        txtV.Focus()
    End Sub

    Private Sub txtK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtK.TextChanged
        intK1 = Val(txtK.Text)

        ' Keeps the index inside the array; a station in range that has no reading yet shows 0.
        If intK1 + 1 - intK9 < 0 OrElse intK1 + 1 - intK9 > UBound(sngV) Then Exit Sub

        txtV.Text = sngV(intK1 + 1 - intK9)

    End Sub
End Class
