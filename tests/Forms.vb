' Opens the program's forms as a user does, from Form1, and closes them all after each test.
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Sub New()
        Dialogs.Clear()
    End Sub

    Public Shared Function DataFile(ByVal strName As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", strName)
    End Function

    Public Shared Function TempFile(ByVal strName As String) As String
        Dim strDir As String = Path.Combine(Path.GetTempPath(), "curve-tests")
        Directory.CreateDirectory(strDir)
        Dim strFile As String = Path.Combine(strDir, strName)
        File.Delete(strFile)
        Return strFile
    End Function

    ' Form1's opt1, the header, Next (file entry) and Browse For Input File.
    Public Shared Function OpenForm2(ByVal strFile As String, ByVal strFirst As String, ByVal strL As String) As Form2
        App.Forms.Form1.Show()
        App.Forms.Form1.opt1.PerformClick()
        Dim frm As Form2 = App.Forms.Form2
        frm.txtZ1.Text = "SEC-1"
        frm.txtZ2.Text = "C7"
        frm.txtK9.Text = strFirst
        Dialogs.Answer("Yes")
        frm.btnNext1.PerformClick()
        Dialogs.Answer(DataFile(strFile))
        frm.btnFI.PerformClick()
        frm.txtL.Text = strL
        Return frm
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            frm.Close()
        Next
        FileSystem.FileClose()
        Assert.Empty(Dialogs.Unexpected)
    End Sub
End Class
