Imports System.Reflection

Public Class StartTests
    <Fact>
    Public Sub ProgramStartsAtForm1AndItsOptionsOpenTheirForms()
        Dim blnMain, blnForm2, blnForm6, blnForm7 As Boolean
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 ' Stopping first makes the handler run only once, even though the
                                 ' timer would otherwise tick every 200 ms.
                                 tmr.Stop()
                                 ' MainForm is read by reflection with public and non-public
                                 ' instance flags, and compared by reference with the Form1
                                 ' instance.
                                 blnMain = App.Application.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(App.Application) Is App.Forms.Form1
                                 ' Each option is clicked in turn, and the matching form's Visible
                                 ' value is captured right after its click.
                                 App.Forms.Form1.opt1.PerformClick()
                                 blnForm2 = App.Forms.Form2.Visible
                                 App.Forms.Form1.opt2.PerformClick()
                                 blnForm6 = App.Forms.Form6.Visible
                                 App.Forms.Form1.opt3.PerformClick()
                                 blnForm7 = App.Forms.Form7.Visible
                                 App.Forms.Form2.Close()
                                 App.Forms.Form6.Close()
                                 App.Forms.Form7.Close()
                                 App.Forms.Form1.Close()
                             End Sub
        tmr.Start()
        ' Run blocks here, so the flags set in the tick handler are only asserted after it
        ' returns.
        App.Application.Run(New String() {})
        Assert.True(blnMain)
        Assert.True(blnForm2)
        Assert.True(blnForm6)
        Assert.True(blnForm7)
    End Sub
End Class
