Public Class Form1

    ' Each option opens its form. Form3 and Form8 read opt1 and opt2 to know which form called them.
    Private Sub opt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt1.Click
        Form2.Show()
    End Sub

    Private Sub opt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt2.Click
        Form6.Show()
    End Sub

    Private Sub opt3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt3.Click
        Form7.Show()
    End Sub

End Class
