' The mouse as a user works it, through a control's own message handling.
Public Module Mouse
    ' A double click of the left button on a grid cell as Mono delivers it from the mouse: the pointer
    ' goes over the cell and the grid's own message handling gets button down, up, double click and up
    ' (Mono's grid raises CellDoubleClick from it, never CellContentDoubleClick).
    Public Sub Clique_Duplo(ByVal grade As DataGridView, ByVal coluna As Integer, ByVal linha As Integer)
        Dim celula = grade.GetCellDisplayRectangle(coluna, linha, True)
        If celula.IsEmpty Then Throw New InvalidOperationException("A célula " & coluna & "," & linha & " não está à vista na grade " & grade.Name)
        Dim ponto As New Drawing.Point(celula.X + celula.Width \ 2, celula.Y + celula.Height \ 2)
        Cursor.Position = grade.PointToScreen(ponto)
        Dim janela = grade.Handle
        Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' WM_LBUTTONDOWN, WM_LBUTTONUP, WM_LBUTTONDBLCLK, WM_LBUTTONUP; MK_LBUTTON while the button is down.
        For Each mensagem In {&H201, &H202, &H203, &H202}
            wndProc.Invoke(grade, {Message.Create(janela, mensagem, New IntPtr(If(mensagem = &H202, 0, 1)), New IntPtr(ponto.Y << 16 Or ponto.X))})
        Next
        Application.DoEvents()
    End Sub
End Module
