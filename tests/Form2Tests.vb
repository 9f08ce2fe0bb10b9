Public Class Form2Tests
    Inherits FormTest

    Private Shared Sub Dump(ByVal frm As Form2)
        Console.WriteLine("seen: " & String.Join(" | ", Dialogs.Seen))
        Console.WriteLine("max {0} at {1}, min {2} at {3}, tot {4}, v {5}/{6}/{7}, cum {8} {9} {10} {11}, n6 {12} n7 {13} n8 {14}", frm.txtMaxSlew.Text, frm.txtStn1.Text, frm.txtMinSlew.Text, frm.txtStn2.Text, frm.txtTotslew.Text, frm.txtV1.Text, frm.txtV2.Text, frm.txtV3.Text, frm.lblCum3.Text, frm.lblCum4.Text, frm.lblCum6.Text, frm.lblCum7.Text, frm.lblN6.Text, frm.lblN7.Text, frm.lblN8.Text)
        Dim s = ""
        For i = 1 To frm.intK
            s &= String.Format("{0}:{1}/{2} ", i, frm.sngV1(i), frm.sngS(i))
        Next
        Console.WriteLine(s)
    End Sub

    <Fact>
    Public Sub ExploreOpt1()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.Opt1.PerformClick()
        frm.btnCompute.PerformClick()
        Dump(frm)
    End Sub
    <Fact>
    Public Sub ExploreOpt2()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.opt2.PerformClick()
        frm.txtNB.Text = "2"
        frm.btnNB.PerformClick()
        frm.txtN1.Text = "12"
        Dialogs.Answer("OK")
        frm.btnCompute.PerformClick()
        Dump(frm)
    End Sub
    <Fact>
    Public Sub ExploreOpt3()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.opt3.PerformClick()
        Dialogs.Answer("Yes", "No")
        frm.btnCompute.PerformClick()
        Dump(frm)
    End Sub
    <Fact>
    Public Sub ExploreOpt4()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.opt4.PerformClick()
        frm.txtN1.Text = "5"
        frm.txtN2.Text = "18"
        Dialogs.Answer("No")
        frm.btnCompute.PerformClick()
        Dump(frm)
    End Sub
    <Fact>
    Public Sub ExploreOpt6()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        frm.opt6.PerformClick()
        Dialogs.Answer("20")
        frm.btnCompute.PerformClick()
        Dump(frm)
        Console.WriteLine("passes {0} adm {1}", frm.txtNPasses.Text, frm.txtAdmSlew.Text)
    End Sub
    <Fact>
    Public Sub ExploreNeed()
        Dim frm As Form2 = OpenForm2("curve1.txt", "1", "4")
        Dialogs.Answer("100", "OK")
        frm.btnNeed.PerformClick()
        Console.WriteLine("seen: " & String.Join(" | ", Dialogs.Seen))
        Console.WriteLine("speed {0} var {1} num {2}", frm.txtSpeed.Text, frm.txtVar.Text, frm.txtNum.Text)
    End Sub
End Class
