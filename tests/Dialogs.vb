Imports System.Reflection

'the dialogs of one form at a time
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Dialogs

    'Runs action while a timer answers the modal dialogs that it opens: an input box gets the
    'next of answers, each dialog's text is kept, and its OK button is clicked.
    Function Answer(ByVal action As Action, ByVal ParamArray answers() As String) As List(Of String)
        Dim shown As New List(Of String)
        Dim pending As New Queue(Of String)(answers)
        Dim handled As New List(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms
                    If Not dialog.Modal Then Continue For
                    If handled.Contains(dialog) Then
                        shown.Add("not closed: " & dialog.Text)
                        dialog.DialogResult = DialogResult.Cancel
                        Exit For
                    End If
                    handled.Add(dialog)
                    Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    Dim text As New List(Of String)
                    If message IsNot Nothing Then text.Add(CStr(message.GetValue(dialog)))
                    For Each control As Control In dialog.Controls
                        If TypeOf control Is TextBox Then control.Text = pending.Dequeue()
                        If TypeOf control Is Label Then text.Add(control.Text)
                    Next
                    shown.Add(String.Join(vbLf, text))
                    If dialog.AcceptButton IsNot Nothing Then dialog.AcceptButton.PerformClick() Else dialog.DialogResult = DialogResult.OK
                    Exit For
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    'Calls a control's protected On... method, as the control does for a user's click.
    Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {e})
    End Sub
End Module
