' The mouse as a user works it, through a control's own message handling.
Public Module Mouse
    Private ReadOnly WndProc As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    ' A double click of the left button on a grid cell as Mono delivers it from the mouse: the pointer
    ' goes over the cell and the message handling of what is under it gets button down, up, double click
    ' and up (Mono's grid raises CellDoubleClick from it, never CellContentDoubleClick).
    Public Sub Clique_Duplo(ByVal grade As DataGridView, ByVal coluna As Integer, ByVal linha As Integer)
        Na_Celula(grade, coluna, linha, {&H201, &H202, &H203, &H202})
    End Sub

    ' Typing into a grid cell: a click makes it the current cell, a second click on it opens its edit
    ' box (none opens on a read-only cell), the text is typed there and Enter keeps it.
    Public Sub Digitar_Na_Celula(ByVal grade As DataGridView, ByVal coluna As Integer, ByVal linha As Integer, ByVal texto As String)
        Na_Celula(grade, coluna, linha, {&H201, &H202})
        Na_Celula(grade, coluna, linha, {&H201, &H202})
        If grade.EditingControl Is Nothing Then Throw New InvalidOperationException("A célula " & coluna & "," & linha & " da grade " & grade.Name & " não abre para edição")
        Dim caixa = grade.EditingControl
        caixa.Text = texto
        ' WM_KEYDOWN as Mono's message loop hands it on: the key processing first, then the box itself.
        Dim enter = Message.Create(caixa.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero)
        If Not caixa.PreProcessMessage(enter) Then WndProc.Invoke(caixa, {enter})
    End Sub

    ' Typing key by key: each character goes as WM_CHAR through the key processing, then the box's
    ' own message handling.
    Public Sub Teclar(ByVal caixa As Control, ByVal texto As String)
        For Each c In texto
            Dim tecla = Message.Create(caixa.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)
            If Not caixa.PreProcessMessage(tecla) Then WndProc.Invoke(caixa, {tecla})
        Next
    End Sub

    ' A left click in the middle of a control (a tile, a button).
    Public Sub Clique_No_Controle(ByVal c As Control)
        For Each m In {&H201, &H202}
            WndProc.Invoke(c, {Message.Create(c.Handle, m, New IntPtr(1), New IntPtr(c.Height \ 2 << 16 Or c.Width \ 2))})
        Next
    End Sub

    Private Sub Na_Celula(ByVal grade As DataGridView, ByVal coluna As Integer, ByVal linha As Integer, ByVal mensagens As Integer())
        Dim celula = grade.GetCellDisplayRectangle(coluna, linha, True)
        If celula.IsEmpty Then Throw New InvalidOperationException("A célula " & coluna & "," & linha & " não está à vista na grade " & grade.Name)
        Dim ponto As New Drawing.Point(celula.X + celula.Width \ 2, celula.Y + celula.Height \ 2)
        Cursor.Position = grade.PointToScreen(ponto)
        ' WM_LBUTTONDOWN, WM_LBUTTONUP, WM_LBUTTONDBLCLK; MK_LBUTTON while the button is down.
        ' Each goes to what is under the pointer then: the grid, or the box a cell put there for editing.
        For Each mensagem In mensagens
            Dim alvo As Control = If(grade.GetChildAtPoint(ponto), grade)
            Dim p = alvo.PointToClient(grade.PointToScreen(ponto))
            WndProc.Invoke(alvo, {Message.Create(alvo.Handle, mensagem, New IntPtr(If(mensagem = &H202, 0, 1)), New IntPtr(p.Y << 16 Or p.X))})
        Next
        Application.DoEvents()
    End Sub
End Module
