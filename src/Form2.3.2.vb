' Handles the input stage of a Windows Forms dialog: it shows and hides boxes for up to five
' obligatory points and for two to five segments, filters keystrokes in the count boxes, and
' chooses between file and manual data entry. Counts typed into txtO and txtNB are read with Val,
' capped at 5, and stored in the class fields intOB and intNB. Those counts decide how many of the
' five box pairs are shown. Choosing the segments clears earlier results, hides Grid1 and enables
' btnCompute, so it comes before computing. The options Opt1 to opt7 are disabled by opt2 and
' enabled again by btnNext1 and btnFI.
Imports System.Drawing.Printing
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

#Region "Set up Obligatory points"
    ''' <summary>
    ''' Unchecking hides every obligatory-point control and empties its text, so old values do not
    ''' come back when the boxes are shown again. Checking shows only the count prompt and btnGO;
    ''' the numbered boxes wait for btnGO.
    ''' </summary>
    Private Sub Chk1_CheckedChanged(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Chk1.CheckedChanged


        If Chk1.Checked Then
          
            lblO.Visible = True
            txtO.Visible = True
            btnGO.Visible = True

        Else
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

    Private Sub btnGO_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles btnGO.Click


        ' Val reads leading digits, so "3" gives 3 and an empty box gives 0. intOB is a class
        ' field, so the count outlives this handler.
        intOB = Val(txtO.Text)
        ' A count of 8 becomes 5, and 5 is written back to the box. There is no lower bound, so 0
        ' shows lblOB and txtSL and leaves the numbered boxes as they were.
        If intOB > 5 Then
            intOB = 5
            txtO.Text = 5
        End If
        lblOB.Visible = True
        txtSL.Visible = True
   
        ' Each block shows the first intOB pairs of txtOB and txtSL boxes and hides the rest, so
        ' lowering the count hides boxes left from a larger one. For example, 3 shows pairs 1 to 3
        ' and hides 4 and 5, which keep their text.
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
#End Region

#Region "Set up Segments"

    Private Sub opt2_CheckedChanged(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles opt2.CheckedChanged
        ' Both checking and unchecking fire this handler. In either case the other six options are
        ' disabled below, and only btnNext1 or btnFI enable them again.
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

            ' Unchecking also hides the segment boxes that btnNB may have shown, but their text is
            ' left as it is.
            lblN1.Visible = False
            txtN1.Visible = False
            txtN2.Visible = False
            txtN3.Visible = False
            txtN4.Visible = False
            txtN5.Visible = False

        End If

        Opt1.Enabled = False
        opt3.Enabled = False
        opt4.Enabled = False
        opt5.Enabled = False
        opt6.Enabled = False
        opt7.Enabled = False


    End Sub

    Private Sub txtK9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtK9.KeyPress
        Dim ch As Char
        ch = e.KeyChar
        ' Digits, the minus sign and control keys such as Backspace pass. Any other key is
        ' swallowed and a message is shown. Only single keystrokes are checked, and btnNext1 reads
        ' the result with Val.
        If Not (Char.IsDigit(ch) Or ch = "-" Or Char.IsControl(ch)) Then
            e.Handled = True
            Dim a As MsgBoxStyle = MsgBoxStyle.OkCancel
            MsgBox("First Station Number has to be a an integer", a, "Re-enter the First Station Number")

        End If
    End Sub
    Private Sub btnNB_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles btnNB.Click

        ' The cap works as in btnGO: 7 becomes 5, and the box shows 5.
        intNB = Val(txtNB.Text)
        If intNB > 5 Then
            intNB = 5
            txtNB.Text = 5
        End If
        ' lblN1 is shown even when the count is then refused.
        lblN1.Visible = True
        ' Fewer than two segments are refused with a message, and the boxes, results and grid are
        ' left untouched.
        If intNB < 2 Then
            MsgBox("Least number of segments should be 2", _
             , "Incraese number of Segments")


        Else
            ' The last visible box gets the text "Last" and the earlier ones are emptied. For 3
            ' segments, txtN1 and txtN2 are blank and txtN3 reads Last; the hidden boxes keep
            ' their text.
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
            ' A new segment count makes earlier output stale, so the station, slew and cumulative
            ' fields and the txtV boxes are emptied.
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

            ' Grid1 is hidden and cut back to one row, and btnCompute is enabled, so the next
            ' computation starts from an empty grid.
            Grid1.Visible = False
            btnCompute.Enabled = True
            Grid1.RowCount = 1
        End If


    End Sub


    Private Sub txtNB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNB.KeyPress
        ' The key is dropped unless IsNumeric accepts that single character or it is a control key.
        If Not (IsNumeric(e.KeyChar) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
            Dim a As MsgBoxStyle = MsgBoxStyle.OkCancel
            MsgBox(" Number of Segments has to be a positive integer", a, "Re-enter the Number of Segments")

        End If
    End Sub


    Private Sub txtO_KeyPress(ByVal sender As System.Object, _
                             ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtO.KeyPress
        If Not (IsNumeric(e.KeyChar) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
            Dim a As MsgBoxStyle = MsgBoxStyle.OkCancel
            MsgBox(" Number of Obligatory Points has to be a Positive integer", a, "Re-enter the Number of Obligatory Points")

        End If
    End Sub

#End Region

#Region "Buttons on the Main Form"
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' The options are enabled before the dialog opens, so they stay enabled even if the dialog
    ''' raises an error.
    ''' </summary>
    Private Sub btnFI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFI.Click

        btnVeShow.Enabled = True
        btnNeed.Enabled = True
        Opt1.Enabled = True
        opt2.Enabled = True
        opt3.Enabled = True
        opt4.Enabled = True
        opt5.Enabled = True
        opt6.Enabled = True
        opt7.Enabled = True
        ' Any error from here on jumps to L0 at the end of the method. That skips setting txtFI
        ' and moving focus to txtL.
        On Error GoTo L0
        OFD1.ShowDialog()

        ' ShowDialog's result is not checked, so after Cancel txtFI receives whatever FileName
        ' already holds.
        txtFI.Text = OFD1.FileName
        txtL.Focus()

        Exit Sub
L0:
    End Sub


    Private Sub btnNext1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext1.Click
        ' MsgBox returns the button pressed, and Yes is 6, so intP(8) = 6 means the user chose
        ' entry through a file. Slot 8 of intP keeps this answer.
        intP(8) = MsgBox("Data Entry through a file?", _
        MsgBoxStyle.YesNo, _
        "Select Data Entry mode")

        If intP(8) = 6 Then
            btnFI.Visible = True
            txtFI.Visible = True
            btnFI.Focus()
        Else
            ' For manual entry, the first station number is read with Val and copied to Form3's
            ' txtK. Form3 opens with its txtV box emptied and focused.
            intK9 = Val(txtK9.Text)

            Form3.Show()
            Form3.txtK.Text = intK9
            Form3.txtV.Focus()
            Form3.txtV.Text = ""


        End If
        ' btnNext1 is disabled whichever mode was chosen, so this choice is made once, and the
        ' options are enabled again for the next step.
        btnNext1.Enabled = False
        Opt1.Enabled = True
        opt2.Enabled = True
        opt3.Enabled = True
        opt4.Enabled = True
        opt5.Enabled = True
        opt6.Enabled = True
        opt7.Enabled = True


    End Sub

#End Region

End Class
