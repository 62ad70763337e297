' Shows the add-on items for the product whose id sits in frm_cad_caixa's product id box and
' writes the ones the user ticks back into that form. On load, each category linked to the product
' contributes its add-ons as grid rows with quantity 1 and a price. F2 or the save button first
' validates the ticked rows. It then rewrites the cashier form's observation box with one line per
' ticked row and adds each row's price times quantity to its unit value. Escape or the exit button
' closes without touching it. The shared recordsets TBPESQ and TBPESQ1 and the connection Conexao
' carry every query.
Imports ADODB

Public Class frm_cad_adicionar_item

    ''' <summary>
    ''' F2 takes the same path as the save button. Both keys reach this handler only because Load
    ''' turns on KeyPreview.
    ''' </summary>
    Private Sub frm_cad_adicionar_item_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Montar_String_Mistura()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Adicionar_Item()

        vValor = 0.0
        vPesquisa = ""
        For i = 0 To dbg_adicionar.RowCount - 1 'Gira por toda Grid
            If CDbl(dbg_adicionar.Rows(i).Cells(0).Value) > 0.0 Then

                vPesquisa = vPesquisa & dbg_adicionar.Rows(i).Cells(1).Value & ","
                vValor = vValor + (CDbl(dbg_adicionar.Rows(i).Cells(0).Value) * CDbl(dbg_adicionar.Rows(i).Cells(2).Value))

            End If
        Next
        frm_cad_caixa.txt_valor_unitario.Text = Format(vValor + frm_cad_caixa.txt_valor_unitario.Text, "##0.00")

        If Len(frm_cad_caixa.txt_observacao_produto.Text) > 0 Then
            frm_cad_caixa.txt_observacao_produto.Text = frm_cad_caixa.txt_observacao_produto.Text & " Adicionar: " & vPesquisa
        Else
            frm_cad_caixa.txt_observacao_produto.Text = "Adicionar: " & vPesquisa
        End If
        Me.Close()
        frm_cad_caixa.txt_valor_unitario.Focus()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_adicionar_item_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Lets the form see keys before the focused grid does; otherwise F2 and Escape typed in
        ' the grid would never reach the KeyDown handler.
        Me.KeyPreview = True

        Carregar_Produto_Adicional()

    End Sub

    Private Sub Carregar_Produtos()


        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from produto where adicionar_produto = 'Sim' order by descricao", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            While Not TBPESQ.EOF
                Dim Linha As DataGridViewRow = New DataGridViewRow
                Linha.CreateCells(dbg_adicionar)

                Linha.Cells(1).Value = TBPESQ.Fields("descricao").Value
                Linha.Cells(2).Value = Format(TBPESQ.Fields("valor_venda").Value, "##0.00")

                dbg_adicionar.Rows.Add(Linha)

                TBPESQ.MoveNext()
            End While
        End If

    End Sub

    Private Sub Carregar_Produto_Adicional()

        ' Starts from an empty grid so rows are never appended onto ones already shown.
        dbg_adicionar.Rows.Clear()

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        Dim CmdPesq As New ADODB.Command
        CmdPesq.ActiveConnection = Conexao
        CmdPesq.CommandText = "select * from categoria_opcao_produto where id_produto = ?"
        ' Keeps the declared varchar size at least 1, so an empty product id box still builds a
        ' parameter with a positive size.
        CmdPesq.Parameters.Append(CmdPesq.CreateParameter("id_produto", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(frm_cad_caixa.txt_id_produto.Text)), frm_cad_caixa.txt_id_produto.Text))
        TBPESQ.Open(CmdPesq, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' RecordCount is usable because of the client-side cursor; with no linked categories the
        ' grid stays empty.
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            While Not TBPESQ.EOF
                TBPESQ1 = New ADODB.Recordset
                TBPESQ1.CursorLocation = CursorLocationEnum.adUseClient
                TBPESQ1.Open("Select * from produto_adicional where id_categoria = '" & TBPESQ.Fields("id_categoria").Value & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPESQ1.RecordCount > 0 Then
                    TBPESQ1.MoveFirst()
                    While Not TBPESQ1.EOF
                        Dim Linha As DataGridViewRow = New DataGridViewRow
                        Linha.CreateCells(dbg_adicionar)

                            ' Quantity starts at 1, while the tick cell (column 1) is left empty,
                            ' so a row only counts once the user ticks it.
                            Linha.Cells(0).Value = "1"
                            Linha.Cells(2).Value = TBPESQ1.Fields("descricao_adicional").Value
                            Linha.Cells(3).Value = Format(TBPESQ1.Fields("valor_adicional").Value, "#0.00")

                            dbg_adicionar.Rows.Add(Linha)

                        TBPESQ1.MoveNext()
                    End While
                End If
                ' Each category's recordset is closed before the next loop pass replaces TBPESQ1
                ' with a new one.
                TBPESQ1.Close()
                TBPESQ.MoveNext()
            End While
        End If
        TBPESQ.Close()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Montar_String_Mistura()
    End Sub

    Private Sub Montar_String_Mistura()
        ' Validation runs before anything in frm_cad_caixa changes, so a bad entry leaves that
        ' form as it was.
        If Not Valores_Validos() Then
            MsgBox("Verifique o valor unitário e as quantidades e valores dos itens marcados.")
            Exit Sub
        End If

        ' The observation text is replaced, while the unit value below is added to rather than
        ' reset.
        frm_cad_caixa.txt_observacao_produto.Text = ""

        For i = 0 To dbg_adicionar.Rows.Count - 1
            ' A failing conversion skips only that statement; quantities and prices of ticked rows
            ' are checked beforehand, so a ticked row adds both its text and its price.
            On Error Resume Next
            If Convert.ToBoolean(dbg_adicionar.Rows(i).Cells(1).Value) Then
                frm_cad_caixa.txt_observacao_produto.Text = frm_cad_caixa.txt_observacao_produto.Text & "   " & dbg_adicionar.Rows(i).Cells(0).Value & "-" & dbg_adicionar.Rows(i).Cells(2).Value & vbNewLine
                ' With a unit value of "10.00", a row quantity of "2" and a price of "1.50", this
                ' gives 10 + 1.50 × 2 = "13.00".
                frm_cad_caixa.txt_valor_unitario.Text = Format(frm_cad_caixa.txt_valor_unitario.Text + (dbg_adicionar.Rows(i).Cells(3).Value * dbg_adicionar.Rows(i).Cells(0).Value), "#0.00")
            End If
        Next

        ' Closes this form first, then hands focus to the cashier form's observation box.
        Me.Close()

        frm_cad_caixa.txt_observacao_produto.Focus()

    End Sub

    ''' <summary>
    ''' Checks only ticked rows: the unit value, quantity and price must each parse as Double. With
    ''' nothing ticked it returns True even if the unit value is not a number, and the save then
    ''' only clears the observation.
    ''' </summary>
    Private Function Valores_Validos() As Boolean
        Dim vNum As Double
        For i As Integer = 0 To dbg_adicionar.Rows.Count - 1
            ' Convert.ToBoolean gives False for an empty tick cell, so new, unticked rows are
            ' skipped.
            If Convert.ToBoolean(dbg_adicionar.Rows(i).Cells(1).Value) Then
                If Not Double.TryParse(frm_cad_caixa.txt_valor_unitario.Text, vNum) Then Return False
                If Not Double.TryParse(CStr(dbg_adicionar.Rows(i).Cells(0).Value), vNum) Then Return False
                If Not Double.TryParse(CStr(dbg_adicionar.Rows(i).Cells(3).Value), vNum) Then Return False
            End If
        Next
        Return True
    End Function

End Class
