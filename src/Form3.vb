''' <summary>
''' Collects one reading per station in sequence, lets earlier readings be corrected, and saves them
''' to a text file. The first station number comes from Form2 or Form6, depending on which option is
''' checked on Form1. Readings go into sngV starting at index 1, so station intK9 + n - 1 is stored
''' at sngV(n). intK counts the readings entered, and Grid2 has one row per reading. btnEnd switches
''' from entry to editing, and btnOver locks both modes.
''' </summary>
Public Class Form3
    Dim strFI As String
    Dim sngV(300) As Single
    Dim intK As Integer
    Dim intI As Integer
    Dim intK9 As Integer
    Dim intK1 As Integer
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Form1.opt1.Checked Then
            intK9 = Form2.txtK9.Text
            txtK.Text = intK9
        End If
        If Form1.opt2.Checked Then
            intK9 = Form6.txtK9.Text
            txtK.Text = intK9

        End If

        ' Setting txtK above raised TextChanged, which filled txtV from sngV, so txtV is cleared
        ' afterwards.
        intK = 0

        txtV.Text = ""
        txtV.Focus()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If txtK.Text = "" Then
            MsgBox("Enter station number to be edited", MsgBoxStyle.Exclamation, "Forgot to enter the station number!")
            Exit Sub
        End If

        intK1 = Val(txtK.Text)
        ' The station must lie between intK9 and intK9 + 299. With intK9 = 10, stations 10 to 309
        ' are accepted.
        If intK1 < intK9 Or intK1 - intK9 >= UBound(sngV) Then
            MsgBox("Station number is out of range", MsgBoxStyle.Exclamation, "Invalid station number!")
            Exit Sub
        End If
        ' The +1 offset skips sngV(0), matching btnNext. With intK9 = 10, station 12 goes to
        ' sngV(3).
        sngV(intK1 + 1 - intK9) = Val(txtV.Text)
        ' Only rows already added by btnNext exist in Grid2, which holds rows 0 to intK - 1.
        ' Station 12 with intK9 = 10 is row 2.
        If intK1 - intK9 < intK Then
            Grid2.Item(1, intK1 - intK9).Value = Val(txtV.Text)
        End If

        txtV.Text = ""
        txtK.Focus()
        txtK.Text = ""

    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        txtV.Text = ""
        txtK.Text = ""

        txtK.BackColor = Color.White
        txtK.ReadOnly = False

        ' Entry ends here: txtK becomes editable and only Edit and Over stay usable.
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

        ' Both text boxes are locked, so no further entry or edits can be made.
        txtV.ReadOnly = True
        txtK.ReadOnly = True
        btnEdit.Enabled = False
        btnEdit.Enabled = False
        btnOver.Enabled = False


    End Sub

    ''' <summary>
    ''' Only sngV(1) to sngV(intK) are written, one per line, so edits past the last entered station
    ''' are not saved. Any error is reported and the form stays open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo L0

        If SFD1.ShowDialog() <> DialogResult.OK Then Exit Sub

        strFI = SFD1.FileName

        ' File number 1 is the handle used by Print and FileClose below.
        FileOpen(1, strFI, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        For intI = 1 To intK
            Print(1, TAB(1), sngV(intI))
        Next intI

        FileClose()

        ' The saved path goes to whichever of Form2 or Form6 supplied intK9 in Form3_Load.
        If Form1.opt1.Checked Then
            Form2.txtFI.Text = strFI
            Form2.btnFI.Enabled = False
            Form2.btnFI.Visible = True
            Form2.txtFI.Visible = True
            Form2.btnVeShow.Visible = True
            Form2.btnVeShow.Enabled = True
            Form2.btnNeed.Enabled = True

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
        MsgBox("The readings could not be saved: " & Err.Description, MsgBoxStyle.Exclamation, "Save failed!")
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' sngV(0) is unused, so at most 300 readings fit, in sngV(1) to sngV(300).
        If intK >= UBound(sngV) Then
            MsgBox("No more readings can be entered", MsgBoxStyle.Exclamation, "Reading limit reached!")
            Exit Sub
        End If
        sngV(intK + 1) = Val(txtV.Text)

        ' The station for this row is intK9 + intK, read before intK is incremented.
        Grid2.Rows.Add(intK9 + intK, sngV(intK + 1))

        intK = intK + 1

        txtK.Text = CDbl(txtK.Text) + 1
        ' Changing txtK above raised TextChanged, which loaded the stored value for the next
        ' station, so txtV is cleared again.
        txtV.Text = ""
        txtV.Focus()


    End Sub


    Private Sub txtK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtK.TextChanged
        intK1 = Val(txtK.Text)
        ' This shows the stored reading for the typed station. With intK9 = 10, typing 12 shows
        ' sngV(3), and an out-of-range station clears txtV.
        If intK1 + 1 - intK9 >= 0 And intK1 + 1 - intK9 <= UBound(sngV) Then
            txtV.Text = sngV(intK1 + 1 - intK9)
        Else
            txtV.Text = ""
        End If

    End Sub

End Class
