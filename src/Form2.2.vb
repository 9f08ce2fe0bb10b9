' Partial form class that drives a step-by-step data-entry screen by showing, hiding, clearing and
' enabling controls as the user answers each prompt. A count typed into txtO or txtNB is read with
' Val and capped at 5, and the matching number of input boxes is revealed. btnNext1 starts the
' flow, either by revealing the file picker or by handing the txtK9 value to Form3. The option
' buttons Opt1 to opt7 are enabled by btnNext1 and btnFI and disabled again when opt2 changes.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Private Sub Chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk1.CheckedChanged
        If Chk1.Checked Then
            lblO.Visible = True
            txtO.Visible = True
            btnGO.Visible = True

        Else
            ' Unchecking hides every obligatory-point control and clears its text, so checking
            ' again starts from empty boxes and btnGO reads 0 until a new count is typed.
            lblO.Visible = False
            txtO.Visible = False
            txtO.Text = ""
            txtSL.Visible = False
            btnGO.Visible = False
            lblOB.Visible = False
            txtOB1.Visible = False
            txtOB2.Visible = False
            txtOB3.Visible = False
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = False
            txtSL2.Visible = False
            txtSL3.Visible = False
            txtSL4.Visible = False
            txtSL5.Visible = False
            txtOB1.Text = ""
            txtOB2.Text = ""
            txtOB3.Text = ""
            txtOB4.Text = ""
            txtOB5.Text = ""
            txtSL1.Text = ""
            txtSL2.Text = ""
            txtSL3.Text = ""
            txtSL4.Text = ""
            txtSL5.Text = ""
        End If
    End Sub
    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGO.Click
        ' Val returns 0 for empty or non-numeric text, and then no branch below matches. Only
        ' lblOB and txtSL become visible.
        intOB = Val(txtO.Text)
        If intOB > 5 Then
            ' Counts above 5 are clamped in the variable and written back to the box, e.g. typing
            ' 7 leaves intOB = 5 and txtO showing 5.
            intOB = 5
            txtO.Text = 5
        End If
        lblOB.Visible = True
        txtSL.Visible = True
        ' Each branch shows boxes 1 to intOB in both txtOB and txtSL and hides the rest. For
        ' example, intOB = 3 shows txtOB1 to txtOB3 and txtSL1 to txtSL3 and hides boxes 4 and 5.
        If intOB = 1 Then
            txtOB1.Visible = True
            txtOB2.Visible = False
            txtOB3.Visible = False
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = False
            txtSL3.Visible = False
            txtSL4.Visible = False
            txtSL5.Visible = False
        End If
        If intOB = 2 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = False
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = False
            txtSL4.Visible = False
            txtSL5.Visible = False
        End If
        If intOB = 3 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = True
            txtOB4.Visible = False
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = True
            txtSL4.Visible = False
            txtSL5.Visible = False
        End If
        If intOB = 4 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = True
            txtOB4.Visible = True
            txtOB5.Visible = False
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = True
            txtSL4.Visible = True
            txtSL5.Visible = False
        End If
        If intOB = 5 Then
            txtOB1.Visible = True
            txtOB2.Visible = True
            txtOB3.Visible = True
            txtOB4.Visible = True
            txtOB5.Visible = True
            txtSL1.Visible = True
            txtSL2.Visible = True
            txtSL3.Visible = True
            txtSL4.Visible = True
            txtSL5.Visible = True
        End If
    End Sub
    Private Sub opt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt2.CheckedChanged
        If opt2.Checked Then
            lblL1.Visible = True
            lblNB.Visible = True
            txtNB.Visible = True
            btnNB.Visible = True


        Else

            lblNB.Visible = False
            txtNB.Visible = False
            btnNB.Visible = False

            txtNB.Text = ""
            lblN1.Visible = False
            txtN1.Visible = False
            txtN2.Visible = False
            txtN3.Visible = False
            txtN4.Visible = False
            txtN5.Visible = False
        End If
        ' These run after the If, so Opt1 and opt3 to opt7 are disabled whether opt2 was checked
        ' or unchecked. btnFI and btnNext1 enable them again.
        Opt1.Enabled = False
        opt3.Enabled = False
        opt4.Enabled = False
        opt5.Enabled = False
        opt6.Enabled = False
        opt7.Enabled = False


    End Sub
    Private Sub txtK9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtK9.KeyPress
        Dim c As Char = e.KeyChar
        ' Digits, the minus sign and control keys such as Backspace are let through. Any other key
        ' is swallowed and a message box is shown.
        If Not (Char.IsDigit(c) _
        Or c = "-" Or Char.IsControl(c)) Then
            e.Handled = True
            MsgBox( _
                "First Station Number has to be a an integer", _
            MsgBoxStyle.OkCancel, _
            "Re-enter the First Station Number")

        End If
    End Sub
    Private Sub btnNB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNB.Click
        intNB = Val(txtNB.Text)
        ' Same clamp as btnGO_Click: a count above 5 becomes 5 in both intNB and txtNB.
        If intNB > 5 Then
            intNB = 5
            txtNB.Text = 5
        End If
        ' This runs before the range check, so lblN1 becomes visible even when the count is then
        ' refused.
        lblN1.Visible = True
        ' A count below 2 is refused with a message and nothing else changes.
        If intNB < 2 Then
            MsgBox("Least number of segments should be 2", _
            MsgBoxStyle.OkOnly, _
            "Incraese number of Segments")
        Else
            ' Each branch shows boxes txtN1 to txtN(intNB), blanks all but the last and puts
            ' "Last" in the final one. For example, intNB = 3 gives two empty boxes, then txtN3
            ' reading "Last", with txtN4 and txtN5 hidden.
            If intNB = 2 Then
                txtN1.Visible = True
                txtN1.Text = ""
                txtN2.Visible = True
                txtN2.Text = "Last"
                txtN3.Visible = False
                txtN4.Visible = False
                txtN5.Visible = False
            End If
            If intNB = 3 Then
                txtN1.Visible = True
                txtN2.Visible = True
                txtN3.Visible = True
                txtN3.Text = "Last"
                txtN4.Visible = False
                txtN5.Visible = False
                txtN1.Text = ""
                txtN2.Text = ""
            End If
            If intNB = 4 Then
                txtN1.Visible = True
                txtN2.Visible = True
                txtN3.Visible = True
                txtN4.Visible = True
                txtN4.Text = "Last"
                txtN5.Visible = False
                txtN1.Text = ""
                txtN2.Text = ""
                txtN3.Text = ""
            End If
            If intNB = 5 Then
                txtN1.Visible = True
                txtN2.Visible = True
                txtN3.Visible = True
                txtN4.Visible = True
                txtN5.Visible = True
                txtN5.Text = "Last"
                txtN1.Text = ""
                txtN2.Text = ""
                txtN3.Text = ""
                txtN4.Text = ""
            End If
            ' A new segment count clears the earlier results: the three chart series, station,
            ' slew and versine boxes and the cumulative labels. It hides Grid1 and cuts it to one
            ' row, and btnCompute is enabled so the results can be rebuilt.
            Chart1.Series("Ex. Versines").Points.Clear()
            Chart1.Series("Proposed Versines").Points.Clear()
            Chart1.Series("Slews").Points.Clear()
            txtStn1.Text = ""
            txtStn2.Text = ""
            txtMaxSlew.Text = ""
            txtMinSlew.Text = ""
            txtTotslew.Text = ""

            lblCum3.Text = ""
            lblCum4.Text = ""
            lblCum6.Text = ""
            lblCum7.Text = ""
            lblN8.Text = ""
            txtV1.Text = ""
            txtV2.Text = ""
            txtV3.Text = ""
            txtV4.Text = ""
            txtV5.Text = ""

            Grid1.Visible = False
            btnCompute.Enabled = True
            Grid1.RowCount = 1
        End If
    End Sub

    Private Sub txtNB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNB.KeyPress
        ' IsNumeric on a single character accepts only digits here. Unlike txtK9, a minus sign is
        ' rejected, so the count cannot be typed as negative.
        If Not (IsNumeric(e.KeyChar) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
            MsgBox( _
                " Number of Segments has to be a positive integer", _
            MsgBoxStyle.OkCancel, _
            "Re-enter the Number of Segments")
        End If
    End Sub
    Private Sub txtO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtO.KeyPress
        ' Same filter as txtNB_KeyPress: only digits and control keys reach txtO.
        If Not (IsNumeric(e.KeyChar) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
            MsgBox( _
                " Number of Obligatory Points has to be a Positive integer", _
            MsgBoxStyle.OkCancel, _
            "Re-enter the Number of Obligatory Points")
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnFI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFI.Click
        ' These buttons and options are enabled before the dialog opens, so they stay enabled even
        ' if the user cancels or an error occurs.
        btnVeShow.Enabled = True
        btnNeed.Enabled = True


        Opt1.Enabled = True
        opt2.Enabled = True
        opt3.Enabled = True
        opt4.Enabled = True
        opt5.Enabled = True
        opt6.Enabled = True
        opt7.Enabled = True
        ' Any runtime error from here on jumps to L0, and the handler then ends without a message.
        On Error GoTo L0
        ' Cancel leaves txtFI as it was.
        If OFD1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The chosen path is kept only in txtFI. Focus moves to txtL for the next entry.
        txtFI.Text = OFD1.FileName
        txtL.Focus()

        Exit Sub
L0:
    End Sub

    Private Sub btnNext1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext1.Click
        ' intP(8) keeps the Yes/No answer for code that reads it later.
        intP(8) = MsgBox("Data Entry through a file?", _
        MsgBoxStyle.YesNo, "Select Data Entry mode")

        ' Yes selects file entry. Any other answer, No
        ' included, opens Form3 for keyboard entry.
        If intP(8) = vbYes Then
            btnFI.Visible = True
            txtFI.Visible = True
            btnFI.Focus()


        Else
            ' For keyboard entry, the txtK9 value goes through Val, so empty text sends 0. It is
            ' copied to Form3.txtK, and Form3.txtV is focused and emptied for the first value.
            intK9 = Val(txtK9.Text)
            Form3.Show()
            Form3.txtK.Text = intK9
            Form3.txtV.Focus()
            Form3.txtV.Text = ""

        End If

        ' Disabling btnNext1 lets the entry-mode choice be made only once. The option buttons are
        ' enabled after either choice.
        btnNext1.Enabled = False
        Opt1.Enabled = True
        opt2.Enabled = True
        opt3.Enabled = True
        opt4.Enabled = True
        opt5.Enabled = True
        opt6.Enabled = True
        opt7.Enabled = True


    End Sub

End Class
