Imports System.Reflection

' Answers the message boxes and modal forms the code opens, so a test does not wait for a user:
' each message box's text is kept in Shown and answered with the next of Answers (else its first
' button); a modal form of another kind is handed to OnForm (else closed).
Public Module Dialogs
    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public OnForm As Action(Of Form)
    ' A Windows Forms timer ticks only in the message loop of the thread that made it.
    <ThreadStatic> Private Ticker As Timer
    Private ReadOnly Handled As New HashSet(Of Form)

    Public Sub Reset()
        Shown.Clear()
        Answers.Clear()
        OnForm = Nothing
        If Ticker Is Nothing Then
            Ticker = New Timer With {.Interval = 100}
            AddHandler Ticker.Tick, AddressOf Ticker_Tick
            Ticker.Start()
        End If
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Handled.Contains(f) Then Continue For
            Handled.Add(f)
            ' A form the program shows again (its default instance) is answered again.
            AddHandler f.FormClosed, Sub() Handled.Remove(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                Shown.Add(CStr(f.GetType().GetField("msgbox_text", flags).GetValue(f)))
                Dim buttons = DirectCast(f.GetType().GetField("msgbox_buttons", flags).GetValue(f), MessageBoxButtons)
                Dim first = If(buttons = MessageBoxButtons.YesNo OrElse buttons = MessageBoxButtons.YesNoCancel, DialogResult.Yes,
                            If(buttons = MessageBoxButtons.RetryCancel, DialogResult.Retry, DialogResult.OK))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), first)
                f.Close()
            ElseIf OnForm IsNot Nothing Then
                ' Run from the message loop, not from inside the tick, so the timer still answers a
                ' message box the handler opens.
                Dim handler = OnForm
                f.BeginInvoke(New Action(Sub() handler(f)))
            Else
                f.Close()
            End If
        Next
    End Sub
End Module
