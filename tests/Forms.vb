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

    ' Form1's opt2, the header, Next (file entry) and Browse For Input File.
    Public Shared Function OpenForm6(ByVal strFile As String, ByVal strFirst As String) As Form6
        App.Forms.Form1.Show()
        App.Forms.Form1.opt2.PerformClick()
        Dim frm As Form6 = App.Forms.Form6
        frm.txtZ1.Text = "SEC-2"
        frm.txtZ2.Text = "R3"
        frm.txtK9.Text = strFirst
        Dialogs.Answer("Yes")
        frm.btnNext1.PerformClick()
        Dialogs.Answer(DataFile(strFile))
        frm.btnFI.PerformClick()
        Return frm
    End Function

    ' The versines of a data file, one a line.
    Public Shared Function Versines(ByVal strFile As String) As Single()
        If Not File.Exists(strFile) Then strFile = DataFile(strFile)
        Return File.ReadAllLines(strFile).Where(Function(s) s.Trim() <> "").Select(Function(s) CSng(Val(s))).ToArray()
    End Function

    ' String lining: the proposed versine at each station differs from the existing one by half
    ' the second difference of the slews about it. Lists from the first station, 0-based.
    Public Shared Sub AssertStringLining(ByVal sngV As IList(Of Single), ByVal sngV1 As IList(Of Single), ByVal sngS As IList(Of Single))
        For i = 1 To sngS.Count - 2
            Assert.Equal(sngV(i) - (sngS(i + 1) - 2 * sngS(i) + sngS(i - 1)) / 2, sngV1(i), 3)
        Next
    End Sub

    ' The values of each filled row of a grid, column by column.
    Public Shared Function GridRows(ByVal grd As DataGridView) As List(Of Single())
        Return grd.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso r.Cells(0).Value IsNot Nothing) _
            .Select(Function(r) Enumerable.Range(0, grd.ColumnCount).Select(Function(c) CSng(r.Cells(c).Value)).ToArray()).ToList()
    End Function

    ' The lines of a written file that start with at least intCount numbers: those numbers.
    Public Shared Function NumberRows(ByVal strFile As String, ByVal intCount As Integer) As List(Of Double())
        Dim rows As New List(Of Double())
        For Each strLine In File.ReadAllLines(strFile)
            Dim dbl As New List(Of Double)
            For Each strWord In strLine.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim dblValue As Double
                If Not Double.TryParse(strWord, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, dblValue) Then Exit For
                dbl.Add(dblValue)
            Next
            If dbl.Count >= intCount Then rows.Add(dbl.ToArray())
        Next
        Return rows
    End Function

    Private Shared ReadOnly strPdfDir As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    Private Shared Function PdfCount() As Integer
        Return If(Directory.Exists(strPdfDir), Directory.GetFiles(strPdfDir, "*.pdf").Length, 0)
    End Function

    ' Print Page answered with Print; cups-pdf writes the job a moment after it is sent. The
    ' form is moved on screen first, as the capture copies the screen under it.
    Public Shared Sub PrintPage(ByVal frm As Form, ByVal btnPrint As Button)
        frm.Location = Point.Empty
        Dim intBefore As Integer = PdfCount()
        Dialogs.Answer("Print")
        btnPrint.PerformClick()
        For intTry = 1 To 100
            If PdfCount() > intBefore Then Exit Sub
            Threading.Thread.Sleep(200)
        Next
        Assert.True(PdfCount() > intBefore, "no PDF in " & strPdfDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            frm.Close()
        Next
        FileSystem.FileClose()
        Assert.Empty(Dialogs.Unexpected)
    End Sub
End Class
