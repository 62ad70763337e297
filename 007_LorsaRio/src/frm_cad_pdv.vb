Imports System.Drawing.Printing

''' <summary>
''' Order-entry screen (PDV) of the waiter program and its main form. It opens the connection from
''' the c:\MidaLin files, as the print manager does, and every other screen is opened from here.
''' The waiter, the tab (mesa/comanda) and the products of the order go into dbg_itens; Lançar [F2]
''' writes them to comanda_b and comanda_b_temp for the tab, where the print manager prints them
''' and the cashier of MidaLin receives them; Receber [F5] or the customer's credit [F9] pays the
''' order here instead.
''' </summary>
Public Class frm_cad_pdv

    Private WithEvents ImpComanda As PrintDocument

    ' From empresa: the low-stock warning on product lookup.
    Private wAvisar_Estoque_Baixo As String
    ' produto.taxa_servico of the product on screen; it goes with the item like family and printer.
    Private wTaxa_Servico As String

#Region " ---------- CONEXAO "

    Private Sub frm_cad_pdv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Carregar_Port()
        Call Carregar_Servidor()

        dt_data_emissao.Value = Today
        txt_hora.Text = Date.Now.ToLongTimeString
        Limpar_Formulario_Comanda()
    End Sub

    Private Sub Carregar_Port()
        ' The first item of port.txt is the MySQL port, the first of empresa.txt the host.
        VPORTA = class_ler_impcmd.lerIMPCMD("c:\Midalin\port.txt", ",")(0)
    End Sub

    Private Sub Carregar_Servidor()
        vLocal_Acesso = class_ler_impcmd.lerIMPCMD("c:\MidaLin\empresa.txt", ",")(0)

        Call Carregar_Dados_Conexao()
    End Sub

    Public Sub Carregar_Dados_Conexao()
        MyConex.Driver = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name = "Conexão com Mysql"
        MyConex.Host = vLocal_Acesso
        MyConex.User = "root"
        MyConex.Senha = "root"
        MyConex.Porta = VPORTA
        MyConex.Banco = "MidaLin"

        Call Conexao_Mysql()

        Try
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                vRazao_Social_Emitente = TB.Fields("razao_social").Value & ""
                vCad_Cliente_Comanda = TB.Fields("cad_cliente_comanda").Value & ""
                vIndexar_Cliente_Comanda = TB.Fields("indexar_cliente_comanda").Value & ""
                wAvisar_Estoque_Baixo = TB.Fields("avisar_estoque_baixo").Value & ""
            End If
            TB.Close()

            Carregar_Caixa()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            MsgBox("Banco de dados não encontrado. Verifique sua conexão de rede.", MsgBoxStyle.Critical, "Acesso à rede.")
            End
        End Try
    End Sub

    ''' <summary>
    ''' The sales of this screen go into the cashier that is open in MidaLin (caixa_af with status
    ''' 'Aberto'): its id, opening hour and shift. With none open, vCodigoCaixa stays empty.
    ''' </summary>
    Private Sub Carregar_Caixa()
        vCodigoCaixa = ""
        vHoraABertura = ""
        vTurno = ""
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from caixa_af where status = 'Aberto' order by id_caixa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveLast()
            vCodigoCaixa = TB.Fields("id_caixa").Value & ""
            vCodigoCaixa = vCodigoCaixa.PadLeft(9, "0")
            If TypeOf TB.Fields("hora_abertura").Value Is Date Then
                vHoraABertura = Format(TB.Fields("hora_abertura").Value, "HH:mm:ss")
            Else
                vHoraABertura = TB.Fields("hora_abertura").Value & ""
            End If
            vTurno = TB.Fields("turno").Value & ""
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Each value binds to the next "?" in the SQL by position.
    ''' </summary>
    Private Function Comando(ByVal sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Function Numero(ByVal valor As Object) As Double
        If IsDBNull(valor) Then Return 0
        Return CDbl(valor)
    End Function

#End Region

#Region " ---------- PRODUTOS DO PEDIDO "

    ''' <summary>
    ''' Looks up txt_id_produto (id or bar code, padded to 6 digits) and fills the product fields;
    ''' the product pickers call it after setting txt_id_produto.
    ''' </summary>
    Public Sub Consultar_Produto_Geral()
        If txt_id_produto.Text = "" Then Exit Sub
        vUm = ""
        vPorta_Saida = ""
        vCodFamilia = ""
        wTaxa_Servico = ""
        txt_id_produto.Text = txt_id_produto.Text.PadLeft(6, "0")
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("Select * from produto where id_produto = ? or codigo_barras = ?", txt_id_produto.Text, txt_id_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            If TB.Fields("produto_ativo").Value & "" = "Sim" Then
                txt_id_produto.Text = TB.Fields("id_produto").Value
                lbl_nome_produto.Text = TB.Fields("descricao").Value & ""
                txt_valor_unitario.Text = Format(Numero(TB.Fields("valor_venda").Value), "##0.00")
                If Not IsNumeric(txt_quantidade.Text) OrElse CDbl(txt_quantidade.Text) <= 0 Then
                    txt_quantidade.Text = "1,00"
                End If
                Efetuar_Conta()
                vUm = TB.Fields("um").Value & ""
                vPorta_Saida = TB.Fields("porta_saida").Value & ""
                vCodFamilia = TB.Fields("id_familia").Value & ""
                wTaxa_Servico = TB.Fields("taxa_servico").Value & ""
                ' Stock below a minimum above zero raises the banner when empresa asks for it.
                If wAvisar_Estoque_Baixo = "Sim" Then
                    If Numero(TB.Fields("estoque_minimo").Value) > 0 And Numero(TB.Fields("quantidade_estoque").Value) < Numero(TB.Fields("estoque_minimo").Value) Then
                        frm_x_estoque_abaixo_minimo.ShowDialog()
                        frm_x_estoque_abaixo_minimo.Dispose()
                    End If
                End If
                txt_quantidade.Focus()
            Else
                MsgBox("Venda do produto não permitida.", MsgBoxStyle.Information, "Informação.")
                txt_id_produto.Text = ""
                txt_id_produto.Focus()
            End If
        Else
            MsgBox("Produto não encontrado.", MsgBoxStyle.Information, "Informação.")
            txt_id_produto.Text = ""
            txt_id_produto.Focus()
        End If
    End Sub

    Private Sub Efetuar_Conta()
        On Error Resume Next
        txt_valor_total_produto.Text = Format(CDbl(txt_quantidade.Text) * CDbl(txt_valor_unitario.Text), "##0.00")
    End Sub

    ''' <summary>
    ''' Puts the product on screen, with its quantity and note, into the order. The waiter and the
    ''' tab are fixed from the first item until the order is launched, paid or emptied.
    ''' </summary>
    Private Sub Incluir_Item()
        If txt_id_garcom.Text = "" Then
            MsgBox("Informe o garçom.", MsgBoxStyle.Information, "Informação.")
            txt_id_garcom.Focus()
            Exit Sub
        End If
        If txt_id_comanda.Text = "" Then
            MsgBox("Informe o codigo da comanda ou da mesa.", MsgBoxStyle.Information, "Informação.")
            txt_id_comanda.Focus()
            Exit Sub
        End If
        If txt_id_produto.Text = "" Or lbl_nome_produto.Text = "" Then
            MsgBox("Informe o produto.", MsgBoxStyle.Information, "Informação.")
            txt_id_produto.Focus()
            Exit Sub
        End If
        If Not IsNumeric(txt_quantidade.Text) OrElse CDbl(txt_quantidade.Text) <= 0 Then
            MsgBox("Informe a quantidade de produto.", MsgBoxStyle.Information, "Informação.")
            txt_quantidade.Focus()
            Exit Sub
        End If
        Efetuar_Conta()

        Dim Row As New DataGridViewRow
        Row.CreateCells(dbg_itens)
        Row.Cells(0).Value = Format(CDbl(txt_quantidade.Text), "##0.00")
        Row.Cells(1).Value = txt_id_produto.Text
        Row.Cells(2).Value = lbl_nome_produto.Text
        Row.Cells(3).Value = txt_valor_unitario.Text
        Row.Cells(4).Value = txt_valor_total_produto.Text
        Row.Cells(5).Value = txt_observacao.Text
        Row.Cells(6).Value = vCodFamilia
        Row.Cells(7).Value = vPorta_Saida
        Row.Cells(8).Value = vUm
        Row.Cells(9).Value = wTaxa_Servico
        dbg_itens.Rows.Add(Row)

        Somar_Itens()
        Limpar_Form_Lancamento()
        txt_id_produto.Focus()
    End Sub

    Private Sub Somar_Itens()
        Dim wSoma As Double = 0
        For Each Row As DataGridViewRow In dbg_itens.Rows
            wSoma = wSoma + CDbl(Row.Cells(4).Value)
        Next
        txt_soma_total.Text = Format(wSoma, "##0.00")

        txt_id_garcom.Enabled = dbg_itens.RowCount = 0
        txt_id_comanda.Enabled = dbg_itens.RowCount = 0
        txt_solicitar_mesa.Enabled = dbg_itens.RowCount = 0
    End Sub

    ''' <summary>
    ''' Writes every item of the order for the tab into comanda_b and comanda_b_temp, as the cashier
    ''' of MidaLin does. Every item, paid or not, waits for the print manager (impresso 'Nao') to
    ''' go to the kitchen or bar. A launched order (no txt_id_ncomanda yet) is unpaid; a sale being
    ''' paid here already has its comanda number, goes into the open cashier as paid, opens its
    ''' table if closed, as Lançar does (the print manager prints only open tables' items), and its
    ''' receipt is printed by Imprimir_Comanda.
    ''' </summary>
    Public Sub Salvando_Produtos_TB()
        Dim wPago As String = "Nao"
        Dim wCaixa As String = ""
        Dim wTurno As String = ""
        If txt_id_ncomanda.Text <> "" Then
            wPago = "Sim"
            wCaixa = vCodigoCaixa
            wTurno = vTurno
            Comando("update mesa set pagamento_parcial = '0.00', mesa_aberta = 'Sim', hora_mesa_inicial = ?, garcom_abriu = ?, data_abertura = ?, retira = 'Nao' where id_mesa = ? and mesa_aberta <> 'Sim'", txt_hora.Text, txt_id_garcom.Text, Format(dt_data_emissao.Value, "yyyy/MM/dd"), txt_id_comanda.Text).Execute()
        End If

        For Each Row As DataGridViewRow In dbg_itens.Rows
            Dim wValores() As String = {txt_id_comanda.Text, txt_id_garcom.Text, Replace(Row.Cells(0).Value, ",", "."), Row.Cells(1).Value, Row.Cells(5).Value & "", Format(dt_data_emissao.Value, "yyyy/MM/dd"), wPago, "Nao", Replace(Row.Cells(3).Value, ",", "."), Replace(Row.Cells(4).Value, ",", "."), Row.Cells(8).Value & "", wCaixa, Row.Cells(2).Value, txt_id_ncomanda.Text, Row.Cells(7).Value & "", txt_solicitar_mesa.Text, txt_hora.Text, Row.Cells(6).Value & "", wTurno, Row.Cells(9).Value & ""}

            Comando("insert into comanda_b(id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque,um,id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,turno,imp_compl,status_compl,id_fornecedor,razao_social,taxa_servico,pra_ja) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, 'Nao', ?, ?, ?, ?, '', ?, 'N', ?, ?, 'Nao', ?, ?, '', '', '', '', ?, '0')", wValores).Execute()

            Comando("insert into comanda_b_temp(id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque,um,id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,turno,imp_compl,status_compl,id_fornecedor,razao_social,taxa_servico,pra_ja,aguardar_impressao) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, 'Nao', ?, ?, ?, ?, '', ?, 'N', ?, ?, 'Nao', ?, ?, '', '', '', '', ?, '0', 'N')", wValores).Execute()
        Next
    End Sub

    ''' <summary>
    ''' Launches the order to the tab: the table is opened if it is closed (so the print manager
    ''' prints it and the cashier lists it), the items are written, and the screen is cleared.
    ''' </summary>
    Private Sub Rotina_Lancar()
        If dbg_itens.RowCount = 0 Then
            MsgBox("Nenhum produto incluído no pedido.", MsgBoxStyle.Information, "Informação.")
            txt_id_produto.Focus()
            Exit Sub
        End If
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("Select * from mesa where id_mesa = ?", txt_id_comanda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount = 0 Then
            MsgBox("Comanda/Mesa não encontrada", MsgBoxStyle.Information, "Informação.")
            txt_id_comanda.Enabled = True
            txt_id_comanda.Focus()
            Exit Sub
        End If
        TB.MoveFirst()
        If TB.Fields("mesa_aberta").Value & "" <> "Sim" Then
            Comando("update mesa set pagamento_parcial = '0.00', mesa_aberta = 'Sim', hora_mesa_inicial = ?, garcom_abriu = ?, data_abertura = ?, retira = 'Nao' where id_mesa = ?", txt_hora.Text, txt_id_garcom.Text, Format(dt_data_emissao.Value, "yyyy/MM/dd"), txt_id_comanda.Text).Execute()
        End If
        Comando("update mesa set hora_ultimo_pedido = ? where id_mesa = ?", txt_hora.Text, txt_id_comanda.Text).Execute()

        txt_id_ncomanda.Text = ""
        Salvando_Produtos_TB()
        Limpar_Pedido()
    End Sub

#End Region

#Region " ---------- PAGAMENTO "

    ''' <summary>
    ''' The number shown and used is the stored one; empresa keeps the following number.
    ''' </summary>
    Public Sub Gerar_Numero_Sequencial_Comanda()
        TB1 = New ADODB.Recordset
        TB1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB1.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB1.RecordCount > 0 Then
            TB1.MoveLast()
            txt_id_ncomanda.Text = TB1.Fields("proxima_comanda").Value
            txt_id_ncomanda.Text = txt_id_ncomanda.Text.PadLeft(9, "0")
        End If

        sql = "update empresa set proxima_comanda = '" & CInt(txt_id_ncomanda.Text) + 1 & "'"
        Conexao.Execute(sql)
    End Sub

    ''' <summary>
    ''' Payment needs an order and an open cashier; frm_cad_recebimento takes the order's total.
    ''' </summary>
    Private Function Pode_Receber() As Boolean
        If dbg_itens.RowCount = 0 Then
            MsgBox("Nenhum produto incluído no pedido.", MsgBoxStyle.Information, "Informação.")
            txt_id_produto.Focus()
            Return False
        End If
        Carregar_Caixa()
        If vCodigoCaixa = "" Then
            MsgBox("Nenhum caixa aberto. Abra o caixa para receber.", MsgBoxStyle.Information, "Informação.")
            Return False
        End If
        Return True
    End Function

    Private Sub Rotina_Receber()
        If Pode_Receber() Then
            frm_cad_recebimento.txt_total.Text = txt_soma_total.Text
            Abrir(frm_cad_recebimento)
        End If
    End Sub

    Private Sub Rotina_Credito_Cliente()
        If Pode_Receber() Then
            Abrir(frm_cad_caixa_informar_cliente)
        End If
    End Sub

    ''' <summary>
    ''' Sale paid with the customer's credit, once frm_cad_caixa_informar_cliente has found it
    ''' enough (wPode_Vender): the credit goes down to wCredito_Novo, and the sale is written as a
    ''' received one is, under the customer, with no money in the cashier.
    ''' </summary>
    Public Sub Efetuar_Venda()
        If wPode_Vender <> "Sim" Then Exit Sub

        Gerar_Numero_Sequencial_Comanda()

        Comando("insert into caixa(id_caixa,id_usuario,hora_abertura,hora_fechamento,data_fechamento,valor_total,valor_desconto,valor_dinheiro,valor_cheque,valor_cartao_debito,valor_cartao_credito,valor_ticket,status,valor_sangria,valor_entrada,valor_garcom,observacao,valor_troco,valor_fiado,valor_entrega,valor_pagamento_parcial,retira,turno,id_referencia,chave) values (?, ?, ?, ?, ?, ?, '0', '0', '0', '0', '0', '0', 'Pago', '0', '0', '0', ?, '0', '0', '0', '0', 'Nao', ?, ?, ?)", vCodigoCaixa, txt_id_garcom.Text, vHoraABertura, txt_hora.Text, Format(dt_data_emissao.Value, "yyyy/MM/dd"), Replace(txt_soma_total.Text, ",", "."), "CREDITO CLIENTE " & wCodigo_Cliente, vTurno, txt_id_comanda.Text, txt_hora.Text & dt_data_emissao.Value & txt_id_garcom.Text).Execute()

        Comando("update cliente set valor_credito = ? where id_cliente = ?", Replace(wCredito_Novo, ",", "."), wCodigo_Cliente).Execute()

        Salvando_Produtos_TB()
        Baixar_Estoque()

        Comando("insert into comanda_a(id_comanda,data_emissao,valor,id_caixa,id_referencia,pago,id_cliente,observacao,id_entregador,turno) values (?, ?, ?, ?, ?, 'Sim', ?, '', '', ?)", txt_id_ncomanda.Text, Format(dt_data_emissao.Value, "yyyy/MM/dd"), Replace(txt_soma_total.Text, ",", "."), vCodigoCaixa, txt_id_comanda.Text, wCodigo_Cliente, vTurno).Execute()

        Imprimir_Comanda()

        wCodigo_Cliente = ""
        wCredito_Atual = 0
        wCredito_Diminuir = 0
        wCredito_Novo = 0
        wPode_Vender = "Nao"
        Limpar_Pedido()
    End Sub

    ''' <summary>
    ''' Lowers the stock of each item of this sale and of its ingredients, then marks the items so
    ''' no later pass lowers it again.
    ''' </summary>
    Private Sub Baixar_Estoque()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("Select * from comanda_b where id_comanda = ? and baixa_estoque = 'Nao'", txt_id_ncomanda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While TB.EOF = False
            Comando("update produto set quantidade_estoque = quantidade_estoque - ? where id_produto = ?", Replace(CDbl(TB.Fields("quantidade").Value), ",", "."), TB.Fields("id_produto").Value).Execute()

            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Comando("Select * from composicao_produto where id_produto = ?", TB.Fields("id_produto").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Do While TBPesq.EOF = False
                Comando("update produto set quantidade_estoque = quantidade_estoque - ? where id_produto = ?", Replace(CDbl(TBPesq.Fields("quantidade").Value) * CDbl(TB.Fields("quantidade").Value), ",", "."), TBPesq.Fields("id_produto_comp").Value).Execute()
                TBPesq.MoveNext()
            Loop
            TBPesq.Close()

            TB.MoveNext()
        Loop
        TB.Close()
        Comando("update comanda_b set baixa_estoque = 'Sim' where id_comanda = ?", txt_id_ncomanda.Text).Execute()
        Comando("update comanda_b_temp set baixa_estoque = 'Sim' where id_comanda = ?", txt_id_ncomanda.Text).Execute()
    End Sub

    ''' <summary>
    ''' Prints the paid order on the default printer, as the cashier of MidaLin prints its receipts
    ''' (c:\MidaLin\caixa.txt names the paths its plain texts are copied to, not printers).
    ''' </summary>
    Public Sub Imprimir_Comanda()
        On Error Resume Next
        ImpComanda = New PrintDocument
        ImpComanda.Print()
    End Sub

    Private Sub ImpComanda_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles ImpComanda.PrintPage
        Dim fnt As New Font("Arial", 10, FontStyle.Bold)
        Dim fnt1 As New Font("Arial", 8, FontStyle.Regular)
        Dim wLinha As Single = 5
        e.Graphics.DrawString(vRazao_Social_Emitente, fnt, Brushes.Black, 0, wLinha)
        wLinha = wLinha + 20
        e.Graphics.DrawString("COMANDA N.: " & txt_id_ncomanda.Text, fnt, Brushes.Black, 0, wLinha)
        wLinha = wLinha + 20
        e.Graphics.DrawString("MESA/COMANDA: " & txt_id_comanda.Text & "  MESA: " & txt_solicitar_mesa.Text, fnt1, Brushes.Black, 0, wLinha)
        wLinha = wLinha + 15
        e.Graphics.DrawString("GARÇOM: " & txt_id_garcom.Text & "  " & Format(dt_data_emissao.Value, "dd/MM/yyyy") & " - " & txt_hora.Text, fnt1, Brushes.Black, 0, wLinha)
        wLinha = wLinha + 15
        If txt_prox_entrega.Text <> "" Then
            e.Graphics.DrawString("ENTREGA: " & txt_prox_entrega.Text, fnt1, Brushes.Black, 0, wLinha)
            wLinha = wLinha + 15
        End If
        e.Graphics.DrawString("------------------------------------------", fnt1, Brushes.Black, 0, wLinha)
        wLinha = wLinha + 15
        For Each Row As DataGridViewRow In dbg_itens.Rows
            e.Graphics.DrawString(Row.Cells(0).Value & " - " & Row.Cells(2).Value & "  " & Row.Cells(4).Value, fnt1, Brushes.Black, 0, wLinha)
            wLinha = wLinha + 15
            If Row.Cells(5).Value & "" <> "" Then
                e.Graphics.DrawString("   " & Row.Cells(5).Value, fnt1, Brushes.Black, 0, wLinha)
                wLinha = wLinha + 15
            End If
        Next
        e.Graphics.DrawString("------------------------------------------", fnt1, Brushes.Black, 0, wLinha)
        wLinha = wLinha + 15
        e.Graphics.DrawString("TOTAL: " & txt_soma_total.Text, fnt, Brushes.Black, 0, wLinha)
        e.HasMorePages = False
    End Sub

#End Region

#Region " ---------- LIMPAR "

    Private Sub Limpar_Form_Lancamento()
        txt_id_produto.Text = ""
        lbl_nome_produto.Text = ""
        txt_quantidade.Text = "1,00"
        txt_valor_unitario.Text = "0,00"
        txt_valor_total_produto.Text = "0,00"
        txt_observacao.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the product being entered, the total and the comanda number; the items, the waiter
    ''' and the tab are cleared by the caller.
    ''' </summary>
    Public Sub Limpar_Formulario_Comanda()
        Limpar_Form_Lancamento()
        txt_soma_total.Text = "0,00"
        txt_id_ncomanda.Text = ""
    End Sub

    ''' <summary>
    ''' Ready for the next order: the same clearing that frm_cad_recebimento does after a payment.
    ''' </summary>
    Private Sub Limpar_Pedido()
        Limpar_Formulario_Comanda()
        dbg_itens.Rows.Clear()
        txt_id_garcom.Text = ""
        txt_id_comanda.Text = ""
        txt_solicitar_mesa.Text = ""
        txt_prox_entrega.Text = ""
        txt_id_garcom.Enabled = True
        txt_id_comanda.Enabled = True
        txt_solicitar_mesa.Enabled = True
        txt_id_garcom.Focus()
    End Sub

#End Region

#Region " ---------- TELAS "

    ''' <summary>
    ''' Opens a screen over this one and drops it afterwards, so the next opening loads it afresh.
    ''' </summary>
    Private Sub Abrir(ByVal tela As Form)
        tela.ShowDialog()
        tela.Dispose()
    End Sub

    Private Sub bt_garcom_Click(sender As Object, e As EventArgs) Handles bt_garcom.Click
        Abrir(frm_pesq_escolhe_usuario)
    End Sub

    Private Sub bt_abrir_comanda_Click(sender As Object, e As EventArgs) Handles bt_abrir_comanda.Click
        Abrir(frm_abrir_comanda)
    End Sub

    Private Sub bt_pesq_cliente_Click(sender As Object, e As EventArgs) Handles bt_pesq_cliente.Click
        Abrir(frm_pesq_cliente)
    End Sub

    Private Sub bt_mapa_mesa_Click(sender As Object, e As EventArgs) Handles bt_mapa_mesa.Click
        Abrir(frm_pesq_mapa_mesa)
    End Sub

    Private Sub bt_pesq_mesa_Click(sender As Object, e As EventArgs) Handles bt_pesq_mesa.Click
        Abrir(frm_pesq_mesa)
    End Sub

    Private Sub bt_produtos_comprados_Click(sender As Object, e As EventArgs) Handles bt_produtos_comprados.Click
        Abrir(frm_pesq_produtos_comprados)
    End Sub

    Private Sub bt_escolhe_produto_Click(sender As Object, e As EventArgs) Handles bt_escolhe_produto.Click
        Abrir(frm_pesq_escolhe_produto)
    End Sub

    Private Sub bt_remove_item_Click(sender As Object, e As EventArgs) Handles bt_remove_item.Click
        If lbl_nome_produto.Text = "" Then
            MsgBox("Informe o produto.", MsgBoxStyle.Information, "Informação.")
            txt_id_produto.Focus()
        Else
            Abrir(frm_remove_item)
        End If
    End Sub

    Private Sub bt_incluir_Click(sender As Object, e As EventArgs) Handles bt_incluir.Click
        Incluir_Item()
    End Sub

    Private Sub bt_lancar_Click(sender As Object, e As EventArgs) Handles bt_lancar.Click
        Rotina_Lancar()
    End Sub

    Private Sub bt_receber_Click(sender As Object, e As EventArgs) Handles bt_receber.Click
        Rotina_Receber()
    End Sub

    Private Sub bt_credito_cliente_Click(sender As Object, e As EventArgs) Handles bt_credito_cliente.Click
        Rotina_Credito_Cliente()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_pdv_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Rotina_Lancar()
            Case Keys.F3
                Abrir(frm_pesq_escolhe_produto)
            Case Keys.F4
                Abrir(frm_pesq_cliente)
            Case Keys.F5
                Rotina_Receber()
            Case Keys.F6
                Abrir(frm_pesq_escolhe_usuario)
            Case Keys.F7
                Abrir(frm_abrir_comanda)
            Case Keys.F8
                Incluir_Item()
            Case Keys.F9
                Rotina_Credito_Cliente()
        End Select
    End Sub

#End Region

#Region " ---------- CAMPOS "

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        txt_hora.Text = Date.Now.ToLongTimeString
    End Sub

    Private Sub txt_id_comanda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_comanda.LostFocus
        ' Tabs are stored as four digits, so "7" becomes "0007".
        If txt_id_comanda.Text <> "" Then
            txt_id_comanda.Text = txt_id_comanda.Text.PadLeft(4, "0")
        End If
    End Sub

    Private Sub txt_id_produto_TextChanged(sender As Object, e As EventArgs) Handles txt_id_produto.TextChanged
        ' A new code needs a new lookup.
        lbl_nome_produto.Text = ""
    End Sub

    Private Sub txt_id_produto_LostFocus(sender As Object, e As EventArgs) Handles txt_id_produto.LostFocus
        If txt_id_produto.Text <> "" And lbl_nome_produto.Text = "" Then
            Consultar_Produto_Geral()
        End If
    End Sub

    Private Sub txt_quantidade_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade.LostFocus
        txt_quantidade.Text = Replace(txt_quantidade.Text, ".", ",")
        Efetuar_Conta()
    End Sub

    Private Sub txt_quantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade.KeyPress
        If SoNumeros(Asc(e.KeyChar)) = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub dbg_itens_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles dbg_itens.UserDeletedRow
        Somar_Itens()
    End Sub

    Private Sub frm_cad_pdv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter moves to the next field, as on the other screens.
        If e.KeyChar = Convert.ToChar(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

#End Region

End Class
