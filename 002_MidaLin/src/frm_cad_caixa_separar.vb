' Lets the cashier pick part of an open order's lines and either return them, move them to the
' mesa id '9999', or move them to another mesa/comanda or client. On load the form copies the main
' screen's item grid into its own grid, and the user types a chosen quantity in column 0 of each
' row. Each button then walks the rows with a non-blank column 0, changing the comanda_b and
' comanda_b_temp tables in step. A whole line is moved by re-pointing it, and a partial line is
' split into a new row plus a reduced original. Every path ends by telling frm_cad_caixa to reload
' its comanda and then closing.
Imports System.Drawing.Printing
Public Class frm_cad_caixa_separar
    ''' <summary>
    ''' Two print documents, one per receipt width. Because the fields are WithEvents, assigning a
    ''' new PrintDocument to one of them wires its PrintPage event to the matching Handles method
    ''' below, so the returned lines can be printed.
    ''' </summary>
    Private WithEvents ImpDevolucao As PrintDocument
    Private WithEvents ImpDevolucao58mm As PrintDocument

    ''' <summary>
    ''' Turns a cell or field value into text that can be placed between single quotes in the SQL
    ''' strings built here. Nothing and DBNull both become an empty string. Backslashes and single
    ''' quotes are doubled, so a'b\c becomes a''b\\c. Numeric text is not touched, so callers still
    ''' swap the decimal comma for a dot themselves.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' The combo is loaded first because it sets lbl_cliente's text. The other handlers read that
    ''' text to choose between mesa mode and client mode.
    ''' </summary>
    Private Sub frm_cad_caixa_separar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Combo_Cliente()
        Carregar_Itens()
    End Sub
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Close()
    End Sub
    ''' <summary>
    ''' Resets the target-selection controls and decides the form's mode from the global
    ''' vIndexar_Cliente_Comanda.
    ''' </summary>
    Private Sub Carregar_Combo_Cliente()
        lbl_cliente.Text = ""
        lbl_id_cliente.Text = ""
        cmb_nome_cliente.Text = ""

        ' In mode "Nao", lbl_cliente shows the text "Mesa/Comanda". Button1, the id lost-focus
        ' handler and the split inserts all test for that exact text. The user then types a mesa
        ' id directly into lbl_id_cliente.
        If vIndexar_Cliente_Comanda = "Nao" Then

            lbl_cliente.Text = "Mesa/Comanda"
            cmb_nome_cliente.Visible = False

        Else
            lbl_cliente.Visible = True
            lbl_id_cliente.Visible = True
            cmb_nome_cliente.Visible = True

            ' The leading empty item lets the user clear the choice, and the lost-focus handler
            ' turns an empty choice into an empty id. Items are appended without clearing first,
            ' which matches the single call from Load.
            cmb_nome_cliente.Items.Add("")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Every client's razao_social is listed, sorted by name. The id is looked up again by
            ' name when the combo loses focus.
            TB.Open("select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    cmb_nome_cliente.Items.Add(TB.Fields!razao_social.Value)
                    TB.MoveNext()
                Loop
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the selection grid from frm_cad_caixa.dbg_itens, but only while the main screen has a
    ''' comanda number. With no number the grid keeps whatever it had.
    ''' </summary>
    Private Sub Carregar_Itens()
        If frm_cad_caixa.txt_comanda.Text <> "" Then
            dbg_escolher_produtos.Rows.Clear()
            lbl_valor_acumulado.Text = "0,00"


            ' Source column n goes to target column n+1, so target column 1 holds the ordered
            ' quantity. Column 0 starts blank for the user's chosen quantity. Target column 5 is
            ' left unset and source column 4 is not copied. Later code reads column 2 as the
            ' description, column 3 as the unit price, column 4 as the line total and column 7 as
            ' id_interno.
            For linha = 0 To frm_cad_caixa.dbg_itens.RowCount - 1
                ' With Resume Next active, a cell that fails to copy, such as a row with fewer
                ' cells, is passed over and the row is still added.
                On Error Resume Next
                Dim Row As New DataGridViewRow()
                Row.CreateCells(dbg_escolher_produtos)
                Row.Cells(0).Value = ""
                Row.Cells(1).Value = frm_cad_caixa.dbg_itens.Rows(linha).Cells(0).Value
                Row.Cells(2).Value = frm_cad_caixa.dbg_itens.Rows(linha).Cells(1).Value
                Row.Cells(3).Value = frm_cad_caixa.dbg_itens.Rows(linha).Cells(2).Value
                Row.Cells(4).Value = frm_cad_caixa.dbg_itens.Rows(linha).Cells(3).Value
                Row.Cells(6).Value = frm_cad_caixa.dbg_itens.Rows(linha).Cells(5).Value
                Row.Cells(7).Value = frm_cad_caixa.dbg_itens.Rows(linha).Cells(6).Value
                Row.Cells(8).Value = frm_cad_caixa.dbg_itens.Rows(linha).Cells(7).Value
                Row.Cells(9).Value = frm_cad_caixa.dbg_itens.Rows(linha).Cells(8).Value
                Row.Cells(10).Value = frm_cad_caixa.dbg_itens.Rows(linha).Cells(9).Value
                Row.Cells(11).Value = frm_cad_caixa.dbg_itens.Rows(linha).Cells(10).Value
                dbg_escolher_produtos.Rows.Add(Row)


            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns part of a line. For each row whose chosen quantity is below the ordered one, both
    ''' copies of the line are reduced and an itens_excluidos record is written. At most one receipt
    ''' is printed per click, covering all chosen rows.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Dim devolucaoImpressa As Boolean = False
        For linha = 0 To dbg_escolher_produtos.RowCount - 1
            ' An untouched cell holds Nothing, and in VB Nothing compares equal to "". So only
            ' rows where the user typed something are processed.
            If dbg_escolher_produtos.Rows(linha).Cells(0).Value <> "" Then


                ' Only a strictly smaller quantity is handled here. A chosen quantity equal to or
                ' above the ordered one goes to the message branch and nothing is written for that
                ' row.
                If CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) < CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) Then


                    ' The comanda_b_temp lookup by id_interno acts as a guard. If no temp row
                    ' exists, no table is changed for this row, but printing below can still
                    ' happen.
                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open("Select * from comanda_b_temp where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TB.RecordCount > 0 Then

                        ' Quantity is decremented from the stored value, but valor_total is
                        ' recomputed from the grid as (ordered − chosen) × unit price. Example:
                        ' ordered 3, chosen 1, unit 5,5 gives quantity − '1' and valor_total '11'.
                        ' CStr follows the locale, so a value such as 2,5 is turned into 2.5 by
                        ' the Replace.
                        Conexao.Execute("update comanda_b set quantidade = quantidade - '" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)), ",", ".") & "',valor_total = '" & Replace(CStr((CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) - CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "' where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")
                        ' The same reduction is applied to comanda_b_temp with the same
                        ' id_interno, keeping the two tables' quantity and total in step.
                        Conexao.Execute("update comanda_b_temp set quantidade = quantidade - '" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)), ",", ".") & "',valor_total = '" & Replace(CStr((CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) - CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "' where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")
                        ' Logs the returned quantity with status 'E' and the fixed reason text.
                        ' The date comes from the clock, while the time, user, caixa and shift
                        ' come from the main screen. valor_unitario is column 3 and valor_total is
                        ' column 4 as copied from the main grid, not chosen × unit. id_referencia
                        ' is the main screen's comanda number.
                        Conexao.Execute("insert into itens_excluidos(id_usuario,id_caixa,data_exclusao,hora_exclusao,quantidade,valor_unitario,valor_total,descricao_produto,id_referencia,turno,status,motivo_cancelamento) values ('" & TextoSql(frm_cad_caixa.txt_usuario.Text) & "', '" & TextoSql(frm_cad_caixa.lbl_prox_caixa.Text) & "','" & Format(Now, "yyyy-MM-dd") & "','" & TextoSql(frm_cad_caixa.lbl_hora.Text) & "','" & Replace(TextoSql(dbg_escolher_produtos.Rows(linha).Cells(0).Value), ",", ".") & "', '" & Replace(TextoSql(dbg_escolher_produtos.Rows(linha).Cells(3).Value), ",", ".") & "', '" & Replace(TextoSql(dbg_escolher_produtos.Rows(linha).Cells(4).Value), ",", ".") & "','" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(2).Value) & "','" & TextoSql(frm_cad_caixa.txt_comanda.Text) & "','" & TextoSql(frm_cad_caixa.cmb_turno.Text) & "','" & "E" & "','" & "Devolução de produto" & "')")
                    End If
                    ' devolucaoImpressa limits printing to the first qualifying row. The print
                    ' handlers then list every chosen row themselves. The global vTamanho_Bobina
                    ' picks the layout; any value other than "58mm" uses the wider one.
                    If vImprimirCancelamento = "Sim" AndAlso Not devolucaoImpressa Then
                        devolucaoImpressa = True
                        If vTamanho_Bobina = "58mm" Then
                            ImpDevolucao58mm = New PrintDocument
                            ImpDevolucao58mm.Print()
                        Else
                            ImpDevolucao = New PrintDocument
                            ImpDevolucao.Print()
                        End If
                    End If

                Else
                    MsgBox("Operação não permitida quando a quantidade devolvida é igual a quantidade comprada. Para efetuar essa operação deve ser executada em EXCLUIR ITEM.", vbInformation + vbOKOnly, "Aviso.")
                End If
            End If

        Next
        ' After all rows, the main screen reloads the same comanda so its grid shows the reduced
        ' quantities. Then the form closes, even if some rows were refused.
        frm_cad_caixa.Consultar_Comanda()
        Close()
    End Sub
    ''' <summary>
    ''' Draws the return receipt from the grid's current state. The company name from the first
    ''' empresa row goes at the top, followed by a fixed title and one "quantity - description" line
    ''' per chosen row. The date/time and the column header are redrawn at the same fixed spots for
    ''' each chosen row.
    ''' </summary>
    Private Sub ImpDevolucao_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpDevolucao.PrintPage
        Dim fonte7 As New Font("Arial", 12, FontStyle.Bold)
        Dim fonte8 As New Font("Arial", 8, FontStyle.Regular)
        Dim Margin As Single = e.MarginBounds.Left
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only nome_fantasia is read, and only from the first row returned. With an empty empresa
        ' table the header line is left blank.
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields!nome_fantasia.Value, fonte7, Brushes.Black, 0, 0, New StringFormat)
        End If
        TBPESQ.Close()

        e.Graphics.DrawString("EXCLUSÃO DE PRODUTO", fonte8, Brushes.Black, 0, 25, New StringFormat)
        ' Item lines start at y 85 and step by 20. The reason line follows, and "Fim" comes 120
        ' below that. With two chosen rows the items sit at 85 and 105, the reason at 125 and
        ' "Fim" at 245.
        Dim y As Integer = 85
        For linha = 0 To dbg_escolher_produtos.RowCount - 1
            If dbg_escolher_produtos.Rows(linha).Cells(0).Value <> "" Then
                e.Graphics.DrawString("Data:" & Format(frm_cad_caixa.lbl_data.Text, "") & " - " & Format(frm_cad_caixa.lbl_hora.Text, ""), fonte8, Brushes.Black, 0, 50, New StringFormat)
                e.Graphics.DrawString("", fonte8, Brushes.Black, 0, 60, New StringFormat)
                e.Graphics.DrawString("Qtde   Produto", fonte8, Brushes.Black, 0, 65, New StringFormat)
                e.Graphics.DrawString(dbg_escolher_produtos.Rows(linha).Cells(0).Value & " - " & dbg_escolher_produtos.Rows(linha).Cells(2).Value, fonte8, Brushes.Black, 0, y, New StringFormat)
                y = y + 20
            End If
        Next
        e.Graphics.DrawString("Motivo: Devolução", fonte8, Brushes.Black, 0, y, New StringFormat)
        y = y + 20

        y = y + 100
        e.Graphics.DrawString("Fim", fonte8, Brushes.Black, 0, y, New StringFormat)
        ' The whole receipt fits one page, and the two fonts made for this page are released
        ' before returning.
        e.HasMorePages = False
        fonte7.Dispose()
        fonte8.Dispose()
    End Sub
    ''' <summary>
    ''' Same receipt as the wider layout, with slightly smaller fonts (10.875 bold and 8.7 regular).
    ''' It uses identical positions: items from y 85 in steps of 20, then the reason, then "Fim" 120
    ''' further down.
    ''' </summary>
    Private Sub ImpDevolucao58mm_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpDevolucao58mm.PrintPage
        Dim fonte15 As New Font("Arial", 10.875, FontStyle.Bold)
        Dim fonte16 As New Font("Arial", 8.7, FontStyle.Regular)
        Dim Margin As Single = e.MarginBounds.Left
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The company name is again taken from the first empresa row only, and the recordset is
        ' closed right after.
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields!nome_fantasia.Value, fonte15, Brushes.Black, 0, 0, New StringFormat)
        End If
        TBPESQ.Close()

        e.Graphics.DrawString("EXCLUSÃO DE PRODUTO", fonte16, Brushes.Black, 0, 25, New StringFormat)
        Dim y As Integer = 85
        For linha = 0 To dbg_escolher_produtos.RowCount - 1
            ' The date/time and header lines are drawn at y 50 and 65 inside the loop. Each chosen
            ' row redraws them over the same spot, so they appear once on paper.
            If dbg_escolher_produtos.Rows(linha).Cells(0).Value <> "" Then
                e.Graphics.DrawString("Data:" & Format(frm_cad_caixa.lbl_data.Text, "") & " - " & Format(frm_cad_caixa.lbl_hora.Text, ""), fonte16, Brushes.Black, 0, 50, New StringFormat)
                e.Graphics.DrawString("", fonte16, Brushes.Black, 0, 60, New StringFormat)
                e.Graphics.DrawString("Qtde   Produto", fonte16, Brushes.Black, 0, 65, New StringFormat)
                e.Graphics.DrawString(dbg_escolher_produtos.Rows(linha).Cells(0).Value & " - " & dbg_escolher_produtos.Rows(linha).Cells(2).Value, fonte16, Brushes.Black, 0, y, New StringFormat)
                y = y + 20
            End If
        Next
        e.Graphics.DrawString("Motivo: Devolução", fonte16, Brushes.Black, 0, y, New StringFormat)
        y = y + 20
        y = y + 100
        e.Graphics.DrawString("Fim", fonte16, Brushes.Black, 0, y, New StringFormat)
        ' One page only. Both fonts are disposed after drawing.
        e.HasMorePages = False
        fonte15.Dispose()
        fonte16.Dispose()
    End Sub

    ''' <summary>
    ''' True, after telling the user, when a chosen quantity is above the ordered one. On Error
    ''' Resume Next holds in this check only, not in the writes of its callers.
    ''' </summary>
    Private Function Quantidade_Maior_Que_Comprada() As Boolean
        ' Resume Next is enabled on the first pass. A row whose text does not convert with CDbl
        ' then falls through to the next row instead of stopping the check.
        For linha = 0 To dbg_escolher_produtos.RowCount - 1
            On Error Resume Next
            If dbg_escolher_produtos.Rows(linha).Cells(0).Value <> "" Then
                If CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) > CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) Then
                    MsgBox("Valor informado não pode ser maior que valor comprado. Por favor corrija", vbCritical + vbOKOnly, "Erro.")
                    Return True
                End If
            End If

        Next
        Return False
    End Function

    ''' <summary>
    ''' Moves chosen quantities to the mesa id '9999', after refusing the whole click if any chosen
    ''' quantity exceeds the ordered one. Whole lines are re-pointed in place, and partial lines are
    ''' split into a new row plus a reduced original.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        If Quantidade_Maior_Que_Comprada() Then Exit Sub
        For linha = 0 To dbg_escolher_produtos.RowCount - 1

            If dbg_escolher_produtos.Rows(linha).Cells(0).Value <> "" Then
                ' When the typed value matches the ordered quantity, the whole line moves. id_mesa
                ' is set to '9999' in both tables, and quantities and totals are left unchanged.
                ' id_interno goes through CInt, so it must be numeric here.
                If dbg_escolher_produtos.Rows(linha).Cells(0).Value = dbg_escolher_produtos.Rows(linha).Cells(1).Value Then

                    Conexao.Execute("update comanda_b set id_mesa = '" & "9999" & "' where id_interno = '" & CInt(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")
                    Conexao.Execute("update comanda_b_temp set id_mesa = '" & "9999" & "' where id_interno = '" & CInt(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")
                Else
                    ' Non-matching values are compared again as numbers. A row whose text differs
                    ' but whose number matches (such as "2,0" against 2) reaches neither branch
                    ' and is left as is.
                    If CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) <> CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) Then


                        ' The comanda_b_temp row supplies every column of the new split row.
                        ' Without it no insert or reduction happens for this row.
                        TB = New ADODB.Recordset
                        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TB.Open("Select * from comanda_b_temp where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TB.RecordCount > 0 Then

                            ' Creates the split-off part in comanda_b. Quantity is the chosen
                            ' amount, valor_total is chosen × unit price, id_mesa is '9999',
                            ' id_referencia is the main screen's comanda and id_usuario is the
                            ' current user. Every other column is copied from the temp row.
                            ' Example: chosen 1 of 3 at 5,5 gives a new row with quantity 1 and
                            ' total 5.5.
                            Conexao.Execute("insert into comanda_b (id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque, um,id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,turno,imp_compl,id_fornecedor,razao_social, taxa_servico) values ('" & TextoSql(frm_cad_caixa.txt_comanda.Text) & "','" & TextoSql(frm_cad_caixa.txt_usuario.Text) & "','" & Replace(TextoSql(dbg_escolher_produtos.Rows(linha).Cells(0).Value), ",", ".") & "', '" & TextoSql(TB.Fields!id_produto.Value) & "', " & "'" & TextoSql(TB.Fields!observacao.Value) & "','" & Format(TB.Fields!data_emissao.Value, "yyyy/MM/dd") & "','" & TextoSql(TB.Fields!pago.Value) & "','" & TextoSql(TB.Fields!impresso.Value) & "','" & Replace(TextoSql(TB.Fields!valor_unitario.Value), ",", ".") & "', " & "'" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "', '" & TextoSql(TB.Fields!baixa_estoque.Value) & "','" & TextoSql(TB.Fields!um.Value) & "','" & TextoSql(TB.Fields!id_caixa.Value) & "','" & TextoSql(TB.Fields!descricao_produto.Value) & "', " & "'" & TextoSql(TB.Fields!id_comanda.Value) & "', '" & TextoSql(TB.Fields!codigo_barras.Value) & "','" & TextoSql(TB.Fields!porta_saida.Value) & "', '" & TextoSql(TB.Fields!pedido_app.Value) & "', '" & "9999" & "','" & TextoSql(TB.Fields!horario_lcto.Value) & "', " & "'" & TextoSql(TB.Fields!cliente_retira.Value) & "', '" & TextoSql(TB.Fields!id_familia.Value) & "', '" & TextoSql(TB.Fields!turno.Value) & "','" & TextoSql(TB.Fields!imp_compl.Value) & "','" & TextoSql(TB.Fields!id_fornecedor.Value) & "', " & "'" & TextoSql(TB.Fields!razao_social.Value) & "', '" & Replace(TextoSql(TB.Fields!taxa_servico.Value), ",", ".") & "')")
                            ' The original comanda_b line then loses the same quantity, and its
                            ' total becomes (ordered − chosen) × unit. With 1 of 3 at 5,5 it keeps
                            ' 2 and 11, so the two rows together still total 16.5.
                            Conexao.Execute("update comanda_b set quantidade = quantidade - '" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)), ",", ".") & "',valor_total = '" & Replace(CStr((CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) - CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "' where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")

                            ' The same split is mirrored into comanda_b_temp. The insert must come
                            ' before the temp reduction below, because the copied columns were
                            ' read from TB earlier and do not depend on the order.
                            Conexao.Execute("insert into comanda_b_temp (id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque, um,id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,turno,imp_compl,id_fornecedor,razao_social, taxa_servico) values ('" & TextoSql(frm_cad_caixa.txt_comanda.Text) & "','" & TextoSql(frm_cad_caixa.txt_usuario.Text) & "','" & Replace(TextoSql(dbg_escolher_produtos.Rows(linha).Cells(0).Value), ",", ".") & "', '" & TextoSql(TB.Fields!id_produto.Value) & "', " & "'" & TextoSql(TB.Fields!observacao.Value) & "','" & Format(TB.Fields!data_emissao.Value, "yyyy/MM/dd") & "','" & TextoSql(TB.Fields!pago.Value) & "','" & TextoSql(TB.Fields!impresso.Value) & "','" & Replace(TextoSql(TB.Fields!valor_unitario.Value), ",", ".") & "', " & "'" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "', '" & TextoSql(TB.Fields!baixa_estoque.Value) & "','" & TextoSql(TB.Fields!um.Value) & "','" & TextoSql(TB.Fields!id_caixa.Value) & "','" & TextoSql(TB.Fields!descricao_produto.Value) & "', " & "'" & TextoSql(TB.Fields!id_comanda.Value) & "', '" & TextoSql(TB.Fields!codigo_barras.Value) & "','" & TextoSql(TB.Fields!porta_saida.Value) & "', '" & TextoSql(TB.Fields!pedido_app.Value) & "', '" & "9999" & "','" & TextoSql(TB.Fields!horario_lcto.Value) & "', " & "'" & TextoSql(TB.Fields!cliente_retira.Value) & "', '" & TextoSql(TB.Fields!id_familia.Value) & "', '" & TextoSql(TB.Fields!turno.Value) & "','" & TextoSql(TB.Fields!imp_compl.Value) & "','" & TextoSql(TB.Fields!id_fornecedor.Value) & "', " & "'" & TextoSql(TB.Fields!razao_social.Value) & "', '" & Replace(TextoSql(TB.Fields!taxa_servico.Value), ",", ".") & "')")
                            Conexao.Execute("update comanda_b_temp set quantidade = quantidade - '" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)), ",", ".") & "',valor_total = '" & Replace(CStr((CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) - CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "' where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")

                        End If
                    End If
                End If

            End If
        Next
        ' The main screen's second comanda field is set to the same '9999' written into id_mesa
        ' before the reload.
        frm_cad_caixa.txt_comanda1.Text = "9999"
        frm_cad_caixa.Consultar_Comanda()

        Close()
    End Sub

    Private Sub dbg_escolher_produtos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_escolher_produtos.CellContentClick

    End Sub

    ''' <summary>
    ''' Recomputes the running total of the chosen lines each time a cell is entered. The label text
    ''' serves as the accumulator, being parsed with CDbl and re-formatted on every row. Example: 2
    ''' at 3,5 and 1 at 10 gives 7,00 and then 17,00.
    ''' </summary>
    Private Sub dbg_escolher_produtos_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_escolher_produtos.CellEnter
        lbl_valor_acumulado.Text = "0,00"
        For linha = 0 To dbg_escolher_produtos.RowCount - 1
            If dbg_escolher_produtos.Rows(linha).Cells(0).Value <> "" Then

                ' A non-numeric chosen quantity makes CDbl raise here, because this handler has no
                ' error trap.
                lbl_valor_acumulado.Text = Format(CDbl(lbl_valor_acumulado.Text) + (CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), "#0.00")


            End If
        Next
    End Sub

    Private Sub cmb_nome_cliente_Click(sender As Object, e As EventArgs) Handles cmb_nome_cliente.Click

    End Sub

    ''' <summary>
    ''' Moves the chosen quantities to another mesa/comanda. It does nothing for an empty id or
    ''' "000000", or when no mesa row matches. The target mesa is checked for being blocked or,
    ''' under the daily-comanda setting, not released. Quantities are then validated, and the mesa
    ''' is opened if it is closed before any line moves.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If lbl_id_cliente.Text <> "" Then
            If lbl_id_cliente.Text <> "000000" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' In mesa mode the typed id is the mesa id. In client mode the mesa id is
                ' characters 3 to 6 of the client id, so "001234" gives "1234". Every later
                ' statement that targets the mesa repeats this choice.
                If lbl_cliente.Text = "Mesa/Comanda" Then
                    TB.Open("Select * from mesa where id_mesa = '" & TextoSql(lbl_id_cliente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    TB.Open("Select * from mesa where id_mesa = '" & TextoSql(Mid(lbl_id_cliente.Text, 3, 4)) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    ' The blocked and daily checks clear the typed id before exiting, so the user
                    ' must enter a target again.
                    If TB.Fields!comanda_bloqueada.Value = "Sim" Then
                        MsgBox("Operação não permitida para uma comanda bloqueada.", vbInformation + vbOKOnly, "Verifique a comanda.")
                        lbl_id_cliente.Text = ""
                        Exit Sub
                    End If
                    If wComandaDiaria = "Sim" Then
                        If TB.Fields!cdb.Value = "Sim" Then
                            lbl_id_cliente.Text = ""
                            lbl_id_cliente.Focus()
                            MsgBox("Comanda não liberada para utilização.", vbInformation + vbOKOnly, "Aviso.")
                            Exit Sub
                        End If
                    End If
                    ' Validation comes after the mesa checks. A refused quantity therefore leaves
                    ' the typed id in place, and no table has been changed yet.
                    If Quantidade_Maior_Que_Comprada() Then Exit Sub
                    ' Appending "" lets a Null mesa_aberta compare as text. Only an exact "Nao"
                    ' opens the mesa; any other value just refreshes hora_ultimo_pedido.
                    If TB.Fields!mesa_aberta.Value & "" = "Nao" Then

                        vPesquisa3 = ""
                        If vIndexar_Cliente_Comanda = "Sim" Then


                            ' In client mode the client's name is looked up by the full id text,
                            ' unlike the mesa, which uses the shortened id. It is stored in the
                            ' mesa's nome_cliente, and with no match the name stays empty.
                            TBPESQ = New ADODB.Recordset
                            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                            TBPESQ.Open("Select * from cliente where id_cliente = '" & TextoSql(lbl_id_cliente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            If TBPESQ.RecordCount > 0 Then
                                TBPESQ.MoveFirst()
                                vPesquisa3 = TBPESQ.Fields!razao_social.Value


                            End If

                        End If
                        If lbl_cliente.Text = "Mesa/Comanda" Then
                            ' Opening a mesa resets pagamento_parcial to 0.00 and marks it open.
                            ' It stamps the main screen's time as both the start and last-order
                            ' time, records the current user as the one who opened it, sets the
                            ' date from the main screen and sets retira to "Nao".
                            sql = "update mesa set pagamento_parcial = '" & "0.00" & "', mesa_aberta = '" & "Sim" & "', hora_mesa_inicial = '" & TextoSql(frm_cad_caixa.lbl_hora.Text) & "', garcom_abriu = '" & TextoSql(frm_cad_caixa.txt_usuario.Text) & "', hora_ultimo_pedido = '" & TextoSql(frm_cad_caixa.lbl_hora.Text) & "', data_abertura = '" & Format(CDate(frm_cad_caixa.lbl_data.Value), "yyyy/MM/dd") & "', retira = '" & "Nao" & "', nome_cliente = '" & TextoSql(vPesquisa3) & "' where id_mesa = '" & TextoSql(lbl_id_cliente.Text) & "'"

                            Conexao.Execute(sql)
                        Else
                            sql = "update mesa set pagamento_parcial = '" & "0.00" & "', mesa_aberta = '" & "Sim" & "', hora_mesa_inicial = '" & TextoSql(frm_cad_caixa.lbl_hora.Text) & "', garcom_abriu = '" & TextoSql(frm_cad_caixa.txt_usuario.Text) & "', hora_ultimo_pedido = '" & TextoSql(frm_cad_caixa.lbl_hora.Text) & "', data_abertura = '" & Format(CDate(frm_cad_caixa.lbl_data.Value), "yyyy/MM/dd") & "', retira = '" & "Nao" & "', nome_cliente = '" & TextoSql(vPesquisa3) & "' where id_mesa = '" & TextoSql(Mid(lbl_id_cliente.Text, 3, 4)) & "'"

                            Conexao.Execute(sql)
                        End If

                    Else

                        sql = "update mesa set hora_ultimo_pedido = '" & TextoSql(frm_cad_caixa.lbl_hora.Text) & "' where id_mesa = '" & TextoSql(If(lbl_cliente.Text = "Mesa/Comanda", lbl_id_cliente.Text, Mid(lbl_id_cliente.Text, 3, 4))) & "'"
                        Conexao.Execute(sql)
                    End If
                    ' From here TB is reused for comanda_b_temp rows. Every mesa field needed has
                    ' already been read above.
                    For linha = 0 To dbg_escolher_produtos.RowCount - 1

                        If dbg_escolher_produtos.Rows(linha).Cells(0).Value <> "" Then
                            ' For a whole line, only id_referencia is changed, in both tables, to
                            ' the target id. The row's quantity, total and id_mesa stay the same.
                            If dbg_escolher_produtos.Rows(linha).Cells(0).Value = dbg_escolher_produtos.Rows(linha).Cells(1).Value Then
                                If lbl_cliente.Text = "Mesa/Comanda" Then
                                    Conexao.Execute("update comanda_b set id_referencia = '" & TextoSql(lbl_id_cliente.Text) & "' where id_interno = '" & CInt(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")
                                    Conexao.Execute("update comanda_b_temp set id_referencia = '" & TextoSql(lbl_id_cliente.Text) & "' where id_interno = '" & CInt(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")
                                Else
                                    Conexao.Execute("update comanda_b set id_referencia = '" & TextoSql(Mid(lbl_id_cliente.Text, 3, 4)) & "' where id_interno = '" & CInt(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")
                                    Conexao.Execute("update comanda_b_temp set id_referencia = '" & TextoSql(Mid(lbl_id_cliente.Text, 3, 4)) & "' where id_interno = '" & CInt(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")

                                End If

                            Else
                                If CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) <> CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) Then


                                    TB = New ADODB.Recordset
                                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                    TB.Open("Select * from comanda_b_temp where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                    If TB.RecordCount > 0 Then
                                        If lbl_cliente.Text = "Mesa/Comanda" Then
                                            ' A partial line is split as in Button20. The new rows
                                            ' get the target id as id_referencia and an empty
                                            ' id_mesa instead of '9999'. The original rows are
                                            ' reduced by the chosen quantity and given (ordered −
                                            ' chosen) × unit as their total.
                                            Conexao.Execute("insert into comanda_b (id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque, um,id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,turno,imp_compl,id_fornecedor,razao_social, taxa_servico) values ('" & TextoSql(lbl_id_cliente.Text) & "','" & TextoSql(frm_cad_caixa.txt_usuario.Text) & "','" & Replace(TextoSql(dbg_escolher_produtos.Rows(linha).Cells(0).Value), ",", ".") & "', '" & TextoSql(TB.Fields!id_produto.Value) & "', " & "'" & TextoSql(TB.Fields!observacao.Value) & "','" & Format(TB.Fields!data_emissao.Value, "yyyy/MM/dd") & "','" & TextoSql(TB.Fields!pago.Value) & "','" & TextoSql(TB.Fields!impresso.Value) & "','" & Replace(TextoSql(TB.Fields!valor_unitario.Value), ",", ".") & "', " & "'" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "', '" & TextoSql(TB.Fields!baixa_estoque.Value) & "','" & TextoSql(TB.Fields!um.Value) & "','" & TextoSql(TB.Fields!id_caixa.Value) & "','" & TextoSql(TB.Fields!descricao_produto.Value) & "', " & "'" & TextoSql(TB.Fields!id_comanda.Value) & "', '" & TextoSql(TB.Fields!codigo_barras.Value) & "','" & TextoSql(TB.Fields!porta_saida.Value) & "', '" & TextoSql(TB.Fields!pedido_app.Value) & "', '" & "" & "','" & TextoSql(TB.Fields!horario_lcto.Value) & "', " & "'" & TextoSql(TB.Fields!cliente_retira.Value) & "', '" & TextoSql(TB.Fields!id_familia.Value) & "', '" & TextoSql(TB.Fields!turno.Value) & "','" & TextoSql(TB.Fields!imp_compl.Value) & "','" & TextoSql(TB.Fields!id_fornecedor.Value) & "', " & "'" & TextoSql(TB.Fields!razao_social.Value) & "', '" & Replace(TextoSql(TB.Fields!taxa_servico.Value), ",", ".") & "')")
                                            Conexao.Execute("update comanda_b set quantidade = quantidade - '" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)), ",", ".") & "',valor_total = '" & Replace(CStr((CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) - CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "' where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")

                                            Conexao.Execute("insert into comanda_b_temp (id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque, um,id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,turno,imp_compl,id_fornecedor,razao_social, taxa_servico) values ('" & TextoSql(lbl_id_cliente.Text) & "','" & TextoSql(frm_cad_caixa.txt_usuario.Text) & "','" & Replace(TextoSql(dbg_escolher_produtos.Rows(linha).Cells(0).Value), ",", ".") & "', '" & TextoSql(TB.Fields!id_produto.Value) & "', " & "'" & TextoSql(TB.Fields!observacao.Value) & "','" & Format(TB.Fields!data_emissao.Value, "yyyy/MM/dd") & "','" & TextoSql(TB.Fields!pago.Value) & "','" & TextoSql(TB.Fields!impresso.Value) & "','" & Replace(TextoSql(TB.Fields!valor_unitario.Value), ",", ".") & "', " & "'" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "', '" & TextoSql(TB.Fields!baixa_estoque.Value) & "','" & TextoSql(TB.Fields!um.Value) & "','" & TextoSql(TB.Fields!id_caixa.Value) & "','" & TextoSql(TB.Fields!descricao_produto.Value) & "', " & "'" & TextoSql(TB.Fields!id_comanda.Value) & "', '" & TextoSql(TB.Fields!codigo_barras.Value) & "','" & TextoSql(TB.Fields!porta_saida.Value) & "', '" & TextoSql(TB.Fields!pedido_app.Value) & "', '" & "" & "','" & TextoSql(TB.Fields!horario_lcto.Value) & "', " & "'" & TextoSql(TB.Fields!cliente_retira.Value) & "', '" & TextoSql(TB.Fields!id_familia.Value) & "', '" & TextoSql(TB.Fields!turno.Value) & "','" & TextoSql(TB.Fields!imp_compl.Value) & "','" & TextoSql(TB.Fields!id_fornecedor.Value) & "', " & "'" & TextoSql(TB.Fields!razao_social.Value) & "', '" & Replace(TextoSql(TB.Fields!taxa_servico.Value), ",", ".") & "')")
                                            Conexao.Execute("update comanda_b_temp set quantidade = quantidade - '" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)), ",", ".") & "',valor_total = '" & Replace(CStr((CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) - CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "' where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")
                                        Else
                                            ' Client-mode copy of the split, differing only in
                                            ' using characters 3 to 6 of the typed id as
                                            ' id_referencia.
                                            Conexao.Execute("insert into comanda_b (id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque, um,id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,turno,imp_compl,id_fornecedor,razao_social, taxa_servico) values ('" & TextoSql(Mid(lbl_id_cliente.Text, 3, 4)) & "','" & TextoSql(frm_cad_caixa.txt_usuario.Text) & "','" & Replace(TextoSql(dbg_escolher_produtos.Rows(linha).Cells(0).Value), ",", ".") & "', '" & TextoSql(TB.Fields!id_produto.Value) & "', " & "'" & TextoSql(TB.Fields!observacao.Value) & "','" & Format(TB.Fields!data_emissao.Value, "yyyy/MM/dd") & "','" & TextoSql(TB.Fields!pago.Value) & "','" & TextoSql(TB.Fields!impresso.Value) & "','" & Replace(TextoSql(TB.Fields!valor_unitario.Value), ",", ".") & "', " & "'" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "', '" & TextoSql(TB.Fields!baixa_estoque.Value) & "','" & TextoSql(TB.Fields!um.Value) & "','" & TextoSql(TB.Fields!id_caixa.Value) & "','" & TextoSql(TB.Fields!descricao_produto.Value) & "', " & "'" & TextoSql(TB.Fields!id_comanda.Value) & "', '" & TextoSql(TB.Fields!codigo_barras.Value) & "','" & TextoSql(TB.Fields!porta_saida.Value) & "', '" & TextoSql(TB.Fields!pedido_app.Value) & "', '" & "" & "','" & TextoSql(TB.Fields!horario_lcto.Value) & "', " & "'" & TextoSql(TB.Fields!cliente_retira.Value) & "', '" & TextoSql(TB.Fields!id_familia.Value) & "', '" & TextoSql(TB.Fields!turno.Value) & "','" & TextoSql(TB.Fields!imp_compl.Value) & "','" & TextoSql(TB.Fields!id_fornecedor.Value) & "', " & "'" & TextoSql(TB.Fields!razao_social.Value) & "', '" & Replace(TextoSql(TB.Fields!taxa_servico.Value), ",", ".") & "')")
                                            Conexao.Execute("update comanda_b set quantidade = quantidade - '" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)), ",", ".") & "',valor_total = '" & Replace(CStr((CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) - CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "' where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")

                                            Conexao.Execute("insert into comanda_b_temp (id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque, um,id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,turno,imp_compl,id_fornecedor,razao_social, taxa_servico) values ('" & TextoSql(Mid(lbl_id_cliente.Text, 3, 4)) & "','" & TextoSql(frm_cad_caixa.txt_usuario.Text) & "','" & Replace(TextoSql(dbg_escolher_produtos.Rows(linha).Cells(0).Value), ",", ".") & "', '" & TextoSql(TB.Fields!id_produto.Value) & "', " & "'" & TextoSql(TB.Fields!observacao.Value) & "','" & Format(TB.Fields!data_emissao.Value, "yyyy/MM/dd") & "','" & TextoSql(TB.Fields!pago.Value) & "','" & TextoSql(TB.Fields!impresso.Value) & "','" & Replace(TextoSql(TB.Fields!valor_unitario.Value), ",", ".") & "', " & "'" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "', '" & TextoSql(TB.Fields!baixa_estoque.Value) & "','" & TextoSql(TB.Fields!um.Value) & "','" & TextoSql(TB.Fields!id_caixa.Value) & "','" & TextoSql(TB.Fields!descricao_produto.Value) & "', " & "'" & TextoSql(TB.Fields!id_comanda.Value) & "', '" & TextoSql(TB.Fields!codigo_barras.Value) & "','" & TextoSql(TB.Fields!porta_saida.Value) & "', '" & TextoSql(TB.Fields!pedido_app.Value) & "', '" & "" & "','" & TextoSql(TB.Fields!horario_lcto.Value) & "', " & "'" & TextoSql(TB.Fields!cliente_retira.Value) & "', '" & TextoSql(TB.Fields!id_familia.Value) & "', '" & TextoSql(TB.Fields!turno.Value) & "','" & TextoSql(TB.Fields!imp_compl.Value) & "','" & TextoSql(TB.Fields!id_fornecedor.Value) & "', " & "'" & TextoSql(TB.Fields!razao_social.Value) & "', '" & Replace(TextoSql(TB.Fields!taxa_servico.Value), ",", ".") & "')")
                                            Conexao.Execute("update comanda_b_temp set quantidade = quantidade - '" & Replace(CStr(CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)), ",", ".") & "',valor_total = '" & Replace(CStr((CDbl(dbg_escolher_produtos.Rows(linha).Cells(1).Value) - CDbl(dbg_escolher_produtos.Rows(linha).Cells(0).Value)) * CDbl(dbg_escolher_produtos.Rows(linha).Cells(3).Value)), ",", ".") & "' where id_interno = '" & TextoSql(dbg_escolher_produtos.Rows(linha).Cells(7).Value) & "'")
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    Next

                    ' The main screen is switched to the target mesa id and the table list is
                    ' refreshed before closing.
                    frm_cad_caixa.txt_comanda.Text = If(lbl_cliente.Text = "Mesa/Comanda", lbl_id_cliente.Text, Mid(lbl_id_cliente.Text, 3, 4))
                    frm_cad_caixa.Consultar_Comanda()
                    ' The counter is reset before Atualizar_Mesas, which redraws the mesa list so
                    ' that a mesa opened above appears as open.
                    vQuantidadeMesaAberta = 0
                    frm_cad_caixa.Atualizar_Mesas()
                    Close()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Resolves the typed or chosen client name to its id by exact match on razao_social. With
    ''' duplicate names the first row returned is used, and an unknown name clears the id so Button1
    ''' does nothing.
    ''' </summary>
    Private Sub cmb_nome_cliente_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_cliente.LostFocus
        If cmb_nome_cliente.Text = "" Then
            lbl_id_cliente.Text = ""
        Else
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where razao_social = '" & TextoSql(cmb_nome_cliente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                lbl_id_cliente.Text = TB.Fields!id_cliente.Value
                lbl_cliente.Visible = True
                lbl_id_cliente.Visible = True
            Else
                lbl_id_cliente.Text = ""
            End If
        End If
    End Sub

    Private Sub lbl_id_cliente_TextChanged(sender As Object, e As EventArgs) Handles lbl_id_cliente.TextChanged

    End Sub

    ''' <summary>
    ''' In mesa mode the typed id is left-padded with zeros to four characters, so "7" becomes
    ''' "0007". Text already four or more characters long is unchanged. Client mode leaves the id as
    ''' typed or looked up.
    ''' </summary>
    Private Sub lbl_id_cliente_LostFocus(sender As Object, e As EventArgs) Handles lbl_id_cliente.LostFocus
        If lbl_cliente.Text = "Mesa/Comanda" Then
            lbl_id_cliente.Text = lbl_id_cliente.Text.PadLeft(4, "0"c)
        End If
    End Sub

    Private Sub cmb_nome_cliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_nome_cliente.SelectedIndexChanged

    End Sub
End Class
