' Fiscal receipt form: the user types an amount and picks a payment method, then Button11 or F2
' calls Imprimir_Cupom_Fiscal and closes the form, F3 calls Cancelar_Cupom_Fiscal, and Escape just
' closes it. Rotina_Antiga_Impressao writes into frm_cad_caixa: it adds one row for the default
' fiscal product, copies the amount into the matching payment box and the subtotal, checks every
' grid item's tax fields in the produto table, and only then calls IMPRIMIR_SAT. The ADO recordset
' TBPESQ and the connection Conexao are shared with the rest of the class.
Imports ADODB
Partial Public Class frm_cad_caixa_cupom_fiscal
    Inherits System.Windows.Forms.Form

    Private Sub frm_cad_caixa_cupom_fiscal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pnl_cupom_fiscal.Visible = True
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' The dot becomes a comma, so "12.50" is sent as "12,50". The F2 key path below skips this
        ' step.
        txt_valor_cupom.Text = Replace(txt_valor_cupom.Text, ".", ",")
        Imprimir_Cupom_Fiscal()
        Me.Close()
    End Sub
    ''' <summary>
    ''' If the amount or the payment method is blank, no row is added and no message is shown. The
    ''' item check and IMPRIMIR_SAT still run on the rows already in the grid. A missing default
    ''' product shows a message but still falls through to the check.
    ''' </summary>
    Private Sub Rotina_Antiga_Impressao()
        If txt_valor_cupom.Text <> "" Then
            If cmb_forma_pagamento_cupom.Text <> "" Then
                If vID_Produto_Fiscal <> "" Then

                    ' Column 0 gets "1", columns 2 and 3 both get the typed amount, and column 9
                    ' holds the product id that the check loop below looks up.
                    Dim row_produto As New DataGridViewRow
                    row_produto.CreateCells(frm_cad_caixa.dbg_itens)
                    row_produto.Cells(0).Value = "1"
                    row_produto.Cells(1).Value = vDescricao_Produto_Fiscal
                    row_produto.Cells(2).Value = txt_valor_cupom.Text
                    row_produto.Cells(3).Value = txt_valor_cupom.Text
                    row_produto.Cells(9).Value = vID_Produto_Fiscal

                    frm_cad_caixa.dbg_itens.Rows.Add(row_produto)

                    ' Only these three exact texts fill a payment box. Any other method leaves all
                    ' three untouched, but the subtotal is still set.
                    If cmb_forma_pagamento_cupom.Text = "Dinheiro" Then
                        frm_cad_caixa.txt_valor_dinheiro.Text = txt_valor_cupom.Text
                    End If

                    If cmb_forma_pagamento_cupom.Text = "Cartão de Débito" Then
                        frm_cad_caixa.txt_valor_cartao_debito.Text = txt_valor_cupom.Text
                    End If

                    If cmb_forma_pagamento_cupom.Text = "Cartão de Crédito" Then
                        frm_cad_caixa.txt_valor_cartao_credito.Text = txt_valor_cupom.Text
                    End If

                    vValorCupom = txt_valor_cupom.Text
                    frm_cad_caixa.txt_valor_sub_total.Text = txt_valor_cupom.Text

                Else
                    MsgBox("Não há produto padrão informado. Informe o produto em EMPRESA --> CAIXA/FISCAL --> PRODUTO PADRÃO FISCAl", MsgBoxStyle.Information, "Erro")
                End If
            End If
        End If
        For i2 As Integer = 0 To frm_cad_caixa.dbg_itens.RowCount - 1
            ' Rows whose column 1 is empty or Nothing are skipped, because VB compares Nothing as
            ' equal to "".
            If frm_cad_caixa.dbg_itens.Rows(i2).Cells(1).Value <> "" Then
                ' Backslashes and quotes are doubled before the id is put into the SQL text, so
                ' O'X becomes O''X.
                Dim vId_Pesquisa As String = Convert.ToString(frm_cad_caixa.dbg_itens.Rows(i2).Cells(9).Value).Replace("\", "\\").Replace("'", "''")
                TBPESQ = New Recordset
                TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                ' The client-side cursor makes RecordCount return the real row count. Lock type 3
                ' is adLockOptimistic.
                TBPESQ.Open("Select * from produto where id_produto = '" & vId_Pesquisa & "'", Conexao, CursorTypeEnum.adOpenDynamic, 3)

                Try
                    ' A product id not found in produto passes without any check.
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        ' The fields are checked in this order, and only the first missing one is
                        ' reported. Exit Sub then skips IMPRIMIR_SAT, and the Finally block still
                        ' closes TBPESQ.
                        If Convert.ToString(TBPESQ.Fields("ncm").Value) = "" Then
                            MsgBox("Falta o NCM do produto de código " & frm_cad_caixa.dbg_itens.Rows(i2).Cells(9).Value, MsgBoxStyle.Critical, "Erro.")
                            Exit Sub
                        ElseIf Convert.ToString(TBPESQ.Fields("Um").Value) = "" Then
                            MsgBox("Falta a UM do produto de código " & frm_cad_caixa.dbg_itens.Rows(i2).Cells(9).Value, MsgBoxStyle.Critical, "Erro.")
                            Exit Sub
                        ElseIf Convert.ToString(TBPESQ.Fields("id_cfop").Value) = "" Then
                            MsgBox("Falta a NATUREZA DE OPERAÇÃO do produto de código " & frm_cad_caixa.dbg_itens.Rows(i2).Cells(9).Value, MsgBoxStyle.Critical, "Erro.")
                            Exit Sub
                        ElseIf Convert.ToString(TBPESQ.Fields("id_origem_icms").Value) = "" Then
                            MsgBox("Falta a ORIGEM DO ICMS do produto de código " & frm_cad_caixa.dbg_itens.Rows(i2).Cells(9).Value, MsgBoxStyle.Critical, "Erro.")
                            Exit Sub
                        ElseIf Convert.ToString(TBPESQ.Fields("id_st").Value) = "" Then
                            MsgBox("Falta a SITUAÇÃO TRIBUTÁRIA do produto de código " & frm_cad_caixa.dbg_itens.Rows(i2).Cells(9).Value, MsgBoxStyle.Critical, "Erro.")
                            Exit Sub
                        End If
                    End If
                Finally
                    TBPESQ.Close()
                End Try

            End If
        Next

        ' This line is reached only when no item failed a check.
        IMPRIMIR_SAT()

    End Sub
    Private Sub frm_cad_caixa_cupom_fiscal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then '13 representa o código da tecla Enter na tabela ASCII
            ' Marking Enter as handled stops the focused control from processing it, and the sent
            ' Tab moves focus to the next control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_cad_caixa_cupom_fiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Imprimir_Cupom_Fiscal()
            Me.Close()
        ElseIf e.KeyCode = Keys.F3 Then
            ' Unlike F2 and Escape, F3 leaves the form open.
            Cancelar_Cupom_Fiscal()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
    Private Sub txt_valor_cupom_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_cupom.TextChanged

    End Sub
    Private Sub txt_valor_cupom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_cupom.KeyPress

    End Sub
End Class
