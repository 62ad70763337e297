' Shows the open tables and unpaid deliveries as clickable tiles, maps the function keys to
' cashier actions, resets and totals the payment fields, and removes one item from an open tab.
' The tile loader reads the mesa and delivery tables through the form-wide recordsets TB and
' TBPESQ. It redraws flow_mesas only when a count differs from the one kept in
' vQuantidadeMesaAberta or vQuantidadeDeliveryAberto, so callers force a redraw by first setting
' those counts to 0 or 9999. Clicking a tile copies its Name into txt_comanda and calls
' Consultar_Comanda. ExcluirItem archives and deletes the selected row, may print and mail a
' notice, and then reloads the same tab.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO.File
Imports IWshRuntimeLibrary
Imports SHDocVw
Imports System.Net.Mail
Imports System.Net

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two passes. The first pass runs only when at least one table is open and the table
    ''' count has changed; it rebuilds table tiles and then delivery tiles, and stores both counts.
    ''' The second pass always runs and rebuilds everything when the unpaid-delivery count has
    ''' changed. Example: 3 tables and 1 delivery are stored and a second delivery arrives; the
    ''' first pass is skipped because there are still 3 tables, and the second pass sees 2 ≠ 1 and
    ''' redraws.
    ''' </summary>
    Public Sub Carregar_Mesa_Aberta_1()

        ' TB is shared with the rest of the form, so closing and replacing it here drops any
        ' position another method held in it.
        Fechar_Recordset(TB)
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real number of rows, and every count
        ' comparison below depends on that.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from mesa where mesa_aberta = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim RS = TB.RecordCount

        Dim img As Image


        If RS > 0 Then


            ' Redrawing only on a change lets repeated calls leave existing tiles and their loaded
            ' images in place.
            If TB.RecordCount <> vQuantidadeMesaAberta Then
                ' The old tiles and their images are disposed before the new ones are added.
                Limpar_Flow_Mesas()
                TB.MoveFirst()
                While Not TB.EOF

                    Dim lbl As New Label
                    ' From here to the end of the procedure, a failing statement, such as a
                    ' missing image under c:\MidaLin or a null field, is skipped and the tile is
                    ' still added.
                    On Error Resume Next

                    With lbl
                        ' Every tile in both passes is 68 by 60 pixels, with the picture at the
                        ' top and the id at the bottom.
                        .Size = New Size(68, 60)

                        ' A click loads the tab, and a double click also prints it and then
                        ' rebuilds the tiles.
                        AddHandler lbl.Click, AddressOf Label_Click
                        AddHandler lbl.DoubleClick, AddressOf Label_DoubleClick

                        .TextAlign = ContentAlignment.BottomCenter
                        .Font = New Font(lbl.Font, FontStyle.Bold)

                        ' The picture is chosen in priority order: a take-away order ("Sim" in
                        ' retira) comes before a non-empty observation, and either one replaces
                        ' the plain table picture.
                        If TB.Fields("retira").Value = "Sim" Then
                            img = Image.FromFile("c:\MidaLin\retira.jpg")
                        ElseIf TB.Fields("observacao").Value <> "" Then
                            img = Image.FromFile("c:\MidaLin\aviso.jpg")
                        Else
                            img = Image.FromFile("c:\MidaLin\mesa.jpg")
                        End If

                        .Image = img
                        .ImageAlign = ContentAlignment.TopCenter

                        ' pedido_fechamento codes: "s" gives an orange background; "e" gives the
                        ' closed-table picture with red text and keeps the default background; "x"
                        ' gives orange with black text; any other value gives white with black
                        ' text.
                        If TB.Fields("pedido_fechamento").Value = "s" Then
                            .BackColor = Color.Orange

                        Else
                            If TB.Fields("pedido_fechamento").Value = "e" Then
                                img = Image.FromFile("c:\MidaLin\mesaf.jpg")

                                .Image = img
                                .ForeColor = Color.Red
                            Else
                                If TB.Fields("pedido_fechamento").Value = "x" Then
                                    .BackColor = Color.Orange
                                    .ForeColor = Color.Black
                                Else
                                    .BackColor = Color.White
                                    .ForeColor = Color.Black
                                End If
                            End If
                        End If


                        .FlatStyle = FlatStyle.Flat
                        ' Text and Name both hold id_mesa, and the click handlers read Name as the
                        ' tab number.
                        .Text = TB.Fields("id_mesa").Value
                        .Visible = True
                        .Name = TB.Fields("id_mesa").Value

                    End With

                    flow_mesas.Controls.Add(lbl)

                    TB.MoveNext()
                End While

                ' Delivery tiles are added after the table tiles, so they always follow the tables
                ' in the panel.
                Fechar_Recordset(TBPESQ)
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                TBPESQ.Open("Select * from delivery where pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' MoveFirst is not needed here because a freshly opened recordset starts on its
                ' first row.
                If TBPESQ.RecordCount > 0 Then
                    While Not TBPESQ.EOF


                        Dim lbl As New Label
                        On Error Resume Next

                        With lbl
                            .Size = New Size(68, 60)

                            AddHandler lbl.Click, AddressOf Label_Click
                            AddHandler lbl.DoubleClick, AddressOf Label_DoubleClick


                            img = Image.FromFile("c:\MidaLin\telefone.jpg")
                            .Image = img
                            .ImageAlign = ContentAlignment.TopCenter


                            .TextAlign = ContentAlignment.BottomCenter

                            .ForeColor = Color.OrangeRed

                            .FlatStyle = FlatStyle.Flat
                            ' A delivery is identified by its phone number, which becomes both its
                            ' caption and the Name the click handlers pass on as the tab.
                            .Text = TBPESQ.Fields("telefone").Value
                            .Visible = True
                            .Name = TBPESQ.Fields("telefone").Value


                        End With

                        flow_mesas.Controls.Add(lbl)

                        TBPESQ.MoveNext()
                    End While
                End If
                ' RecordCount does not change when the loop reaches EOF, so the stored counts are
                ' the full row counts.
                vQuantidadeDeliveryAberto = TBPESQ.RecordCount
                vQuantidadeMesaAberta = TB.RecordCount
            End If
        End If


        ' The unpaid deliveries are read again even when the first pass just drew them; the
        ' comparison below then sees an equal count and skips a second redraw.
        Fechar_Recordset(TBPESQ)
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TBPESQ.Open("Select * from delivery where pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        ' The inner test is the one that matters: the tiles are rebuilt only when the delivery
        ' count differs from the stored one.
        If TBPESQ.RecordCount > 0 Or TBPESQ.RecordCount <> vQuantidadeDeliveryAberto Then


            If TBPESQ.RecordCount <> vQuantidadeDeliveryAberto Then


                ' Clearing the panel removes the table tiles too, so they must be drawn again
                ' before the deliveries to keep the same order.
                Limpar_Flow_Mesas()

                Fechar_Recordset(TB)
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from mesa where mesa_aberta = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then

                    TB.MoveFirst()
                    While Not TB.EOF

                        Dim lbl As New Label
                        On Error Resume Next
                        With lbl
                            .Size = New Size(68, 60)

                            AddHandler lbl.Click, AddressOf Label_Click
                            AddHandler lbl.DoubleClick, AddressOf Label_DoubleClick

                            ' In this pass every table gets the plain picture, with no take-away
                            ' or observation picture, and a table marked "x" falls to white with
                            ' black text.
                            img = Image.FromFile("c:\MidaLin\mesa.jpg")
                            .Image = img
                            .ImageAlign = ContentAlignment.TopCenter


                            .TextAlign = ContentAlignment.BottomCenter

                            If TB.Fields("pedido_fechamento").Value = "s" Then
                                .BackColor = Color.Orange

                            Else
                                If TB.Fields("pedido_fechamento").Value = "e" Then
                                    img = Image.FromFile("c:\MidaLin\mesaf.jpg")

                                    .Image = img
                                    .ForeColor = Color.Red
                                Else
                                    .BackColor = Color.White
                                    .ForeColor = Color.Black
                                End If
                            End If


                            .FlatStyle = FlatStyle.Flat
                            .Text = TB.Fields("id_mesa").Value
                            .Visible = True
                            .Name = TB.Fields("id_mesa").Value


                        End With

                        flow_mesas.Controls.Add(lbl)

                        TB.MoveNext()
                    End While
                End If
                ' TBPESQ is still on its first row because it was just opened; with no unpaid
                ' delivery, EOF is already true and no tile is added.
                While Not TBPESQ.EOF

                    Dim lbl As New Label
                    On Error Resume Next
                    With lbl
                        .Size = New Size(68, 60)

                        AddHandler lbl.Click, AddressOf Label_Click
                        AddHandler lbl.DoubleClick, AddressOf Label_DoubleClick

                        img = Image.FromFile("c:\MidaLin\telefone.jpg")
                        .Image = img
                        .ImageAlign = ContentAlignment.TopCenter


                        .TextAlign = ContentAlignment.BottomCenter

                        .ForeColor = Color.OrangeRed

                        .FlatStyle = FlatStyle.Flat
                        .Text = TBPESQ.Fields("telefone").Value
                        .Visible = True
                        .Name = TBPESQ.Fields("telefone").Value


                    End With

                    flow_mesas.Controls.Add(lbl)

                    TBPESQ.MoveNext()
                End While
                ' Only the delivery count is stored in this pass; vQuantidadeMesaAberta keeps the
                ' value from the first pass or from the caller.
                vQuantidadeDeliveryAberto = TBPESQ.RecordCount
            End If
        End If

    End Sub

    ''' <summary>
    ''' The controls are copied to an array before Clear so each one can still be disposed after it
    ''' is removed. Each image is detached and then disposed, which releases the file that
    ''' Image.FromFile keeps open. An empty panel gives a zero-length array and nothing is disposed.
    ''' </summary>
    Private Sub Limpar_Flow_Mesas()
        Dim removidos(flow_mesas.Controls.Count - 1) As Control
        flow_mesas.Controls.CopyTo(removidos, 0)
        flow_mesas.Controls.Clear()
        For Each ctl As Control In removidos
            Dim lbl As Label = TryCast(ctl, Label)
            If lbl IsNot Nothing AndAlso lbl.Image IsNot Nothing Then
                Dim imagem As Image = lbl.Image
                lbl.Image = Nothing
                imagem.Dispose()
            End If
            ctl.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Does the same for a button as Label_Click does for a label; none of the code here attaches
    ''' it.
    ''' </summary>
    Private Sub Button_Click(sender As Object, e As EventArgs)

        Dim btn As Button = DirectCast(sender, Button)
        txt_comanda.Text = btn.Name
        Consultar_Comanda()

    End Sub

    Private Sub Label_Click(sender As Object, e As EventArgs)

        Dim lbl As Label = DirectCast(sender, Label)
        txt_comanda.Text = lbl.Name
        Consultar_Comanda()

    End Sub

    ''' <summary>
    ''' Timer1 is stopped while the tab is loaded, printed and the tiles rebuilt, and restarted
    ''' afterwards. Setting both counts to 0 forces the table pass whenever any table is open, but
    ''' the delivery pass redraws only if unpaid deliveries exist, because a count of 0 equals the
    ''' stored 0.
    ''' </summary>
    Private Sub Label_DoubleClick(sender As Object, e As EventArgs)

        Timer1.Enabled = False

        Dim lbl As Label = DirectCast(sender, Label)
        txt_comanda.Text = lbl.Name


        Consultar_Comanda()
        Imprimir_Conta()

        vQuantidadeDeliveryAberto = 0
        vQuantidadeMesaAberta = 0

        Carregar_Mesa_Aberta_1()
        Timer1.Enabled = True

    End Sub

    Private Sub Label_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)

        Dim lbl As Label = DirectCast(sender, Label)
        txt_comanda.Text = lbl.Name


        ' Looks up a client whose id equals the tile name and only shows a fixed message when one
        ' is found; none of the code here attaches this handler.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from cliente where id_cliente = '" & Texto_Sql(lbl.Name) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            MsgBox("Nome do cliente")
        End If


    End Sub

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a single-quoted SQL
    ''' literal, for example O'B\1 becomes O''B\\1. Nothing and DBNull both become an empty string.
    ''' </summary>
    Private Function Texto_Sql(valor As Object) As String
        Return Strings.Replace(Strings.Replace(Convert.ToString(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Full reset before a new tab: it clears the tab fields, totals, card-brand amounts, the
    ''' fiscal receipt flag, the close button caption and the grid, then returns focus to the tab
    ''' field. The "0,00" text uses a decimal comma, which Calcular_Soma reads with CDbl under the
    ''' current culture.
    ''' </summary>
    Sub Limpar_Valores_Comanda()
        txt_comanda.Text = ""
        txt_comanda1.Text = ""
        txt_valor_sub_total.Text = "0,00"
        txt_valor_total.Text = "0,00"
        txt_valor_garcom.Text = "0,00"
        txt_valor_desconto.Text = "0,00"

        txt_valor_dinheiro.Text = "0,00"
        txt_valor_cheque.Text = "0,00"
        txt_valor_cartao_debito.Text = "0,00"
        txt_valor_cartao_credito.Text = "0,00"
        txt_valor_ticket.Text = "0,00"
        txt_valor_assina.Text = "0,00"
        txt_valor_falta.Text = "0,00"
        txt_valor_app_delivery.Text = "0,00"
        txt_valor_pagamento_parcial.Text = "0,00"

        vDebito_Mastercard = 0.0
        vDebito_Visa = 0.0
        vDebito_Elo = 0.0
        vDebito_Outros = 0.0
        vCredito_Mastercard = 0.0
        vCredito_Visa = 0.0
        vCredito_Outros = 0.0
        vCredito_Elo = 0.0
        lbl_cupom_fiscal_emitido.Text = "N"
        bt_fechar_mesa.Text = "FECHAR CONTA [F2]"

        dbg_itens.Rows.Clear()


        txt_comanda.Focus()
    End Sub

    ''' <summary>
    ''' Resets the same money fields as Limpar_Valores_Comanda but keeps the tab number, the
    ''' card-brand amounts and the receipt flag, so the same tab can be reloaded, for example after
    ''' an item is deleted.
    ''' </summary>
    Private Sub Limpar_Valores_Atualizacao()
        txt_valor_sub_total.Text = "0,00"
        txt_valor_total.Text = "0,00"
        txt_valor_garcom.Text = "0,00"
        txt_valor_desconto.Text = "0,00"

        txt_valor_dinheiro.Text = "0,00"
        txt_valor_cheque.Text = "0,00"
        txt_valor_cartao_debito.Text = "0,00"
        txt_valor_cartao_credito.Text = "0,00"
        txt_valor_ticket.Text = "0,00"
        txt_valor_assina.Text = "0,00"
        txt_valor_app_delivery.Text = "0,00"
        txt_valor_falta.Text = "0,00"

        txt_valor_pagamento_parcial.Text = "0,00"

        dbg_itens.Rows.Clear()
    End Sub

    Private Sub Calcular_Soma()
        Try
            ' Total equals subtotal plus service charge minus partial payment minus discount; for
            ' example 100 + 10 − 20 − 5 = 85.
            txt_valor_total.Text = Format((CDbl(txt_valor_sub_total.Text) + CDbl(txt_valor_garcom.Text)) - CDbl(txt_valor_pagamento_parcial.Text) - CDbl(txt_valor_desconto.Text), "#0.00")

            ' Every payment field is subtracted from the total. With a total of 85, 50 in cash and
            ' 40 by debit card, the result is −5.
            txt_valor_falta.Text = Format(((CDbl(txt_valor_total.Text) - CDbl(txt_valor_dinheiro.Text)) - CDbl(txt_valor_cheque.Text)) - CDbl(txt_valor_cartao_debito.Text) - CDbl(txt_valor_cartao_credito.Text) - CDbl(txt_valor_ticket.Text) - CDbl(txt_valor_assina.Text) - CDbl(txt_valor_app_delivery.Text), "##0.00")
            ' A positive result means money is still owed; zero or a negative result, such as −5,
            ' is labelled as change due.
            If CDbl(txt_valor_falta.Text) > 0 Then
                Label12.Text = "FALTA"
            Else
                Label12.Text = "TROCO"
            End If
        Catch ex As Exception
            ' If the second calculation fails on a non-numeric field, txt_valor_total has already
            ' been updated and only the remaining amount is left unchanged.
            MsgBox("Existe dado incorreto neste recebimento.", vbInformation, "Erro")

        End Try
    End Sub

    Private Sub Limpar_Conta()
        dbg_itens.Rows.Clear()
    End Sub

    Private Sub Limpar_Mesas()
        dbg_mesas.Rows.Clear()
    End Sub

    Private Sub frm_cad_caixa_Click(sender As Object, e As EventArgs) Handles Me.Click

    End Sub

    ''' <summary>
    ''' Each function key triggers one cashier action, and Escape closes the form.
    ''' </summary>
    Private Sub frm_cad_caixa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            ' F2 closes the current tab and then reloads the tables twice. Setting 9999 makes
            ' every count comparison differ, so each load rebuilds fully. When vFormatoMesa is
            ' "Lista", Carregar_Mesa_Aberta is used in place of the tile loader.
            Fechar_Mesa()
            flow_mesas.Controls.Clear()
            vQuantidadeDeliveryAberto = 9999
            vQuantidadeMesaAberta = 9999
            If vFormatoMesa = "Lista" Then
                Carregar_Mesa_Aberta()
            Else
                Carregar_Mesa_Aberta_1()
            End If
            pnl_cartao.Visible = False

            Timer1.Enabled = True

            ' When no table is open, the tile loader's first pass is skipped, so the panel is
            ' cleared here before the second forced load.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from mesa where mesa_aberta = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount = 0 Then
                flow_mesas.Controls.Clear()
            End If
            vQuantidadeDeliveryAberto = 9999
            vQuantidadeMesaAberta = 9999
            If vFormatoMesa = "Lista" Then
                Carregar_Mesa_Aberta()
            Else
                Carregar_Mesa_Aberta_1()
            End If

        Else

            If e.KeyCode = Keys.F3 Then

                Imprimir_Conta()
            Else
                If e.KeyCode = Keys.F4 Then
                    ' Partial payment is blocked only when vAceita_Pgto_Parcial is exactly "Nao".
                    If vAceita_Pgto_Parcial = "Nao" Then
                        MsgBox("Operação de baixa parcial não permitida.", MsgBoxStyle.Information, "Informação.")
                    Else
                        Rotina_BT_Pagamento_Parcial()
                    End If
                Else
                    If e.KeyCode = Keys.F5 Then
                        Rotina_BT_Juncao_Mesa()
                    Else
                        If e.KeyCode = Keys.F6 Then
                            Rotina_BT_Cancelar_Item()
                        Else
                            If e.KeyCode = Keys.F7 Then
                                My.Forms.frm_cad_caixa_entrada.ShowDialog()
                            Else
                                If e.KeyCode = Keys.F8 Then
                                    My.Forms.frm_cad_caixa_sangria.ShowDialog()
                                Else
                                    If e.KeyCode = Keys.F9 Then
                                        ' The request is logged first; then the open tables are
                                        ' summed before the cash count is prepared and its dialog
                                        ' is shown.
                                        log_data = Now()
                                        log_Usuario = txt_usuario.Text
                                        log_movimento = "Solicitado conferência de valores do caixa."
                                        log_formulario = Me.Name
                                        Log()

                                        Somar_Mesa_Aberta()
                                        Rotina_BT_Conferir_Caixa()
                                        My.Forms.frm_pesq_conferir_caixa.ShowDialog()

                                    Else
                                        If e.KeyCode = Keys.F11 Then
                                            Limpar_Valores_Comanda()
                                            txt_comanda.Focus()
                                        Else
                                            If e.KeyCode = Keys.F12 Then
                                                ' The detailed summary opens only when
                                                ' vSolicitar_Valor_Fechamento_Caixa is not "Sim".
                                                ' The cash register id is written into the dialog's
                                                ' label before ShowDialog, so the dialog can read
                                                ' it.
                                                If vSolicitar_Valor_Fechamento_Caixa <> "Sim" Then
                                                    My.Forms.frm_pesq_apuracao_caixa_detalhado.lbl_id_caixa.Text = lbl_prox_caixa.Text
                                                    My.Forms.frm_pesq_apuracao_caixa_detalhado.ShowDialog()
                                                Else
                                                    MsgBox("Permissão não concedida.", vbInformation, "Erro.")
                                                End If
                                            Else
                                                If e.KeyCode = Keys.Escape Then
                                                    Me.Close()
                                                Else
                                                    If e.KeyCode = Keys.F1 Then
                                                        txt_id_produto.Focus()
                                                        txt_id_produto.Focus()
                                                    Else
                                                        If e.KeyCode = Keys.F10 Then
                                                            Abrir_Gaveta()
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the selected grid row: column 6 is the internal id, and columns 0, 1 and 3 hold
    ''' quantity, description and value. These are kept in form-wide fields and later used by the
    ''' notification mail, so a current row must exist.
    ''' </summary>
    Public Sub ExcluirItem()

        vItemAExcluir = dbg_itens.Item(6, dbg_itens.CurrentRow.Index).Value
        vCodQtdeExc = dbg_itens.Item(0, dbg_itens.CurrentRow.Index).Value
        VDescExc = dbg_itens.Item(1, dbg_itens.CurrentRow.Index).Value
        wVlrExc = dbg_itens.Item(3, dbg_itens.CurrentRow.Index).Value
        wMesaExc = txt_comanda.Text

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient


        ' CInt throws on an id that is not numeric, so no row is archived or deleted in that case.
        TB.Open("Select * from comanda_b_temp where id_interno = '" & CInt(vItemAExcluir) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            ' The kitchen's printer of the item, named before its cancellation slip is printed there.
            wPortaSaida = TB.Fields("porta_saida").Value

            ' Archives the row in itens_excluidos with status "E" and the date as yyyy-MM-dd.
            ' Decimal commas become dots in the SQL text; for example 2,50 is written as 2.50.
            Conexao.Execute("insert into itens_excluidos(id_usuario,id_caixa,data_exclusao,hora_exclusao,quantidade,valor_unitario,valor_total,descricao_produto,id_referencia,turno, status,motivo_cancelamento,id_usuario_garcom) values ('" & Texto_Sql(txt_usuario.Text) & "', '" & Texto_Sql(lbl_prox_caixa.Text) & "','" & Format(Now(), "yyyy-MM-dd") & "', '" & Texto_Sql(lbl_hora.Text) & "','" & Strings.Replace(TB.Fields("quantidade").Value, ",", ".") & "','" & Strings.Replace(TB.Fields("valor_unitario").Value, ",", ".") & "', '" & Strings.Replace(TB.Fields("valor_total").Value, ",", ".") & "', '" & Texto_Sql(TB.Fields("descricao_produto").Value) & "','" & Texto_Sql(txt_comanda.Text) & "','" & Texto_Sql(cmb_turno.Text) & "','" & "E" & "','" & Texto_Sql(vMotivo_Cancelamento) & "','" & Texto_Sql(TB.Fields("id_usuario").Value) & "')")

        End If
        ' The delete runs even when no matching row was found to archive.
        Conexao.Execute("delete from comanda_b_temp where id_interno = '" & Texto_Sql(vItemAExcluir) & "'")
        If vImprimirCancelamento = "Sim" Then
            ' The paper roll width selects which of the two print documents prints the
            ' cancellation slip.
            If vTamanho_Bobina = "58mm" Then

                impExcItem58mm = New System.Drawing.Printing.PrintDocument()
                impExcItem58mm.Print()

            Else
                impExcItem = New System.Drawing.Printing.PrintDocument()
                impExcItem.Print()

            End If
        End If

        If wPergunta_Imprimir_Cancelamento_Cozinha = "Sim" Then

            ' The question is asked only when wPergunta_Imprimir_Cancelamento_Cozinha is "Sim".
            vPesquisa = MsgBox("Imprimir via de cancelamento na cozinha?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Impressão.")


            If vPesquisa = vbYes Then

                CancelamentoNacozinha = New System.Drawing.Printing.PrintDocument()
                ' wPortaSaida names the kitchen printer. IsValid prevents printing to a printer
                ' that is not installed; such a name is given as "", as Mono's setter throws for it.
                CancelamentoNacozinha.PrinterSettings.PrinterName = If(System.Drawing.Printing.PrinterSettings.InstalledPrinters.Cast(Of String)().Contains(wPortaSaida), wPortaSaida, "")
                If CancelamentoNacozinha.PrinterSettings.IsValid Then
                    CancelamentoNacozinha.Print()
                Else
                    MsgBox("Impressora não encontrada")
                End If


            End If
        End If


        log_data = Now()
        log_Usuario = txt_usuario.Text
        ' The log text uses vStringCancelamentoProduto, which this method does not set.
        log_movimento = "Feito cancelamento do item " & vStringCancelamentoProduto & " do caixa " & lbl_prox_caixa.Text
        log_formulario = Me.Name
        Log()

        If wEmail_Cancelamento_Produto = "Sim" Then
            Enviar_Email_Cancelamento_Produto()
        End If

        ' The grid and totals are cleared before Consultar_Comanda reloads the tab, so they show
        ' the tab without the deleted item. The wCancel fields are emptied only after that reload.
        Limpar_Conta()
        Limpar_Valores_Atualizacao()
        Consultar_Comanda()
        wCancelIdReferencia = ""
        wCancelIdProduto = ""
        wCancelIDHorario = ""
        wCancelPago = ""
        wCancelIDGarcom = ""
    End Sub

    ''' <summary>
    ''' Because of On Error Resume Next, any failing step is skipped and the cashier is not told: a
    ''' bad address, a missing attachment or an SMTP error. The body repeats the quantity,
    ''' description, value and tab captured at the start of ExcluirItem.
    ''' </summary>
    Private Sub Enviar_Email_Cancelamento_Produto()

        On Error Resume Next

        Dim mensagem As New MailMessage
        mensagem.From = New MailAddress("caixa@empresa.example")
        mensagem.To.Add(vEmail_Proprietario)
        mensagem.Subject = "Cancelamento de produto no caixa de numero:" & lbl_prox_caixa.Text

        mensagem.Body = "Foi feito o cancelamento de " & vCodQtdeExc & " " & VDescExc & " no valor de " & wVlrExc & " da mesa/telefone " & wMesaExc & " pelo seguinte motivo " & vMotivo_Cancelamento


        Dim smtp As New SmtpClient("mail.empresa.example")
        ' The attachment is the file named by vCodigoImpressao in the cash register folder on the
        ' C: drive.
        mensagem.Attachments.Add(New Attachment("c:\MidaLin\Caixa\" & vCodigoImpressao))

        'Add your email and password to the code below and you should be good to go.
        smtp.Credentials = New System.Net.NetworkCredential("caixa@empresa.example", "SENHA_SMTP")
        ' Port 587 with EnableSsl uses STARTTLS, and the 30000 ms timeout limits how long Send can
        ' block the form.
        smtp.EnableSsl = True
        smtp.Port = 587
        smtp.Timeout = 30000
        smtp.Send(mensagem)
        ' Disposing the message releases the attachment's open file.
        mensagem.Dispose()
        smtp.Dispose()

    End Sub
End Class
