' The mouse as a user works it, through a control's own message handling.
Public Module Mouse
    ' A double click of the left button on a grid cell as Mono delivers it from the mouse: the pointer
    ' goes over the cell and the message handling of what is under it gets button down, up, double click
    ' and up (Mono's grid raises CellDoubleClick from it, never CellContentDoubleClick).
    Public Sub Clique_Duplo(ByVal grade As DataGridView, ByVal coluna As Integer, ByVal linha As Integer)
        Dim celula = grade.GetCellDisplayRectangle(coluna, linha, True)
        If celula.IsEmpty Then Throw New InvalidOperationException("A célula " & coluna & "," & linha & " não está à vista na grade " & grade.Name)
        Dim ponto As New Drawing.Point(celula.X + celula.Width \ 2, celula.Y + celula.Height \ 2)
        Cursor.Position = grade.PointToScreen(ponto)
        Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' WM_LBUTTONDOWN, WM_LBUTTONUP, WM_LBUTTONDBLCLK, WM_LBUTTONUP; MK_LBUTTON while the button is down.
        ' Each goes to what is under the pointer then: the grid, or the box a cell put there for editing.
        For Each mensagem In {&H201, &H202, &H203, &H202}
            Dim alvo As Control = If(grade.GetChildAtPoint(ponto), grade)
            Dim p = alvo.PointToClient(grade.PointToScreen(ponto))
            wndProc.Invoke(alvo, {Message.Create(alvo.Handle, mensagem, New IntPtr(If(mensagem = &H202, 0, 1)), New IntPtr(p.Y << 16 Or p.X))})
        Next
        Application.DoEvents()
    End Sub
End Module
