' Answers the modal dialogs (MsgBox, InputBox, file and print dialogs) that a click opens, from a
' Timer that ticks inside the dialog's own message loop. A dialog with no answer queued is closed
' and counted in Unexpected, so no test hangs.
Imports System.Reflection

Public Module Dialogs
    Public Seen As New List(Of String)
    Public Unexpected As New List(Of String)
    Private ReadOnly mAnswers As New Queue(Of String)
    ''' <summary>
    ''' One timer per thread; Answer creates it on the first call and nothing here stops it, so it
    ''' keeps polling every 100 ms on that thread.
    ''' </summary>
    <ThreadStatic> Private mTimer As Timer

    ' Each answer is a button's text ("Yes", "No", "OK", "Cancel") or, for an InputBox or a file
    ' dialog, the text to type before OK.
    Public Sub Answer(ByVal ParamArray strAnswers() As String)
        For Each strA As String In strAnswers
            mAnswers.Enqueue(strA)
        Next
        If mTimer Is Nothing Then
            mTimer = New Timer With {.Interval = 100}
            AddHandler mTimer.Tick, AddressOf Tick
            mTimer.Start()
        End If
    End Sub

    Public Sub Clear()
        mAnswers.Clear()
        Seen.Clear()
        Unexpected.Clear()
    End Sub

    Public ReadOnly Property Pending As Integer
        Get
            Return mAnswers.Count
        End Get
    End Property

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim frmDialog As Form = Nothing
        ' When dialogs are nested, the last visible modal form in OpenForms is taken, so the one
        ' opened last is answered first.
        For Each frm As Form In Application.OpenForms
            If frm.Modal AndAlso frm.Visible Then frmDialog = frm
        Next
        If frmDialog Is Nothing Then Exit Sub
        Dim strText As String = frmDialog.Text & ": " & MessageText(frmDialog)
        If mAnswers.Count = 0 Then
            Unexpected.Add(strText)
            ' ShowDialog then returns Cancel to the code that opened the dialog.
            frmDialog.DialogResult = DialogResult.Cancel
            frmDialog.Close()
            Exit Sub
        End If
        Seen.Add(strText)

        Dim strAnswer As String = mAnswers.Dequeue()
        Dim btn As Button = FindButton(frmDialog, strAnswer)
        ' An answer that matches no button is typed into the first enabled, visible entry box,
        ' then OK, Open or Save is clicked, in that order of preference.
        If btn Is Nothing Then
            Dim ctlEntry As Control = FindEntry(frmDialog)
            ctlEntry.Text = strAnswer
            btn = FindButton(frmDialog, "OK")
            If btn Is Nothing Then btn = FindButton(frmDialog, "Open")
            If btn Is Nothing Then btn = FindButton(frmDialog, "Save")
        End If
        btn.PerformClick()
    End Sub

    Private Function MessageText(ByVal frm As Form) As String
        ' A form with a private msgbox_text field yields that text; any other form yields the
        ' texts of all its labels, each followed by a space.
        Dim fld As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If fld IsNot Nothing Then Return CStr(fld.GetValue(frm))
        Dim strLabels As String = ""
        For Each ctl As Control In All(frm)
            If TypeOf ctl Is Label Then strLabels &= ctl.Text & " "
        Next
        Return strLabels
    End Function

    Private Function All(ByVal ctlParent As Control) As IEnumerable(Of Control)
        Dim lst As New List(Of Control)
        For Each ctl As Control In ctlParent.Controls
            lst.Add(ctl)
            ' Depth first, each parent before its children, so the first match found is the
            ' earliest control in that order.
            lst.AddRange(All(ctl))
        Next
        Return lst
    End Function

    Private Function FindButton(ByVal frm As Form, ByVal strText As String) As Button
        For Each ctl As Control In All(frm)
            ' The & of a mnemonic is dropped, so "&Yes" matches "Yes"; hidden buttons are passed
            ' over.
            If TypeOf ctl Is Button AndAlso ctl.Visible AndAlso ctl.Text.Replace("&", "") = strText Then Return CType(ctl, Button)
        Next
        Return Nothing
    End Function

    Private Function FindEntry(ByVal frm As Form) As Control
        For Each ctl As Control In All(frm)
            Dim cbo As ComboBox = TryCast(ctl, ComboBox)
            ' Only a plain ComboBox counts: subclasses are skipped, as are drop-down lists, whose
            ' text cannot be typed.
            If cbo IsNot Nothing AndAlso cbo.GetType() IsNot GetType(ComboBox) Then Continue For
            If cbo IsNot Nothing AndAlso cbo.DropDownStyle = ComboBoxStyle.DropDownList Then Continue For
            If (TypeOf ctl Is TextBox OrElse cbo IsNot Nothing) AndAlso ctl.Visible AndAlso ctl.Enabled Then Return ctl
        Next
        Throw New InvalidOperationException("No entry box in " & frm.Text)
    End Function
End Module
