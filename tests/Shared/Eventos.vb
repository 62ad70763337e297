Imports System.Reflection

' A control's or component's own event raised as it raises it itself (its On... method), as leaving a
' field, clicking it, pressing a key or a timer's tick does: the program's handler runs only through
' its Handles clause.
Public Module Eventos
    Public Sub Evento(ByVal c As Object, ByVal metodo As String, ByVal args As EventArgs)
        c.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(c, {args})
    End Sub
End Module
