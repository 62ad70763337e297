Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports Xunit
Imports MidaLin

' Meu Negócio: the management searches over what the setup and the cashier wrote, and
' deleting a finished sale.
Public Class MeuNegocioTests
    Inherits TelaDeContas

    ' Two days of a restaurant, the rows written as the setup forms and the cashier write them: the
    ' waiter ANA, the courier BETO, three products in two groups, a customer; register 7 on 10/03/2025
    ' with table 0012 (2 pizzas and a soft drink, cash) and a delivery to the customer (a lasagne, R$ 7
    ' fee, Visa credit), register 8 on 11/03/2025 with table 0005 (6 soft drinks, cash), both closed.
    Private Shared Sub Dois_Dias_de_Vendas()
        ' Register 7's caixa_AF totals are the sum of its two bills: 55,00 cash from table 0012
        ' plus 42,00 Visa credit from the delivery makes 97,00. Register 8 holds 30,00 cash. The
        ' qtde_pessoa values, 3 and 2, are what later screens add up to 5 people served.
        Env.Sql("insert into usuario (id_usuario,nome,senha,funcao,acesso_sistema,funcionario_ativo) values ('ANA','Ana','1','Garcom','Sim','Sim'),('BETO','Beto','2','Entregador','Nao','Sim');" &
            "insert into familia (id_familia,descricao_familia,aparecer_app) values ('000001','MASSAS','Nao'),('000002','BEBIDAS','Nao');" &
            "insert into produto (id_produto,descricao,um,produto_ativo,id_familia,valor_custo,valor_venda,quantidade_estoque,estoque_minimo,estoque_maximo) values " &
            "('000001','PIZZA','UN','Sim','000001','10.00','25.00',20,5,40),('000002','REFRIGERANTE','UN','Sim','000002','2.00','5.00',50,10,100),('000003','LASANHA','UN','Sim','000001','15.00','35.00',10,2,20);" &
            "insert into cliente (id_cliente,data_cadastro,razao_social,telefone_1,endereco,numero,bairro,status) values ('000001','2025/01/10','MARIA SILVA','11999990001','RUA A','10','CENTRO','Sim');" &
            "insert into caixa_AF (id_caixa,id_usuario,hora_abertura,data_abertura,valor_abertura,turno,status,hora_fechamento,data_fechamento,valor_total,valor_dinheiro,valor_cartao_credito,credito_visa,valor_entrega,qtde_pessoa) values " &
            "('000000007','ANA','18:00','2025/03/10','100.00','NOITE','Fechado','11:50','2025/03/10','97.00','55.00','42.00','42.00','7.00',3)," &
            "('000000008','ANA','18:00','2025/03/11','100.00','NOITE','Fechado','11:40','2025/03/11','30.00','30.00','0','0','0',2)")
        ' In the cupom argument, only the table-0012 bill is marked "S". That is why the charts
        ' later split 55,00 issued from 72,00 (42 + 30) not issued.
        Venda("0012", "000000101", "000000007", "2025-03-10", "55.00", "55.00", "0", "S", {"2|000001|PIZZA|25.00|000001", "1|000002|REFRIGERANTE|5.00|000002"})
        Venda("11999990001", "000000102", "000000007", "2025-03-10", "42.00", "0", "42.00", "N", {"1|000003|LASANHA|35.00|000001"})
        Venda("0005", "000000103", "000000008", "2025-03-11", "30.00", "30.00", "0", "N", {"6|000002|REFRIGERANTE|5.00|000002"})
        Env.Sql("insert into delivery (telefone,nome_cliente,id_comanda,data_emissao,data_entrega,horario_pedido,valor,valor_taxa,forma_pgto,id_usuario_motoboy,pago,status_acompanhamento) values " &
            "('11999990001','MARIA SILVA','000000102','2025-03-10','2025-03-10','20:15','42.00','7.00','CR','BETO','Sim','Entregue')")
    End Sub

    ' A bill the cashier closed: its register entry (caixa), the tab (comanda_a) and its items, paid
    ' (comanda_b, and comanda_b_temp where they were launched), each item "quantity|product|name|price|group".
    Private Shared Sub Venda(ByVal referencia As String, ByVal comanda As String, ByVal caixa As String, ByVal data As String, ByVal total As String, ByVal dinheiro As String, ByVal credito As String, ByVal cupom As String, ByVal itens As String())
        ' The date comes in as yyyy-MM-dd. It is parsed so that caixa can store it as dd/MM/yyyy
        ' in hora_abertura, data_fechamento and the key, while comanda_a keeps the text as given.
        Dim dia = Date.Parse(data)
        ' The chave is the closing time, the date and the user glued together. For 2025-03-10 it
        ' is "21:3010/03/2025ANA".
        Env.Sql("insert into caixa (id_caixa,id_usuario,hora_abertura,hora_fechamento,data_fechamento,valor_total,valor_dinheiro,valor_cartao_credito,credito_visa,status,turno,id_referencia,chave,cupom_fiscal_emitido,qtde_pessoa,status_pagamento) values ('" &
            caixa & "','ANA','" & Format(dia, "dd/MM/yyyy") & " 19:00:00','21:30','" & Format(dia, "dd/MM/yyyy") & "','" & total & "','" & dinheiro & "','" & credito & "','" & credito & "','Pago','NOITE','" & referencia & "','21:30" & Format(dia, "dd/MM/yyyy") & "ANA','" & cupom & "',1,'PT');" &
            "insert into comanda_a (id_comanda,data_emissao,valor,id_caixa,id_referencia,pago,turno,hora_abertura) values ('" & comanda & "','" & data & "','" & total & "','" & caixa & "','" & referencia & "','Sim','NOITE','19:00')")
        For Each item In itens
            ' Fields are quantity, product id, description, unit price, group. A row's valor_total
            ' is quantity times price through Val: "2|000001|PIZZA|25.00|000001" stores 2 × 25 =
            ' 50.
            Dim c = item.Split("|"c)
            ' The same item row goes into both comanda_b and comanda_b_temp, so screens reading
            ' either table see the sale.
            For Each tabela In {"comanda_b", "comanda_b_temp"}
                Env.Sql("insert into " & tabela & " (id_referencia,id_usuario,quantidade,id_produto,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque,um,id_caixa,descricao_produto,id_comanda,horario_lcto,turno,id_familia) values ('" &
                    referencia & "','ANA'," & c(0) & ",'" & c(1) & "','" & data & "','Sim','Sim','" & c(3) & "','" & Val(c(0)) * Val(c(3)) & "','Sim','UN','" & caixa & "','" & c(2) & "','" & comanda & "','19:10','NOITE','" & c(4) & "')")
            Next
        Next
    End Sub

    <Fact>
    Public Sub Painel_gerencial_abre_com_o_menu_e_refaz_totais_e_graficos_do_periodo()
        Dois_Dias_de_Vendas()
        ' One open receivable of 40,00, one payable of 120,00 and a 20,00 ice expense on 10/03.
        ' These feed the receivable, payable, expense and realized labels of the panel.
        Env.Sql("insert into contas_receber (id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_total,status) values ('000000001','001','000001','MARIA SILVA','40.00','40.00','Aberto');" &
            "insert into contas_pagar (id_titulo,id_parcela,id_fornecedor,razao_social,valor_principal,valor_total,data_vencimento,status) values ('000000010','001','000001','DISTRIBUIDORA','120.00','120.00','2025-03-11','Aberto');" &
            "insert into movimento_despesa (data_lancamento,valor,desc_despesa,cod_usuario) values ('2025/03/10','20.00','GELO','ANA')")

        Impressora_Padrao()
        Menu_do_Master()
        Dim painel = Forms.frm_pesq_gerencia
        Assert.True(painel.Visible)
        ' The product grid is already filled, in name order, when the panel opens from the
        ' master's menu, before any search.
        Assert.Equal({"LASANHA", "PIZZA", "REFRIGERANTE"}, Coluna(painel.dbg_pesquisa, 1))
        painel.dt_data_inicial.Value = New Date(2025, 3, 10)
        painel.dt_data_final.Value = New Date(2025, 3, 11)
        ' Searching twice must still give the totals below. A repeated search replaces the figures
        ' instead of adding to them.
        painel.bt_pesquisar.PerformClick()
        painel.bt_pesquisar.PerformClick()

        ' Billed 127,00 = 97 + 30 from both registers. Cash 85,00 = 55 + 30 and credit 42,00.
        ' Realized 107,00 is 127 less the 20,00 expense; receivable and payable come from the rows
        ' seeded above.
        Assert.Equal({"127,00", "3", "85,00", "42,00", "127,00", "40,00", "120,00", "20,00", "107,00"},
                     {painel.lbl_valor_faturado.Text, painel.lbl_quantidade_atendimento.Text, painel.lbl_valor_dinheiro.Text, painel.lbl_valor_credito.Text,
                      painel.lbl_total.Text, painel.lbl_valor_receber.Text, painel.lbl_valor_pagar.Text, painel.lbl_valor_despesas.Text, painel.lbl_valor_realizado.Text})
        Assert.Equal({"Mesa: 2", "Delivery: 1"}, Pontos(painel.CHA_Mesa_Delivery))
        Assert.Equal({"Mesa: 85", "Delivery: 42"}, Pontos(painel.CHT_VALORES_MESA_DELIVERY))
        ' Emitidos holds only the 55,00 table bill marked "S". The delivery and the second table
        ' make up the 72,00 not issued, and all 127,00 falls in the night shift.
        Assert.Equal({"Emitidos: 55", "Não Emitidos: 72"}, Pontos(painel.cht_cupom))
        Assert.Equal({"Manhã: 0", "Tarde: 0", "Noite: 127"}, Pontos(painel.cht_turno))
        Assert.Equal({"LASANHA", "PIZZA", "REFRIGERANTE"}, Coluna(painel.dbg_pesquisa, 1))
        Assert.Equal({"DISTRIBUIDORA"}, Coluna(painel.dbg_contas_pagar, 1))
        ' 10/03/2025 is a Monday, and its 97,00 out of 127,00 is 76,38%.
        Assert.Equal(" Segunda (76,38%)", painel.lbl_segunda.Text)
        painel.TabControl1.SelectedTab = painel.TabPage7
        painel.bt_pesquisar_horario.PerformClick()
        ' The chart has one point per hour, so index 20 is hour 20. The only time in that hour
        ' among the seeded rows is the delivery's 20:15 order.
        Assert.Equal("20: 1", Pontos(painel.cht_por_hora)(20))

        ' The print button prints what the screen shows.
        painel.Button1.PerformClick()
        ' Ticket médio mesa is 85,00 over 2 table bills = 42,50, and delivery is 42,00 over 1. The
        ' 5 people come from the registers' 3 + 2.
        Dim pagina = Assert.Single(Impressos())
        For Each linha In {"PESQUISA GERENCIAL", "Período: 10/03/2025 a 11/03/2025", "Valor FATURADO..................R$ 127,00",
                           "Valor REALIZADO.................R$ 107,00", "Total do contas a pagar.........R$ 120,00",
                           "Atendimentos em mesa............... 2", "Ticket médio mesa...............R$ 42,50",
                           "Atendimentos em delivery........... 1", "Ticket médio delivery...........R$ 42,00",
                           "Quantidade pessoas atendidas....... 5", "Dinheiro........................R$ 85,00",
                           "Crédito.........................R$ 42,00", "Total...........................R$ 127,00"}
            Assert.Contains(linha, pagina)
        Next

        painel.bt_sair.PerformClick()
        Assert.False(painel.Visible)
    End Sub

    ' A period from one month into the next takes in the register's bills of every day in it.
    <Fact>
    Public Sub Painel_gerencial_de_um_periodo_que_passa_de_um_mes_ao_outro_soma_os_cupons_do_caixa()
        Dois_Dias_de_Vendas()
        Menu_do_Master()
        Dim painel = Forms.frm_pesq_gerencia
        ' The period starts on 28/02, so the search crosses from February into March. The cupom
        ' chart must still total the same 55 and 72 as the two March days alone.
        painel.dt_data_inicial.Value = New Date(2025, 2, 28)
        painel.dt_data_final.Value = New Date(2025, 3, 11)
        painel.bt_pesquisar.PerformClick()

        Assert.Equal({"Emitidos: 55", "Não Emitidos: 72"}, Pontos(painel.cht_cupom))
    End Sub

    <Fact>
    Public Sub Apuracao_de_caixa_lista_os_caixas_do_periodo_detalha_um_e_imprime_o_faturamento()
        Dois_Dias_de_Vendas()
        Impressora_Padrao()
        Menu_do_Master().ApuraçãoCaixaToolStripMenuItem.PerformClick()
        Dim apuracao = Forms.frm_pesq_apuracao_caixa

        ' Searching once before choosing the "Fechado" status, then again after it, must leave the
        ' list with the two closed registers.
        apuracao.dt_data_inicial.Value = New Date(2025, 3, 10)
        apuracao.dt_data_final.Value = New Date(2025, 3, 11)
        apuracao.bt_pesquisar.PerformClick()
        apuracao.cmb_status.Text = "Fechado"
        apuracao.bt_pesquisar.PerformClick()
        ' The grid ends with a totals row whose id and date are blank. Its column 5 holds 127,00 =
        ' 97 + 30.
        Assert.Equal({"000000007", "000000008", ""}, Coluna(apuracao.dbg_apura_caixa, 0))
        Assert.Equal({"97,00", "30,00", "127,00"}, Coluna(apuracao.dbg_apura_caixa, 5))
        Assert.Equal({"10/03/2025", "11/03/2025", ""}, Coluna(apuracao.dbg_apura_caixa, 2))
        ' Both seeded registers are NOITE, so filtering by MANHA empties the grid. Clearing the
        ' shift brings them back before the double-click.
        apuracao.CMB_TURNO.Text = "MANHA"
        apuracao.bt_pesquisar.PerformClick()
        Assert.Empty(Coluna(apuracao.dbg_apura_caixa, 0))
        apuracao.CMB_TURNO.Text = ""
        apuracao.bt_pesquisar.PerformClick()

        ' Double-clicking register 7 opens its bills by reference: table 0012 for 55,00 and the
        ' delivery phone for 42,00.
        Clicar(apuracao.dbg_apura_caixa, 0, 0, duasVezes:=True)
        Dim detalhe = Forms.frm_pesq_apuracao_caixa_detalhado
        Assert.Equal({"0012", "11999990001"}, Coluna(detalhe.dbg_grid_detalhado, 0).Take(2))
        Assert.Equal({"55,00", "42,00"}, Coluna(detalhe.dbg_grid_detalhado, 1).Take(2))
        detalhe.bt_sair.PerformClick()

        ' Together the two buttons show the two messages, in this order, and yield a single
        ' printed page. That page lists receipts per day with 10/03's 97,00.
        apuracao.Button1.PerformClick()
        apuracao.bt_reimprimir_caixa.PerformClick()

        Assert.Equal({"Escolha uma opção. Esta é inválida.", "Não foi informado nenhum arquivo para reimpressão."}, Dialogs.Shown)
        Dim pagina = Assert.Single(Impressos())
        Assert.Contains("RECEBIMENTOS POR DIA", pagina)
        Assert.Contains("10/03/2025 97,00", pagina)
    End Sub

    <Fact>
    Public Sub Pesquisa_de_consumos_lista_as_comandas_pagas_seus_itens_e_imprime_a_segunda_via()
        Dois_Dias_de_Vendas()
        Impressora_Padrao()
        Menu_do_Master().RelVendasToolStripMenuItem.PerformClick()
        Dim consumos = Forms.frm_pesq_relacao_comandas

        consumos.dt_data_inicial.Value = New Date(2025, 3, 10)
        consumos.dt_data_final.Value = New Date(2025, 3, 10)
        consumos.bt_pesquisar.PerformClick()
        ' Only 10/03 is searched, so the list holds register 7's two bills and the total is 55 +
        ' 42 = 97,00.
        Assert.Equal({"0012", "11999990001"}, Coluna(consumos.dbg_comandas, 0))
        Assert.Equal("97,00", consumos.txt_total.Text)
        Clicar(consumos.dbg_comandas, 0, 0, duasVezes:=True)
        Assert.Equal({"PIZZA", "REFRIGERANTE"}, Coluna(consumos.dbg_itens_comanda, 1))

        ' The first print has no report type chosen and only shows the message. Ticking the
        ' second-copy box prints table 0012's bill; picking the second row and printing again
        ' gives MARIA SILVA's lasagne bill.
        consumos.bt_imprimir.PerformClick()
        consumos.chk_segunda_via.Checked = True
        consumos.bt_imprimir.PerformClick()
        Clicar(consumos.dbg_comandas, 0, 1, duasVezes:=True)
        consumos.bt_imprimir.PerformClick()

        Assert.Equal({"Escolha um tipo de relatório para gerar a impressão."}, Dialogs.Shown)
        Dim paginas = Impressos(2)
        Assert.Equal(2, paginas.Count)
        Assert.Contains("PIZZA", paginas(0))
        Assert.Contains("SEGUNDA VIA DE CONTA", paginas(1))
        Assert.Contains("MARIA SILVA", paginas(1))
        Assert.Contains("LASANHA", paginas(1))
    End Sub

    ' F4 searches again from a zero total; F5 sends the second copy of the double-clicked tab, as a
    ' text file, to the cashier's printer (the first path of c:\MidaLin\caixa.txt).
    <Fact>
    Public Sub Pesquisa_de_consumos_refeita_com_F4_e_segunda_via_com_F5()
        Dois_Dias_de_Vendas()
        ' The file is deleted first, so the file read below can only be what F5 wrote.
        File.Delete("c:/MidaLin/impressoras/caixa.txt")
        Menu_do_Master().RelVendasToolStripMenuItem.PerformClick()
        Dim consumos = Forms.frm_pesq_relacao_comandas

        consumos.dt_data_inicial.Value = New Date(2025, 3, 10)
        consumos.dt_data_final.Value = New Date(2025, 3, 10)
        consumos.bt_pesquisar.PerformClick()
        ' F4 redoes the search, and the total still comes out at 97,00. F5 then writes the second
        ' copy of table 0012 to the printer file without showing any message.
        Tecla(consumos, Keys.F4)
        Assert.Equal("97,00", consumos.txt_total.Text)
        Clicar(consumos.dbg_comandas, 0, 0, duasVezes:=True)
        Tecla(consumos, Keys.F5)

        Assert.Empty(Dialogs.Shown)
        Dim segundaVia = File.ReadAllText("c:/MidaLin/impressoras/caixa.txt")
        Assert.Contains("SEGUNDA VIA", segundaVia)
        Assert.Contains("REFRIGERANTE", segundaVia)
    End Sub

    <Fact>
    Public Sub Atendimento_do_garcom_soma_suas_vendas_e_detalha_itens_custo_e_adiantamentos()
        Dois_Dias_de_Vendas()
        Env.Sql("insert into movimento_despesa (data_lancamento,valor,id_despesa,desc_despesa,cod_usuario,tipo_despesa) values ('2025/03/10','30.00','ANA','VALE','ANA','fu'),('2025/03/20','50.00','ANA','VALE','ANA','fu')")
        Menu_do_Master().RelAtendGarçomToolStripMenuItem.PerformClick()
        Dim garcom = Forms.frm_pesq_atend_garcom

        garcom.dt_data_inicial.Value = New Date(2025, 3, 10)
        garcom.dt_data_final.Value = New Date(2025, 3, 11)
        ' ANA's line sums every item she sold in the two days. 2 + 1 + 1 + 6 = 10 units for 50 + 5
        ' + 35 + 30 = 120,00, and the next column, 12,00, is a tenth of that.
        garcom.bt_pesquisar.PerformClick()
        Assert.Equal({"ANA"}, Coluna(garcom.dbg_resultado, 0))
        Assert.Equal({"10", "120,00", "12,00"}, {2, 3, 4}.Select(Function(c) Coluna(garcom.dbg_resultado, c)(0)))
        Clicar(garcom.dbg_resultado, 0, 0, duasVezes:=True)

        ' Cost 49,00 = 2×10 + 1×2 + 1×15 + 6×2. Only the 30,00 advance dated 10/03 falls in the
        ' period; the one on 20/03 does not. The net 19,00 matches 49,00 less 30,00.
        Dim producao = Forms.frm_pesq_prod_garcom
        Assert.Equal({"PIZZA", "REFRIGERANTE", "LASANHA", "REFRIGERANTE"}, Coluna(producao.dbg_resultado, 3))
        Assert.Equal({"49,00", "120,00", "30,00", "19,00"}, {producao.lbl_total_custo.Text, producao.lbl_total_venda.Text, producao.lbl_total_adiantamentos.Text, producao.lbl_total_liquido.Text})
    End Sub

    <Fact>
    Public Sub Itens_excluidos_do_periodo_e_dos_usuarios_escolhidos_sao_listados_somados_e_impressos()
        Impressora_Padrao()
        Env.Sql("insert into itens_excluidos (id_usuario,id_caixa,data_exclusao,hora_exclusao,quantidade,valor_unitario,valor_total,descricao_produto,id_referencia,turno,status,motivo_cancelamento,id_usuario_garcom) values " &
            "('ANA','000000007','2025-03-10','20:05',1,'25.00','25.00','PIZZA','0012','NOITE','E','CLIENTE DESISTIU','ANA')," &
            "('BETO','000000008','2025-03-11','19:30',2,'5.00','10.00','REFRIGERANTE','0005','NOITE','E','ERRO','ANA')," &
            "('ANA','000000009','2025-03-12','19:30',1,'35.00','35.00','LASANHA','0007','NOITE','E','ERRO','ANA')")
        Menu_do_Master().PesqItensExcluidosToolStripMenuItem.PerformClick()
        Dim excluidos = Forms.frm_pesq_itens_excluidos

        excluidos.dt_data_inicial.Value = New Date(2025, 3, 10)
        excluidos.dt_data_final.Value = New Date(2025, 3, 11)
        ' Only the 10/03 and 11/03 deletions fall in the period, so 25 + 10 = 35,00 is cancelled.
        ' Limiting the user range to ANA..ANA drops BETO's soft drinks and leaves the pizza and
        ' its reason.
        excluidos.bt_pesquisar.PerformClick()
        Assert.Equal({"PIZZA", "REFRIGERANTE"}, Coluna(excluidos.dbg_itens_excluidos, 4))
        Assert.Equal(35D, Decimal.Parse(excluidos.txt_valor_cancelado.Text, Globalization.NumberStyles.Currency))
        excluidos.txt_usuario_inicial.Text = "ANA"
        excluidos.txt_usuario_final.Text = "ANA"
        excluidos.bt_pesquisar.PerformClick()
        Assert.Equal({"CLIENTE DESISTIU"}, Coluna(excluidos.dbg_itens_excluidos, 10))
        excluidos.Button1.PerformClick()

        Dim pagina = Assert.Single(Impressos())
        Assert.Contains("PIZZA", pagina)
        Assert.DoesNotContain("REFRIGERANTE", pagina)
    End Sub

    ' A list longer than a page goes on to the next page, which ends with the total.
    <Fact>
    Public Sub Itens_excluidos_alem_de_uma_pagina_continuam_na_seguinte_com_o_total()
        Impressora_Padrao()
        ' Twenty 5,00 items on one day, named ITEM 01 to ITEM 20, are more than one printed page
        ' holds.
        Env.Sql("insert into itens_excluidos (id_usuario,id_caixa,data_exclusao,hora_exclusao,quantidade,valor_unitario,valor_total,descricao_produto,id_referencia) values " &
            String.Join(",", Enumerable.Range(1, 20).Select(Function(i) "('ANA','000000007','2025-03-10','20:05',1,'5.00','5.00','ITEM " & Format(i, "00") & "','0012')")))
        Menu_do_Master().PesqItensExcluidosToolStripMenuItem.PerformClick()
        Dim excluidos = Forms.frm_pesq_itens_excluidos
        excluidos.dt_data_inicial.Value = New Date(2025, 3, 10)
        excluidos.dt_data_final.Value = New Date(2025, 3, 10)
        excluidos.bt_pesquisar.PerformClick()
        excluidos.Button1.PerformClick()

        ' Pages of the print are separated by form feed (character 12). Blank pieces are dropped
        ' so only real pages are counted.
        Dim paginas = Assert.Single(Impressos()).Split(ChrW(12)).Where(Function(p) p.Trim() <> "").ToArray()
        Assert.Equal(2, paginas.Length)
        Assert.Contains("ITEM 20", paginas(1))
        Assert.Contains("Total", paginas(1))
    End Sub

    <Fact>
    Public Sub Resumo_de_produtos_vendidos_soma_quantidade_custo_venda_e_margem_por_produto_e_grupo()
        Dois_Dias_de_Vendas()
        Impressora_Padrao()
        Menu_do_Master().PesqResumoEProdutosVendidosToolStripMenuItem.PerformClick()
        Dim resumo = Forms.frm_pesq_resumo_produtos_vendidos

        resumo.dt_data_inicial.Value = New Date(2025, 3, 10)
        resumo.dt_data_final.Value = New Date(2025, 3, 11)
        resumo.bt_pesquisar.PerformClick()
        ' Products come ordered by quantity sold: 7 soft drinks (1 + 6), 2 pizzas, 1 lasagne.
        ' Column 5 is quantity times price less cost: 7×3 = 21, 2×15 = 30, 1×20 = 20.
        Assert.Equal({"REFRIGERANTE", "PIZZA", "LASANHA"}, Coluna(resumo.dbg_pesquisa, 1))
        Assert.Equal({"7,00", "2,00", "1,00"}, Coluna(resumo.dbg_pesquisa, 2))
        Assert.Equal({"21,00", "30,00", "20,00"}, Coluna(resumo.dbg_pesquisa, 5))
        ' 10 units, sales 120,00, cost 49,00 and profit 71,00 = 120 − 49. The 3 bills and 5 people
        ' match the registers' qtde_pessoa 3 + 2.
        Assert.Equal({"10,00", "120,00", "49,00", "71,00", "3", "5"},
                     {resumo.lbl_total_produto.Text, resumo.lbl_venda.Text, resumo.lbl_custo.Text, resumo.lbl_lucro.Text, resumo.lbl_quantidade_atendimento.Text, resumo.lbl_quantidade_pessoas.Text})
        ' Button3 re-sorts the grid by name. A new search filtered to MASSAS goes back to quantity
        ' order and leaves only pizza and lasagne, so the print has no soft drink.
        resumo.Button3.PerformClick()
        Assert.Equal({"LASANHA", "PIZZA", "REFRIGERANTE"}, Coluna(resumo.dbg_pesquisa, 1))
        Digitar(resumo.cmb_nome_familia, "MASSAS")
        resumo.bt_pesquisar.PerformClick()
        Assert.Equal({"PIZZA", "LASANHA"}, Coluna(resumo.dbg_pesquisa, 1))
        resumo.Button1.PerformClick()

        Dim pagina = Assert.Single(Impressos())
        Assert.Contains("LASANHA", pagina)
        Assert.DoesNotContain("REFRIGERANTE", pagina)
    End Sub

    ''' <summary>
    ''' Opens the sales summary from the master's menu and sets the period to 10–11 March. The
    ''' search is left for the caller.
    ''' </summary>
    Private Shared Function Resumo_de_Marco() As frm_pesq_resumo_produtos_vendidos
        Menu_do_Master().PesqResumoEProdutosVendidosToolStripMenuItem.PerformClick()
        Dim resumo = Forms.frm_pesq_resumo_produtos_vendidos
        resumo.dt_data_inicial.Value = New Date(2025, 3, 10)
        resumo.dt_data_final.Value = New Date(2025, 3, 11)
        Return resumo
    End Function

    ' A product sold that belongs to no group is listed too.
    <Fact>
    Public Sub Resumo_de_produtos_vendidos_lista_o_produto_sem_grupo()
        Dois_Dias_de_Vendas()
        ' AGUA is inserted with no id_familia, and its sale only into comanda_b. The search must
        ' still list it.
        Env.Sql("insert into produto (id_produto,descricao,um,produto_ativo,valor_custo,valor_venda) values ('000004','AGUA','UN','Sim','1.00','3.00');" &
            "insert into comanda_b (id_referencia,quantidade,id_produto,data_emissao,pago,valor_unitario,valor_total,descricao_produto,id_comanda) values ('0005',1,'000004','2025-03-11','Sim','3.00','3.00','AGUA','000000103')")
        Dim resumo = Resumo_de_Marco()
        resumo.bt_pesquisar.PerformClick()
        Assert.Contains("AGUA", Coluna(resumo.dbg_pesquisa, 1))
    End Sub

    ' The group box emptied takes the group filter off again.
    <Fact>
    Public Sub Resumo_de_produtos_vendidos_sem_o_grupo_volta_a_todos_os_produtos()
        Dois_Dias_de_Vendas()
        Dim resumo = Resumo_de_Marco()
        ' Typing MASSAS and searching narrows the list. Emptying the box and searching again must
        ' give back all three products in quantity order.
        Digitar(resumo.cmb_nome_familia, "MASSAS")
        resumo.bt_pesquisar.PerformClick()
        Digitar(resumo.cmb_nome_familia, "")
        resumo.bt_pesquisar.PerformClick()
        Assert.Equal({"REFRIGERANTE", "PIZZA", "LASANHA"}, Coluna(resumo.dbg_pesquisa, 1))
    End Sub

    ' Printed by group, sorted by product first: each group's name heads its products. A third group
    ' of 60 juices goes past the first page; the list goes on to the next pages, the last ending
    ' with the total.
    <Fact>
    Public Sub Resumo_de_produtos_vendidos_impresso_por_grupo_mostra_os_grupos()
        Dois_Dias_de_Vendas()
        ' Codes "01" to "60" make the juice ids 100001 to 100060. Sixty 4,00 items make the 240,00
        ' bill total given to Venda.
        Dim sucos = Enumerable.Range(1, 60).Select(Function(i) Format(i, "00")).ToList()
        Env.Sql("insert into familia (id_familia,descricao_familia,aparecer_app) values ('000003','SUCOS','Nao');" &
            "insert into produto (id_produto,descricao,um,produto_ativo,id_familia,valor_custo,valor_venda) values " &
            String.Join(",", sucos.Select(Function(c) "('1000" & c & "','SUCO " & c & "','UN','Sim','000003','1.00','4.00')")))
        Venda("0020", "000000104", "000000008", "2025-03-11", "240.00", "240.00", "0", "N", sucos.Select(Function(c) "1|1000" & c & "|SUCO " & c & "|4.00|000003").ToArray())
        Impressora_Padrao()
        Dim resumo = Resumo_de_Marco()
        resumo.chk_imprimir_familia_x_produto.Checked = True
        resumo.bt_pesquisar.PerformClick()
        resumo.Button3.PerformClick()
        resumo.Button1.PerformClick()

        ' The print names both seeded groups, with the 7 soft drinks under BEBIDAS. The juices run
        ' onto later pages, and the last page has SUCO 60, the group's 60 units and the average.
        Dim pagina = Assert.Single(Impressos())
        Assert.Contains("MASSAS", pagina)
        Assert.Contains("BEBIDAS", pagina)
        Assert.Contains("Qtde.: 7", pagina)
        Dim paginas = pagina.Split(ChrW(12)).Where(Function(p) p.Trim() <> "").ToArray()
        Assert.True(paginas.Length > 1)
        Assert.Contains("SUCO 60", paginas.Last())
        Assert.Contains("Qtde.: 60", paginas.Last())
        Assert.Contains("Valor médio", paginas.Last())
    End Sub

    <Fact>
    Public Sub Log_lista_o_que_o_usuario_fez_no_dia_e_pede_o_usuario()
        Env.Sql("insert into log (data,id_usuario,movimento,formulario) values ('10/03/2025 18:00:02','ANA','ABERTURA DE CAIXA 000000007','frm_cad_caixa')," &
            "('10/03/2025 23:50:10','ANA','FECHAMENTO DE CAIXA 000000007','frm_cad_caixa'),('11/03/2025 18:01:00','ANA','ABERTURA DE CAIXA 000000008','frm_cad_caixa')," &
            "('10/03/2025 20:00:00','BETO','CANCELAMENTO','frm_cad_caixa')")
        Menu_do_Master().PesqLogToolStripMenuItem1.PerformClick()
        Dim log = Forms.frm_pesq_log

        ' The first search has no user code and only shows the message. The second, for ANA on
        ' 10/03, leaves out BETO's entry and her 11/03 opening.
        log.bt_pesquisar.PerformClick()
        log.dt_data.Value = New Date(2025, 3, 10)
        log.txt_codigo_usuario.Text = "ANA"
        log.bt_pesquisar.PerformClick()

        Assert.Equal({"Informe o código do usuário a ser consultado."}, Dialogs.Shown)
        Assert.Equal({"ABERTURA DE CAIXA 000000007", "FECHAMENTO DE CAIXA 000000007"}, Coluna(log.dbg_log, 2))
    End Sub

    <Fact>
    Public Sub Cartao_mostra_o_que_cai_na_data_do_credito_com_a_taxa_e_o_prazo_da_bandeira()
        Dois_Dias_de_Vendas()
        ' Visa credit gets a 3,50% fee and a 30-day term. The extra register row adds a 58,00 Visa
        ' credit sale on 10/03 next to the 42,00 delivery.
        Env.Sql("update empresa set taxa_credito_visa = '3.50', prazo_credito_visa = 30, taxa_debito_visa = '1.50', prazo_debito_visa = 1;" &
            "insert into caixa (id_caixa,id_usuario,data_fechamento,valor_total,valor_cartao_credito,credito_visa,status,id_referencia) values ('000000007','ANA','10/03/2025','58.00','58.00','58.00','Pago','0020')")
        Menu_do_Master().menu_pesq_cartao.PerformClick()
        Dim cartao = Forms.frm_pesq_cartao

        ' Choosing the card fills in its term and fee. A credit date of 09/04/2025 less 30 days
        ' points the search at 10/03/2025.
        Digitar(cartao.cmb_cartao, "Credito Visa")
        Assert.Equal({"30", "3,50"}, {cartao.lbl_prazo.Text, cartao.lbl_taxa.Text})
        cartao.dt_data_credito.Value = New Date(2025, 4, 9)
        cartao.bt_pesquisar.PerformClick()

        Assert.Equal(New Date(2025, 3, 10), cartao.dt_data_pesquisa.Value.Date)
        Assert.Equal({"10/03/2025", "10/03/2025"}, Coluna(cartao.dbg_cartao, 0))
        Assert.Equal({42D, 58D}, Coluna(cartao.dbg_cartao, 1).Select(Function(v) Decimal.Parse(v, Globalization.NumberStyles.Currency)))
        ' Each value loses 3,5%: 42 × 0,965 = 40,53 and 58 × 0,965 = 55,97. Gross 100,00 less 3,50
        ' gives 96,50.
        Assert.Equal({40.53D, 55.97D}, Coluna(cartao.dbg_cartao, 3).Select(Function(v) Decimal.Parse(v, Globalization.NumberStyles.Currency)))
        Assert.Equal({100D, 3.5D, 96.5D}, {cartao.lbl_valor_total_bruto.Text, cartao.lbl_valor_descontado.Text, cartao.lbl_valor_final_a_receber.Text}.Select(Function(v) Decimal.Parse(v, Globalization.NumberStyles.Currency)))

        ' Debit Visa has a 1-day term, so a credit date of 11/03 looks at 10/03. None of the
        ' seeded register rows sets a debit Visa amount, so the grid is empty and the gross is
        ' zero.
        Digitar(cartao.cmb_cartao, "Debito Visa")
        cartao.dt_data_credito.Value = New Date(2025, 3, 11)
        cartao.bt_pesquisar.PerformClick()
        Assert.Empty(Coluna(cartao.dbg_cartao, 0))
        Assert.Equal(0D, Decimal.Parse(cartao.lbl_valor_total_bruto.Text, Globalization.NumberStyles.Currency))
    End Sub

    <Fact>
    Public Sub Comparacao_de_periodos_soma_cada_dia_com_caixa_e_da_a_diferenca_em_percentual()
        Dois_Dias_de_Vendas()
        ' Register 9 adds 20,00 on 11/03, and register 10 holds 116,00 dated today for the search
        ' done as the screen opens.
        Env.Sql("insert into caixa_AF (id_caixa,id_usuario,data_abertura,status,valor_total) values ('000000009','ANA','2025/03/11','Fechado','20.00'),('000000010','ANA','" & Format(Today, "yyyy/MM/dd") & "','Fechado','116.00')")
        Menu_do_Master().PesquisaComparaçãoDePeríodoToolStripMenuItem.PerformClick()
        Dim compara = Forms.frm_pesq_compara_periodo

        ' As the screen opens, both periods are today (the pickers hold the time they were made too).
        compara.bt_pesquisar.PerformClick()
        Assert.Equal({Format(Today, "dd/MM/yyyy")}, Coluna(compara.dbg_p1, 0))
        Assert.Equal({Format(Today, "dd/MM/yyyy")}, Coluna(compara.dbg_p2, 0))
        ' With both periods set to today, each side shows only register 10, and the difference is
        ' 0,00.
        Assert.Equal({"116,00", "116,00", "0,00"}, {compara.txt_total_p1.Text, compara.txt_total_p2.Text, compara.lbl_diferença.Text})

        compara.dt_data_inicial_p1.Value = New Date(2025, 3, 9)
        compara.dt_data_final_p1.Value = New Date(2025, 3, 10)
        compara.dt_data_inicial_p2.Value = New Date(2025, 3, 11)
        compara.dt_data_final_p2.Value = New Date(2025, 3, 12)
        ' Period 1 (9–10 March) finds only 10/03 = 97,00. Period 2 (11–12 March) finds 11/03 = 30
        ' + 20 = 50,00. (50 − 97) / 97 = −48,45%, and the dates typed stay in the pickers after
        ' the search.
        compara.bt_pesquisar.PerformClick()

        Assert.Equal({"10/03/2025"}, Coluna(compara.dbg_p1, 0))
        Assert.Equal({"11/03/2025"}, Coluna(compara.dbg_p2, 0))
        Assert.Equal({"97,00", "50,00", "-48,45"}, {compara.txt_total_p1.Text, compara.txt_total_p2.Text, compara.lbl_diferença.Text})
        Assert.Equal(New Date(2025, 3, 9), compara.dt_data_inicial_p1.Value.Date)
    End Sub

    <Fact>
    Public Sub Entregas_do_entregador_no_periodo_com_totais_por_forma_de_pagamento_e_impressao()
        Dois_Dias_de_Vendas()
        Impressora_Padrao()
        Env.Sql("insert into delivery (telefone,nome_cliente,id_comanda,data_entrega,valor,valor_taxa,forma_pgto,id_usuario_motoboy,pago) values " &
            "('11977776666','JOAO','000000104','2025-03-11','28.00','5.00','DI','BETO','Sim'),('11955554444','PEDRO','000000105','2025-03-20','19.00','5.00','DI','BETO','Sim')")
        Menu_do_Master().PesquisaEntregasToolStripMenuItem.PerformClick()
        Dim entregas = Forms.frm_pesq_entrega

        ' A courier name that does not match gives "Registro não encontrado." before Beto is
        ' chosen.
        Digitar(entregas.cmb_entregador, "Carlos")
        Digitar(entregas.cmb_entregador, "Beto")
        entregas.dt_data_inicial.Value = New Date(2025, 3, 10)
        entregas.dt_data_final.Value = New Date(2025, 3, 11)
        entregas.bt_pesquisar.PerformClick()

        Assert.Equal({"Registro não encontrado."}, Dialogs.Shown)
        Assert.Equal({"MARIA SILVA", "JOAO"}, Coluna(entregas.dbg_pesquisa, 2))
        ' PEDRO's 20/03 delivery is outside the period. MARIA's 42,00 credit and JOAO's 28,00 cash
        ' give 2 deliveries, 7 + 5 = 12,00 in fees and 70,00 overall.
        Assert.Equal({"2", "12,00", "70,00", "28,00", "42,00"}, {entregas.lbl_quantidade_entrega.Text, entregas.lbl_total.Text, entregas.lbl_total_geral.Text, entregas.txt_valor_dinheiro.Text, entregas.txt_valor_cartao_credito.Text})
        ' Leaving the screen is what prints the delivery list, and the print is headed by the
        ' courier's id and name.
        entregas.bt_sair.PerformClick()
        Dim pagina = Assert.Single(Impressos())
        Assert.Contains("RELAÇÃO DE ENTREGAS", pagina)
        Assert.Contains("Entregador: BETO- Beto", pagina)
        Assert.Contains("Quantidade de entregas realizadas: 2", pagina)
    End Sub

    <Fact>
    Public Sub Relacao_de_entregas_longa_continua_na_pagina_seguinte_com_o_total_de_cada_forma_de_pagamento()
        Dois_Dias_de_Vendas()
        Impressora_Padrao()
        ' 59 cash deliveries of 10,00 on 11/03, phones 11900000001 to 11900000059, plus MARIA's.
        ' This gives 60 deliveries and 590 + 42 = 632,00.
        Env.Sql("insert into delivery (telefone,nome_cliente,id_comanda,data_entrega,valor,valor_taxa,forma_pgto,id_usuario_motoboy,pago) values " &
            String.Join(",", Enumerable.Range(1, 59).Select(Function(i) "('119000000" & Format(i, "00") & "','CLIENTE','','2025-03-11','10.00','2.00','DI','BETO','Sim')")))
        Menu_do_Master().PesquisaEntregasToolStripMenuItem.PerformClick()
        Dim entregas = Forms.frm_pesq_entrega

        Digitar(entregas.cmb_entregador, "Beto")
        entregas.dt_data_inicial.Value = New Date(2025, 3, 10)
        entregas.dt_data_final.Value = New Date(2025, 3, 11)
        entregas.bt_pesquisar.PerformClick()
        Assert.Equal({"60", "632,00", "590,00"}, {entregas.lbl_quantidade_entrega.Text, entregas.lbl_total_geral.Text, entregas.txt_valor_dinheiro.Text})
        entregas.bt_sair.PerformClick()

        Dim pagina = Assert.Single(Impressos())
        Assert.Contains("11900000059", pagina)
        Assert.Contains("Quantidade de entregas realizadas: 60", pagina)
        ' The long list must reach its last phone, the count, both payment totals and the closing
        ' "Fim" within the one print job.
        Assert.Contains("Total em Dinheiro 590,00", pagina)
        Assert.Contains("Total em Cartão de Crédito 42,00", pagina)
        Assert.Contains("Fim", pagina)
    End Sub

    <Fact>
    Public Sub Movimento_de_despesas_lanca_tipo_e_despesa_com_comprovante_e_lista_completo_resumido_e_sangrias()
        Impressora_Padrao()
        Env.Sql("insert into tipo_despesa (desc_despesa) values ('GAS');" &
            "insert into movimento_despesa (data_lancamento,valor,desc_despesa,cod_usuario) values ('" & Format(Today, "yyyy/MM/dd") & "','80.00','GAS','ANA'),('" & Format(Today, "yyyy/MM/dd") & "','15.00','GELO','ANA');" &
            "insert into caixa (id_caixa,id_usuario,data_fechamento,valor_sangria,observacao,status) values ('000000007','ANA','" & Format(Today, "dd/MM/yyyy") & "','50.00','GAS','Pago')")
        Menu_do_Master().MovimentoDeDepesasToolStripMenuItem.PerformClick()
        Dim despesa = Forms.frm_pesq_movimento_despesa

        ' Button4 adds the typed reason to the list after GAS. The next three clicks of Button1
        ' show the missing-value message, then the missing-reason message, and only the third
        ' records the 20,00 withdrawal and prints its receipt.
        despesa.cmb_motivo_sangria.Text = "GELO"
        despesa.Button4.PerformClick()
        Assert.Equal({"GAS", "GELO"}, despesa.cmb_motivo_sangria.Items.Cast(Of String))
        despesa.txt_valor_sangria.Text = ""
        despesa.Button1.PerformClick()
        despesa.txt_valor_sangria.Text = "20"
        despesa.cmb_motivo_sangria.Text = ""
        despesa.Button1.PerformClick()
        despesa.cmb_motivo_sangria.Text = "GELO"
        despesa.Button1.PerformClick()
        Assert.Equal({"Informe o valor da sangria.", "Informe o motivo da sangria."}, Dialogs.Shown)
        Assert.Contains("Valor R$: 20", Assert.Single(Impressos()))

        despesa.dt_data_inicial.Value = Today
        despesa.dt_data_final.Value = Today
        ' Today's list holds the two seeded expenses plus the 20,00 just recorded, closing with 80
        ' + 15 + 20 = 115,00.
        despesa.Button5.PerformClick()
        Assert.Equal({"GAS", "GELO", "GELO", "TOTAL"}, Coluna(despesa.dbg_itens, 1))
        Assert.Equal("115,00", Coluna(despesa.dbg_itens, 2).Last())
        ' The summary groups by description: GAS 80,00 and GELO 15 + 20 = 35,00. With chk_geral
        ' the list shows the register's 50,00 withdrawal marked GAS, and its total.
        despesa.chk_resumido.Checked = True
        despesa.Button5.PerformClick()
        Assert.Equal({"80,00", "35,00", "115,00"}, Coluna(despesa.dbg_itens, 2))
        despesa.chk_geral.Checked = True
        despesa.Button5.PerformClick()
        Assert.Equal({"GAS", "TOTAL"}, Coluna(despesa.dbg_itens, 1))
        Assert.Equal({"50,00", "50,00"}, Coluna(despesa.dbg_itens, 2))
    End Sub

    ' An amount typed with the thousands separator is recorded as typed: 1.500,00 is 1500.
    <Fact>
    Public Sub Despesa_com_separador_de_milhar_e_gravada_pelo_valor_digitado()
        Impressora_Padrao()
        Env.Sql("insert into tipo_despesa (desc_despesa) values ('GAS')")
        Menu_do_Master().MovimentoDeDepesasToolStripMenuItem.PerformClick()
        Dim despesa = Forms.frm_pesq_movimento_despesa

        despesa.txt_valor_sangria.Text = "1.500,00"
        despesa.cmb_motivo_sangria.Text = "GAS"
        despesa.Button1.PerformClick()

        Assert.Equal("1500.00", Env.Sql("select valor from movimento_despesa"))
    End Sub

    <Fact>
    Public Sub Produtos_comprados_pelo_cliente_pelo_nome_ou_telefone()
        Dois_Dias_de_Vendas()
        Menu_do_Master().PesquisaProdutosCompradosPorClienteToolStripMenuItem.PerformClick()
        Dim compras = Forms.frm_pesquisa_produto_cliente

        ' The first click has no customer and shows the first message. The unknown phone gives the
        ' second. Choosing MARIA SILVA fills in her phone and lists her one delivered item at
        ' 35,00, which excludes the 7,00 fee.
        compras.Button1.PerformClick()
        Digitar(compras.txt_cliente, "11900000000")
        Digitar(compras.cmb_cliente, "MARIA SILVA")
        compras.Button1.PerformClick()

        Assert.Equal({"Não existe informação para consulta.", "Registro não encontrado."}, Dialogs.Shown)
        Assert.Equal("11999990001", compras.txt_cliente.Text)
        Assert.Equal({"LASANHA"}, Coluna(compras.dbg_pesquisa, 2))
        Assert.Equal("35,00", compras.lbl_soma_total.Text)
    End Sub

    <Fact>
    Public Sub Ultimo_pedido_lista_os_clientes_de_delivery_do_periodo_e_o_que_compraram()
        Dois_Dias_de_Vendas()
        Dim menu = Menu_do_Master()
        Dim pedidos As String() = Nothing
        Dim produtos As String() = Nothing
        ' The screen is worked from the callback given to Dialogs.OnForm and closed there, so its
        ' grids are read into locals to be checked after the menu click.
        Dialogs.OnForm = Sub(f)
                             Dim ultimo = DirectCast(f, frm_pesq_ult_pedido)
                             ultimo.dt_data_inicial.Value = New Date(2025, 3, 1)
                             ultimo.dt_data_final.Value = New Date(2025, 3, 31)
                             ultimo.bt_pesquisar.PerformClick()
                             pedidos = Coluna(ultimo.dbg_pedidos, 2)
                             Clicar(ultimo.dbg_pedidos, 1, 0)
                             produtos = Coluna(ultimo.dbg_produtos, 1)
                             f.Close()
                         End Sub

        menu.Mnu_Pesq_Ult_Pedido.PerformClick()

        Assert.Equal({"MARIA SILVA"}, pedidos)
        Assert.Equal({"LASANHA"}, produtos)
    End Sub

    <Fact>
    Public Sub Excluir_venda_finalizada_recalcula_o_caixa_devolve_o_estoque_e_registra_no_kardex()
        Dois_Dias_de_Vendas()
        Menu_do_Master().CancelarVendaEfetuadaToolStripMenuItem.PerformClick()
        Dim excluir = Forms.frm_cad_excluir_venda_finalizada

        ' The unknown phone shows its message first. MARIA's phone then fills in her name, and
        ' double-clicking her order lists the lasagne.
        Digitar(excluir.txt_telefone, "11900000000")
        Digitar(excluir.txt_telefone, "11999990001")
        Assert.Equal("MARIA SILVA", excluir.lbl_nome.Text)
        Clicar(excluir.dbg_pedidos, 0, 0, duasVezes:=True)
        Assert.Equal({"LASANHA"}, Coluna(excluir.dbg_produtos, 0))
        excluir.opt_1.Checked = True
        excluir.bt_excluir.PerformClick()

        Assert.Equal({"Telefone não encontrado.", "Venda excluída."}, Dialogs.Shown)
        ' Option 1 takes the 42,00 credit sale off register 7: 97 − 42 = 55,00 total, 55,00 cash,
        ' and credit back to zero. Only the 0012 caixa row is left.
        Assert.Equal("55.00" & vbTab & "55.00" & vbTab & "0.00" & vbTab & "0.00", Env.Sql("select valor_total, valor_dinheiro, valor_cartao_credito, credito_visa from caixa_af where id_caixa = '000000007'"))
        Assert.Equal("0012", Env.Sql("select id_referencia from caixa where id_caixa = '000000007'"))
        ' The lasagne's stock goes from 10 back to 11. One kardex row records that move with type
        ' X, and the tab, its items and the delivery row are gone.
        Assert.Equal("11", Env.Sql("select quantidade_estoque from produto where id_produto = '000003'"))
        Assert.Equal("000003" & vbTab & "LASANHA" & vbTab & "1" & vbTab & "35.00" & vbTab & "10" & vbTab & "11" & vbTab & "X",
                     Env.Sql("select id_produto, descricao_produto, quantidade, valor_unitario, estoque_anterior, estoque_atual, tipo_movimento from kardex"))
        Assert.Equal("0" & vbTab & "0" & vbTab & "0", Env.Sql("select (select count(*) from comanda_a where id_comanda = '000000102'), (select count(*) from comanda_b where id_comanda = '000000102'), (select count(*) from delivery)"))

        ' Another customer's phone, then the delete button with no sale picked: the sale deleted
        ' before is not put back in stock nor logged again.
        Env.Sql("insert into cliente (id_cliente,data_cadastro,razao_social,telefone_1,status) values ('000002','2025/01/10','JOSE SOUZA','11999990002','Sim')")
        ' With no sale picked, the delete click shows nothing new. The stock stays at 11 and the
        ' kardex keeps its one row.
        Digitar(excluir.txt_telefone, "11999990002")
        Assert.Equal("JOSE SOUZA", excluir.lbl_nome.Text)
        excluir.bt_excluir.PerformClick()
        Assert.Equal({"Telefone não encontrado.", "Venda excluída."}, Dialogs.Shown)
        Assert.Equal("11", Env.Sql("select quantidade_estoque from produto where id_produto = '000003'"))
        Assert.Equal("1", Env.Sql("select count(*) from kardex"))

        ' A sale of a product since removed from the catalog is deleted too, by the option that
        ' keeps the register's totals; no stock is put back and nothing is logged for it.
        Venda("11999990001", "000000104", "000000007", "2025-03-10", "8.00", "8.00", "0", "N", {"1|000009|SUCO|8.00|000002"})
        Digitar(excluir.txt_telefone, "11999990001")
        Clicar(excluir.dbg_pedidos, 0, Array.IndexOf(Coluna(excluir.dbg_pedidos, 2), "000000104"), duasVezes:=True)
        Assert.Equal({"SUCO"}, Coluna(excluir.dbg_produtos, 0))
        excluir.opt_2.Checked = True
        excluir.bt_excluir.PerformClick()
        Assert.Equal({"Telefone não encontrado.", "Venda excluída.", "Venda excluída."}, Dialogs.Shown)
        Assert.Equal("0" & vbTab & "0" & vbTab & "1", Env.Sql("select (select count(*) from comanda_a where id_comanda = '000000104'), (select count(*) from comanda_b where id_comanda = '000000104'), (select count(*) from kardex)"))
    End Sub

    ' Register 9 held only the customer's 29,00 delivery: deleting it leaves the register at zero.
    <Fact>
    Public Sub Excluir_a_unica_venda_do_caixa_zera_o_total_do_caixa()
        Dois_Dias_de_Vendas()
        ' Register 9 holds only this 29,00 pizza delivery. Deleting it with option 1 must bring
        ' both the total and the cash to 0.00.
        Env.Sql("insert into caixa_AF (id_caixa,id_usuario,data_abertura,status,valor_total,valor_dinheiro) values ('000000009','ANA','2025/03/12','Fechado','29.00','29.00')")
        Venda("11999990001", "000000104", "000000009", "2025-03-12", "29.00", "29.00", "0", "N", {"1|000001|PIZZA|29.00|000001"})
        Menu_do_Master().CancelarVendaEfetuadaToolStripMenuItem.PerformClick()
        Dim excluir = Forms.frm_cad_excluir_venda_finalizada

        Digitar(excluir.txt_telefone, "11999990001")
        Clicar(excluir.dbg_pedidos, 0, Array.IndexOf(Coluna(excluir.dbg_pedidos, 2), "000000104"), duasVezes:=True)
        excluir.opt_1.Checked = True
        excluir.bt_excluir.PerformClick()

        Assert.Equal("0.00" & vbTab & "0.00", Env.Sql("select valor_total, valor_dinheiro from caixa_af where id_caixa = '000000009'"))
    End Sub

    ' The points a chart shows, "name: value".
    Private Shared Function Pontos(ByVal grafico As Chart) As String()
        ' Each point becomes "label: value", and whole numbers print without decimals, as "Mesa:
        ' 85".
        Return grafico.Series(0).Points.Select(Function(p) p.AxisLabel & ": " & p.YValues(0)).ToArray()
    End Function

End Class
