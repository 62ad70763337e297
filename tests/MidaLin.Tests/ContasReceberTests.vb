Imports Xunit
Imports MidaLin

' Contas à Receber: customers, receivable titles and taking payment on a customer's account.
Public Class ContasReceberTests
    Inherits TelaDeContas

    ' A customer as the customer form writes it.
    Private Shared Sub Cliente(ByVal id As String, ByVal nome As String, ByVal telefone As String)
        ' The registration date is fixed and the delivery fee and discount are zero, so only id,
        ' name and phone vary between customers.
        Env.Sql("insert into cliente (id_cliente,data_cadastro,razao_social,telefone_1,taxa_entrega,status,consumidor_final,desconto_do_cliente) values ('" & id & "','2025/01/10','" & nome & "','" & telefone & "','0.00','Sim','S','0.00')")
    End Sub

    ' A bill the cashier put on the customer's account ("Assina"), with the items of its tab.
    Private Shared Sub Fiado(ByVal titulo As String, ByVal cliente As String, ByVal nome As String, ByVal valor As String, ByVal comanda As String, ByVal produto As String)
        ' The installment is always 999 and both dates are 2025-03-10; id_comanda ties the title
        ' to the tab items of the next insert, and the receipt test looks for title/999 in the
        ' printout.
        Env.Sql("insert into contas_Receber (id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto,valor_total,data_vencimento,observacao,data_lancamento,status,id_comanda) values ('" & titulo & "','999','" & cliente & "','" & nome & "','" & valor & "','0','0','0','" & valor & "','2025-03-10','Lançado pelo ASSINA do caixa. ','2025-03-10','Aberto','" & comanda & "')")
        ' An empty product adds no tab item, so a title can name a tab that holds nothing, as
        ' title 103 of the help test does.
        If produto <> "" Then Env.Sql("insert into comanda_b (id_referencia,quantidade,id_produto,data_emissao,pago,valor_unitario,valor_total,descricao_produto,id_comanda) values ('0012',1,'000001','2025/03/10','Sim','" & valor & "','" & valor & "','" & produto & "','" & comanda & "')")
    End Sub

    ''' <summary>
    ''' The customer form end to end: refused saves, a duplicate phone, search, edit and delete.
    ''' </summary>
    <Fact>
    Public Sub Cadastro_de_cliente_grava_recusa_sem_nome_e_telefone_repetido_acha_altera_e_exclui()
        ' A neighbourhood with a 5.00 fee; picking it gives MARIA SILVA that id and fee, while
        ' JOAO SOUZA, with no neighbourhood, gets 0.00.
        Env.Sql("insert into bairro (id_bairro,nome_bairro,taxa_entrega) values ('000001','CENTRO','5.00')")
        Menu_do_Master().CadClienteToolStripMenuItem.PerformClick()
        Dim cad = Forms.frm_cad_cliente

        cad.bt_salvar.PerformClick()
        ' The name is typed in lower case and saved in upper case.
        Digitar(cad.txt_razao_social, "maria silva")
        Digitar(cad.txt_telefone_1, "11999990001")
        Digitar(cad.cmb_bairro, "CENTRO")
        cad.bt_salvar.PerformClick()
        ' Typing again the phone MARIA SILVA was saved with draws Telefone já cadastrado.; a new
        ' phone is typed before the save.
        Digitar(cad.txt_telefone_1, "11999990001")
        Digitar(cad.txt_razao_social, "joao souza")
        Digitar(cad.txt_telefone_1, "11999990002")
        cad.bt_salvar.PerformClick()

        Assert.Equal({"Informe a nome do cliente.", "Telefone já cadastrado."}, Dialogs.Shown)
        Assert.Equal("000001" & vbTab & "MARIA SILVA" & vbTab & "000001" & vbTab & "5.00" & vbLf & "000002" & vbTab & "JOAO SOUZA" & vbTab & vbTab & "0.00",
                     Env.Sql("select id_cliente, razao_social, id_bairro, taxa_entrega from cliente order by id_cliente"))

        cad.bt_pesquisar.PerformClick()
        Dim pesquisa = Forms.frm_pesq_cliente
        ' Only JOAO SOUZA matches JO.
        Digitar(pesquisa.txt_pesquisa, "JO")
        Assert.Equal({"JOAO SOUZA"}, Coluna(pesquisa.dbg_pesquisa, 1))
        Clicar(pesquisa.dbg_pesquisa, 1, 0, duasVezes:=True)
        Assert.Equal("JOAO SOUZA", cad.txt_razao_social.Text)
        Digitar(cad.txt_celular, "11988887777")
        ' This saves onto 000002 rather than adding a customer, as the single row left after the
        ' delete shows.
        cad.bt_salvar.PerformClick()
        Assert.Equal("11988887777", Env.Sql("select celular from cliente where id_cliente = '000002'"))

        Digitar(cad.txt_id_cliente, "1")
        ' Queued before the click to answer the delete question.
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        cad.bt_excluir.PerformClick()
        Assert.Equal("000002", Env.Sql("select id_cliente from cliente"))
    End Sub

    ' A customer with no address, brought up after another customer, shows and keeps no address.
    <Fact>
    Public Sub Cliente_sem_endereco_nao_recebe_o_endereco_do_cliente_anterior()
        Cliente("000001", "MARIA SILVA", "11999990001")
        Cliente("000002", "JOAO SOUZA", "11999990002")
        ' MariaDB's if() gives 000001 an address and leaves 000002's address null.
        Env.Sql("update cliente set endereco = if(id_cliente = '000001', 'RUA A', null)")
        Menu_do_Master().CadClienteToolStripMenuItem.PerformClick()
        Dim cad = Forms.frm_cad_cliente
        Digitar(cad.txt_id_cliente, "1")
        Assert.Equal("RUA A", cad.txt_endereco.Text)
        ' Loading the second customer straight after the first is the step that would carry RUA A
        ' over.
        Digitar(cad.txt_id_cliente, "2")
        Assert.Equal("JOAO SOUZA", cad.txt_razao_social.Text)
        Assert.Equal("", cad.txt_endereco.Text)
        ' Saving here would write any carried-over address back to the database.
        cad.bt_salvar.PerformClick()

        ' coalesce turns a null address into '', so 000002 passes whether its address is stored as
        ' null or as empty.
        Assert.Equal("000001|RUA A" & vbLf & "000002|", Env.Sql("select concat(id_cliente, '|', coalesce(endereco, '')) from cliente order by id_cliente"))
    End Sub

    ' A real double click on the search's row, as Mono delivers it, brings the customer back.
    <Fact>
    Public Sub Duplo_clique_do_mouse_na_pesquisa_de_cliente_traz_o_cliente_ao_cadastro()
        Cliente("000001", "MARIA SILVA", "11999990001")
        Cliente("000002", "JOAO SOUZA", "11999990002")
        Menu_do_Master().CadClienteToolStripMenuItem.PerformClick()
        Dim cad = Forms.frm_cad_cliente
        ' F4 on the customer form opens the search.
        Tecla(cad, Keys.F4)
        Dim pesquisa = Forms.frm_pesq_cliente
        Digitar(pesquisa.txt_pesquisa, "MA")
        Assert.Equal({"MARIA SILVA"}, Coluna(pesquisa.dbg_pesquisa, 1))
        Clique_Duplo(pesquisa.dbg_pesquisa, 1, 0)
        Assert.Equal("MARIA SILVA", cad.txt_razao_social.Text)
        ' The search must both fill the customer form and be hidden afterwards.
        Assert.False(pesquisa.Visible)
    End Sub

    <Fact>
    Public Sub Ajuda_do_cadastro_de_cliente_lista_os_titulos_abertos_sem_comanda()
        Cliente("000001", "MARIA SILVA", "11999990001")
        ' Title 101 has a tab with an item, 102 has no tab, and 103 names tab 000011, which has no
        ' items.
        Fiado("000000101", "000001", "MARIA SILVA", "30.00", "000010", "PIZZA")
        Fiado("000000102", "000001", "MARIA SILVA", "12.00", "", "")
        Fiado("000000103", "000001", "MARIA SILVA", "8.00", "000011", "")
        Menu_do_Master().CadClienteToolStripMenuItem.PerformClick()
        Dim titulos As String() = Nothing
        ' Whichever form opens runs this: its first grid column is read and the form is closed, so
        ' the click below returns.
        Dialogs.OnForm = Sub(f)
                             titulos = Coluna(DirectCast(f, Frm_X_Help).dbg_pesquisa, 0)
                             f.Close()
                         End Sub

        ' Its button on the customer form is hidden (Button1, Visible = False), a support tool.
        Clicar_Oculto(Forms.frm_cad_cliente.Button1)

        ' Only 102 and 103, the titles with no tab items, are expected; 101 is left out.
        Assert.Equal({"000000102", "000000103"}, titulos)
    End Sub

    ''' <summary>
    ''' Receivables: refused saves, totals built from interest and discount, then settling,
    ''' reversing and deleting.
    ''' </summary>
    <Fact>
    Public Sub Titulos_a_receber_sao_lancados_baixados_estornados_e_excluidos()
        Cliente("000001", "MARIA SILVA", "11999990001")
        Cliente("000002", "JOAO SOUZA", "11999990002")
        Menu_do_Master().CadManContasÀReceberToolStripMenuItem.PerformClick()
        Dim ct = Forms.frm_cad_ct_receber

        ' With nothing typed the save draws Informe o numero do titulo.; the next save, with a
        ' number but no customer, draws Informe o fornecedor.
        ct.bt_salvar.PerformClick()
        Digitar(ct.txt_titulo, "1")
        Digitar(ct.txt_parcela, "1")
        ct.bt_salvar.PerformClick()
        Digitar(ct.cmb_nome_fornecedor, "MARIA SILVA")
        Digitar(ct.txt_valor_principal, "100")
        Digitar(ct.txt_valor_juros, "2,5")
        ' The total is principal plus interest minus discount: 100 + 2,5 - 5 = 97.50.
        Digitar(ct.txt_valor_desconto, "5")
        ct.dt_data_vencimento.Value = New Date(2025, 4, 10)
        ct.bt_salvar.PerformClick()
        Digitar(ct.txt_titulo, "2")
        Digitar(ct.txt_parcela, "1")
        Digitar(ct.cmb_nome_fornecedor, "JOAO SOUZA")
        ' With no interest or discount, the total equals the 40 principal.
        Digitar(ct.txt_valor_principal, "40")
        ct.dt_data_vencimento.Value = New Date(2025, 5, 10)
        ct.bt_salvar.PerformClick()

        Assert.Equal({"Informe o numero do titulo.", "Informe o fornecedor."}, Dialogs.Shown)
        Assert.Equal("000000001" & vbTab & "001" & vbTab & "000001" & vbTab & "97.50" & vbTab & "2025-04-10" & vbTab & "Aberto" & vbLf &
                     "000000002" & vbTab & "001" & vbTab & "000002" & vbTab & "40.00" & vbTab & "2025-05-10" & vbTab & "Aberto",
                     Env.Sql("select id_titulo, id_parcela, id_cliente, valor_total, data_vencimento, status from contas_receber order by id_titulo"))

        Digitar(ct.txt_titulo, "1")
        Digitar(ct.txt_parcela, "1")
        ' Typing the title and installment alone reloads the title, with its total shown as 97,50.
        Assert.Equal("97,50", ct.txt_valor_total.Text)
        ct.bt_baixar.PerformClick()
        Assert.Equal("Pago", Env.Sql("select status from contas_receber where id_titulo = '000000001'"))
        Digitar(ct.txt_titulo, "1")
        Digitar(ct.txt_parcela, "1")
        ' Reversal after reloading returns the title to Aberto.
        ct.bt_extorno.PerformClick()
        Assert.Equal("Aberto", Env.Sql("select status from contas_receber where id_titulo = '000000001'"))

        Digitar(ct.txt_titulo, "2")
        Digitar(ct.txt_parcela, "1")
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        ct.bt_excluir.PerformClick()
        ' Only title 1 is left.
        Assert.Equal("000000001", Env.Sql("select id_titulo from contas_receber"))
    End Sub

    ' A title opened again and saved keeps its note, and settling it records the payment date shown.
    <Fact>
    Public Sub Titulo_a_receber_reaberto_guarda_a_observacao_e_a_baixa_grava_a_data_de_pagamento()
        Cliente("000001", "MARIA SILVA", "11999990001")
        Menu_do_Master().CadManContasÀReceberToolStripMenuItem.PerformClick()
        Dim ct = Forms.frm_cad_ct_receber
        Digitar(ct.txt_titulo, "1")
        Digitar(ct.txt_parcela, "1")
        Digitar(ct.cmb_nome_fornecedor, "MARIA SILVA")
        Digitar(ct.txt_valor_principal, "100")
        Digitar(ct.txt_observacao, "ENTREGA EM CASA")
        ct.bt_salvar.PerformClick()

        ' The title is reopened and only the interest changed; the total becomes 100 + 2 = 102.00,
        ' and the note typed first is kept.
        Digitar(ct.txt_titulo, "1")
        Digitar(ct.txt_parcela, "1")
        Digitar(ct.txt_valor_juros, "2")
        ct.bt_salvar.PerformClick()
        Assert.Equal("102.00" & vbTab & "ENTREGA EM CASA", Env.Sql("select valor_total, observacao from contas_receber"))

        Digitar(ct.txt_titulo, "1")
        Digitar(ct.txt_parcela, "1")
        ' The settlement must record the picker's date, not today's.
        ct.dt_data_pagamento.Value = New Date(2025, 4, 8)
        ct.bt_baixar.PerformClick()
        Assert.Equal("Pago" & vbTab & "2025-04-08" & vbTab & "ENTREGA EM CASA", Env.Sql("select status, data_pagamento, observacao from contas_receber"))
    End Sub

    <Fact>
    Public Sub Conta_do_cliente_e_paga_no_caixa_aberto_com_recibo()
        ' Readies the printer for the receipt checked at the end.
        Impressora_Padrao()
        Cliente("000001", "MARIA SILVA", "11999990001")
        Fiado("000000101", "000001", "MARIA SILVA", "30.00", "000010", "PIZZA")
        Fiado("000000102", "000001", "MARIA SILVA", "50.00", "000011", "LASANHA")
        ' An open cash session, 000000007, opened with 100.00; it is the one picked in the combo
        ' below.
        Env.Sql("insert into caixa_AF (id_caixa,id_usuario,hora_abertura,data_abertura,status,valor_abertura,turno) values ('000000007','ANA','18:00','2025/03/10','Aberto','100.00','NOITE')")
        Menu_do_Master().cad_baixa_contas_receber.PerformClick()
        Dim baixa = Forms.frm_cad_ct_receber_baixa

        ' The customer is given as code - name, the form the combo uses.
        baixa.cmb_conta_nome_cliente.Text = "000001 - MARIA SILVA"
        baixa.bt_pesquisar.PerformClick()
        Assert.Equal({"000000101", "000000102"}, Coluna(baixa.dbg_conta_cliente, 0))
        ' The open amount is the sum of both titles: 30 + 50 = 80,00.
        Assert.Equal("80,00", baixa.lbl_valor_em_aberto.Text)
        Clicar(baixa.dbg_conta_cliente, 0, 0, duasVezes:=True)
        Assert.Equal({"PIZZA"}, Coluna(baixa.dbg_produto, 1))
        ' Any cell of a row opens its tab items; here it is column 5 of row 1.
        Clicar(baixa.dbg_conta_cliente, 5, 1, duasVezes:=True)
        Assert.Equal({"LASANHA"}, Coluna(baixa.dbg_produto, 1))

        ' Paying with nothing ticked draws the first message checked below.
        baixa.Button2.PerformClick()
        ' Column 4 holds the checkboxes, and both titles are ticked.
        baixa.dbg_conta_cliente(4, 0).Value = True
        baixa.dbg_conta_cliente(4, 1).Value = True
        ' Recomputes the accumulated total from the ticked rows: 80,00.
        baixa.Button3.PerformClick()
        Assert.Equal("80,00", baixa.lbl_valor_acumulado.Text)
        baixa.cmb_caixa_aberto.Text = "000000007"
        Digitar(baixa.txt_valor_dinheiro, "50")
        ' 50 in cash is below the 80 owed, so this payment is refused with the second message.
        baixa.Button2.PerformClick()
        Digitar(baixa.txt_valor_cartao_debito, "30")
        ' 50 in cash plus 30 on debit makes 80, which settles both titles.
        baixa.Button2.PerformClick()

        Assert.Equal({"Não foi gerado valor para baixa. Marque os titulos e clique em ATUALIZAR ACUMULADO.",
                      "Dados inválidos para a venda. Valor declarado não pode ser menor que valor somado."}, Dialogs.Shown)
        Assert.Equal("Pago" & vbLf & "Pago", Env.Sql("select status from contas_receber order by id_titulo"))
        ' A single cash row for the session records both kinds of payment.
        Assert.Equal("000000007" & vbTab & "50.00" & vbTab & "30.00" & vbTab & "Rcto. de Conta",
                     Env.Sql("select id_caixa, valor_dinheiro, valor_cartao_debito, observacao from caixa"))
        Dim recibo = Assert.Single(Impressos())
        Assert.Contains("RECIBO DE PAGAMENTO", recibo)
        ' Titles appear on the receipt as title/installment, using the 999 that Fiado sets.
        Assert.Contains("000000102/999", recibo)
        Assert.Contains("TOTAL DA CONTA 80,00", recibo)
    End Sub

    ' "Baixar Proporcional" is hidden on the form (Button1, Visible = False).
    <Fact>
    Public Sub Baixa_proporcional_quita_os_titulos_menores_que_o_valor_e_abate_o_resto_do_seguinte()
        Cliente("000001", "MARIA SILVA", "11999990001")
        ' Three titles of 30, 50 and 20, 100 in all, with no tabs.
        Fiado("000000101", "000001", "MARIA SILVA", "30.00", "", "")
        Fiado("000000102", "000001", "MARIA SILVA", "50.00", "", "")
        Fiado("000000103", "000001", "MARIA SILVA", "20.00", "", "")
        Menu_do_Master().cad_baixa_contas_receber.PerformClick()
        Dim baixa = Forms.frm_cad_ct_receber_baixa
        ' The values are handed out in order, one to each input box that opens.
        Dim valores As New Queue(Of String)({"abc", "100", "40"})
        ' Fills the first text box found, on the form itself or one level down, and closes the
        ' form with OK.
        Dialogs.OnForm = Sub(f)
                             Dim caixa = f.Controls.OfType(Of TextBox).Concat(f.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of TextBox))).First()
                             caixa.Text = valores.Dequeue()
                             f.DialogResult = DialogResult.OK
                         End Sub

        ' Clicked before any customer is chosen, which draws Informe o nome do cliente.
        Clicar_Oculto(baixa.Button1)
        baixa.cmb_conta_nome_cliente.Text = "000001 - MARIA SILVA"
        baixa.bt_pesquisar.PerformClick()
        Clicar_Oculto(baixa.Button1)
        Clicar_Oculto(baixa.Button1)
        ' So far every title is still open with its original amount.
        Assert.Equal("Aberto" & vbTab & "30.00" & vbLf & "Aberto" & vbTab & "50.00" & vbLf & "Aberto" & vbTab & "20.00",
                     Env.Sql("select status, valor_total from contas_receber order by id_titulo"))
        ' 40 settles the 30 title and takes the remaining 10 from the next one, so 50 - 10 = 40
        ' for both its principal and its total; the 20 title is untouched.
        Clicar_Oculto(baixa.Button1)

        Assert.Equal({"Informe o nome do cliente.", "Informe um valor válido."}, Dialogs.Shown)
        Assert.Equal("Pago" & vbTab & "30.00" & vbTab & "30.00" & vbLf & "Aberto" & vbTab & "40.00" & vbTab & "40.00" & vbLf & "Aberto" & vbTab & "20.00" & vbTab & "20.00",
                     Env.Sql("select status, valor_principal, valor_total from contas_receber order by id_titulo"))
        ' After the settlement the customer's grid has no rows left.
        Assert.Empty(baixa.dbg_conta_cliente.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow))
    End Sub

End Class
