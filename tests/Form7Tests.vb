Public Class Form7Tests
    Inherits FormTest

    <Fact>
    Public Sub ExplorePrint()
        App.Forms.Form1.Show()
        App.Forms.Form1.opt3.PerformClick()
        Dim frm As Form7 = App.Forms.Form7
        Application.DoEvents()
        Dialogs.Answer("Print")
        frm.btnPrint.PerformClick()
        Console.WriteLine("seen: " & String.Join(" | ", Dialogs.Seen))
        Threading.Thread.Sleep(3000)
        Console.WriteLine(String.Join(",", Directory.GetFiles("/root/PDF")))
    End Sub
End Class
