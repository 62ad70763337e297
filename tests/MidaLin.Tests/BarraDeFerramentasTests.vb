Imports Xunit
Imports MidaLin

' The menu's toolbar other than Caixa: delivery dispatch and its route sheet, finding and
' linking tabs by name, delivery numbering, daily tabs, order complements, the call panel, table
' reservations, the greeting note; and today's launched items.
Public Class BarraDeFerramentasTests
    Inherits TelaFiscal

    ''' <summary>
    ''' The base TelaFiscal constructor runs before this line; the fantasy name set here is then in
    ''' the company row.
    ''' </summary>
    Public Sub New()
        Env.Sql("update empresa set nome_fantasia = 'Cantina Teste'")
    End Sub

    <Fact>
    Public Sub Entrega_manda_a_comanda_com_o_entregador_baixa_a_entregue_e_imprime_o_romaneio()
        ' Both users have funcao Entregador, so they fill the courier list.
        Env.Sql("insert into usuario(id_usuario, nome, funcao) values ('MOTO1', 'Carlos', 'Entregador'), ('MOTO2', 'Duda', 'Entregador')")
        ' Two open, unpaid deliveries for today: 30 + 12,5 = 42,5 in the total label.
        Env.Sql("insert into delivery(id_comanda, telefone, nome_cliente, valor, pago, status_acompanhamento, data_entrega, horario_pedido) values " &
                "('0101', '67999990001', 'Ana Lima', 30, 'Nao', 'Aberto', curdate(), '19:00'), ('0102', '67999990002', 'Bia Reis', 12.5, 'Nao', 'Aberto', curdate(), '19:10')")
        ' Items are keyed by the customer's phone, which is how the route sheet later lists "2 -
        ' PIZZA GRANDE" under Ana Lima.
        Env.Sql("insert into comanda_b(id_referencia, quantidade, descricao_produto, pago) values ('67999990001', 2, 'PIZZA GRANDE', 'Nao'), ('67999990002', 1, 'SUCO', 'Nao')")
        Dim menu = Menu_do_Master()
        menu.bt_entrega.PerformClick()
        Dim entrega = Forms.frm_cad_controle_entrega
        Assert.Equal({"Ana Lima", "Bia Reis"}, Coluna(entrega.dbg_pesquisa, 1))
        Assert.Equal(42.5, CDbl(entrega.LBL_TOTAL.Text))
        Assert.Equal({"Carlos", "Duda"}, entrega.cmb_entregador_alteracao.Items.Cast(Of String))

        entrega.bt_salvar.PerformClick()
        ' Saving with no tab chosen shows only this message.
        Assert.Equal({"Informe a comanda que esta sendo entregue."}, Dialogs.Shown)

        ' Double-clicking row 0 picks tab 0101 for the change.
        Clicar_Duas_Vezes(entrega.dbg_pesquisa, 1, 0)
        Assert.Equal("0101", entrega.txt_id_comanda_alteracao.Text)
        Digitar(entrega.cmb_entregador_alteracao, "Carlos")
        entrega.bt_salvar.PerformClick()
        ' Carlos's id, MOTO1, is saved, and the delivery goes on its way (Viagem).
        Assert.Equal("Viagem" & vbTab & "MOTO1", Env.Sql("select status_acompanhamento, id_usuario_motoboy from delivery where id_comanda = '0101'"))

        entrega.chk_baixar_delivery.Checked = True
        ' With the box checked, the double-click on row 1 settles 0102 instead of picking it.
        Clicar_Duas_Vezes(entrega.dbg_pesquisa, 1, 1)
        Assert.Equal("Sim" & vbTab & "Entregue", Env.Sql("select pago, status_acompanhamento from delivery where id_comanda = '0102'"))

        ' The route sheet's screen loads the printer list c:\MidaLin\caixa.txt (the settings on main ship one).
        If Not IO.File.Exists("c:/MidaLin/caixa.txt") Then IO.File.WriteAllText("c:/MidaLin/caixa.txt", "c:\MidaLin\Impressoras\CAIXA")
        ' Taken before the route sheet prints, so its page can be read back from this printer.
        Dim impressora = Impressora_Padrao()
        entrega.Button1.PerformClick()
        Dim romaneio = Forms.frm_cad_controle_entrega_impressao
        romaneio.opt_entrega.Checked = True
        ' Product lines are asked for, giving the "2 - PIZZA GRANDE" line below.
        romaneio.chk_incluir_produto.Checked = True
        romaneio.Button1.PerformClick()
        Dim pagina = Impressos(impressora, 1).Single()
        Assert.Contains("COMANDA DE ENTREGA", pagina)
        Assert.Contains("67999990001 Ana Lima", pagina)
        Assert.Contains("2 - PIZZA GRANDE", pagina)
        Assert.Contains("67999990002 Bia Reis", pagina)
    End Sub

    ' The day's route sheet, by delivery or by pickup, printed from the delivery control as its user does.
    Private Function Imprimir_Romaneio(ByVal pela_retirada As Boolean) As String
        Menu_do_Master().bt_entrega.PerformClick()
        If Not IO.File.Exists("c:/MidaLin/caixa.txt") Then IO.File.WriteAllText("c:/MidaLin/caixa.txt", "c:\MidaLin\Impressoras\CAIXA")
        Dim impressora = Impressora_Padrao()
        Forms.frm_cad_controle_entrega.Button1.PerformClick()
        Dim romaneio = Forms.frm_cad_controle_entrega_impressao
        Dim opcao = If(pela_retirada, romaneio.opt_retirada, romaneio.opt_entrega)
        opcao.Checked = True
        romaneio.Button1.PerformClick()
        Return Impressos(impressora, 1).Single()
    End Function

    ' A route sheet longer than a page goes on over the next pages, down to its last customer.
    <Fact>
    Public Sub Romaneio_maior_que_uma_pagina_segue_nas_paginas_seguintes()
        ' Thirty deliveries, tabs 0001 to 0030; tab i gets phone 6799999 followed by i in four
        ' digits, so 1 gives 67999990001 and 30 gives 67999990030.
        Env.Sql("insert into delivery(id_comanda, telefone, nome_cliente, valor, pago, status_acompanhamento, data_entrega) values " &
                String.Join(", ", Enumerable.Range(1, 30).Select(Function(i) "('" & i.ToString("0000") & "', '6799999" & i.ToString("0000") & "', 'Cliente " & i & "', 10, 'Nao', 'Aberto', curdate())")))
        Dim impresso = Imprimir_Romaneio(False)
        Assert.Contains("67999990001 Cliente 1", impresso)
        Assert.Contains("67999990030 Cliente 30", impresso)
        ' "Fim" closes the sheet, after the last customer.
        Assert.Contains("Fim", impresso)
    End Sub

    ' By pickup, the route sheet lists the orders picked up on the date chosen, not those delivered on it.
    <Fact>
    Public Sub Romaneio_pela_retirada_lista_os_pedidos_retirados_na_data()
        ' Ana was delivered today but picked up in 2000; Bia was delivered in 2000 and picked up
        ' today.
        Env.Sql("insert into delivery(telefone, nome_cliente, data_entrega, data_retirada) values " &
                "('67999990001', 'Ana Lima', curdate(), '2000-01-01'), ('67999990002', 'Bia Reis', '2000-01-01', curdate())")
        Dim pagina = Imprimir_Romaneio(True)
        Assert.Contains("COMANDA DE RETIRADA", pagina)
        Assert.Contains("67999990002 Bia Reis", pagina)
        ' Ana, delivered on the chosen date, stays off the pickup sheet.
        Assert.DoesNotContain("Ana Lima", pagina)
    End Sub

    ' With "Baixar Delivery" checked, a double-click marks the delivery delivered and the list of the
    ' status chosen is shown again without it.
    <Fact>
    Public Sub Entrega_baixada_sai_da_lista_e_do_total()
        Env.Sql("insert into delivery(id_comanda, telefone, nome_cliente, valor, pago, status_acompanhamento) values " &
                "('0101', '67999990001', 'Ana Lima', 30, 'Nao', 'Aberto'), ('0102', '67999990002', 'Bia Reis', 12.5, 'Nao', 'Aberto')")
        Menu_do_Master().bt_entrega.PerformClick()
        Dim entrega = Forms.frm_cad_controle_entrega
        ' The status filter chosen is Aberto, which the refreshed list keeps.
        Digitar(entrega.cmb_status, "Aberto")
        entrega.chk_baixar_delivery.Checked = True
        ' Row 1 is Bia Reis; with the box checked she is settled and drops out.
        Clicar_Duas_Vezes(entrega.dbg_pesquisa, 1, 1)

        Assert.Equal({"Ana Lima"}, Coluna(entrega.dbg_pesquisa, 1))
        ' The total loses her 12,5: 42,5 - 12,5 = 30.
        Assert.Equal(30.0, CDbl(entrega.LBL_TOTAL.Text))
    End Sub

    ' A delivery not yet picked up (data_retirada left at the schema's default) is listed when
    ' the dispatch screen's date field is left, with its order time and date; unpaid orders of
    ' another day or already on their way stay out of the list.
    <Fact>
    Public Sub Entrega_lista_pela_data_o_pedido_ainda_nao_retirado()
        ' Only 0103 and 0106 are for today and still Aberto; 0104 is for yesterday and 0105 is on
        ' its way.
        Env.Sql("insert into delivery(id_comanda, telefone, nome_cliente, valor, pago, status_acompanhamento, data_entrega, horario_pedido) values " &
                "('0103', '67999990003', 'Caio Souza', 20, 'Nao', 'Aberto', curdate(), '09:30'), " &
                "('0104', '67999990004', 'Davi Melo', 15, 'Nao', 'Aberto', curdate() - interval 1 day, '10:00'), " &
                "('0105', '67999990005', 'Eva Rocha', 25, 'Nao', 'Viagem', curdate(), '11:00'), " &
                "('0106', '67999990006', 'Fabio Luz', 18, 'Nao', 'Aberto', curdate(), '14:30')")
        Menu_do_Master().bt_entrega.PerformClick()
        Dim entrega = Forms.frm_cad_controle_entrega
        ' Before the date is chosen all four show, in order of their order times.
        Assert.Equal({"09:30", "10:00", "11:00", "14:30"}, Coluna(entrega.dbg_pesquisa, 5))
        entrega.dt_data_entrega.Value = Today
        ' The list is reloaded when the date field is left.
        Sair(entrega.dt_data_entrega)

        Assert.Equal({"Caio Souza", "Fabio Luz"}, Coluna(entrega.dbg_pesquisa, 1))
        Assert.Equal({"09:30", "14:30"}, Coluna(entrega.dbg_pesquisa, 5))
        ' Column 14 shows the delivery date as dd/MM/yyyy.
        Assert.Equal({Today.ToString("dd/MM/yyyy"), Today.ToString("dd/MM/yyyy")}, Coluna(entrega.dbg_pesquisa, 14))
    End Sub

    <Fact>
    Public Sub Pesquisa_comanda_por_nome_acha_mesas_e_clientes_e_vincular_liga_a_comanda_ao_nome()
        ' Table 0007 has an empty name and stays out of the name list.
        Env.Sql("insert into mesa(id_mesa, nome_cliente) values ('0005', 'Joao'), ('0006', 'Maria'), ('0007', '')")
        Env.Sql("insert into cliente(id_cliente, razao_social) values ('000123', 'Mariana Costa'), ('000456', 'Pedro')")
        Dim menu = Menu_do_Master()

        Na_Tela(Of frm_pesq_comanda_por_nome)(AddressOf menu.ToolStripButton5.PerformClick,
            Sub(pesquisa)
                Assert.Equal({"Joao", "Maria"}, Coluna(pesquisa.dbg_pesquisa, 1))
                pesquisa.txt_nome.Text = "M"
                ' "M" leaves only Maria's table.
                Assert.Equal({"0006"}, Coluna(pesquisa.dbg_pesquisa, 0))
                pesquisa.chk_procurar_por_cliente.Checked = True
                pesquisa.txt_nome.Text = "ari"
                Assert.Equal({"Mariana Costa"}, Coluna(pesquisa.dbg_pesquisa, 1))
                Clicar_Duas_Vezes(pesquisa.dbg_pesquisa, 1, 0)
            End Sub)
        ' The tab number is the customer's id from its third digit.
        Assert.Equal("0123", Forms.frm_cad_caixa.txt_comanda.Text)

        Na_Tela(Of frm_pesq_comanda_por_nome_indexar)(AddressOf menu.ToolStripButton6.PerformClick,
            Sub(vincular)
                ' Saving with no tab gives the first message; tab 99 is not a table and gives the
                ' second.
                vincular.bt_salvar.PerformClick()
                Digitar(vincular.txt_comanda, "99")
                Digitar(vincular.txt_comanda, "7")
                ' Leaving the field pads "7" to 0007.
                Assert.Equal("0007", vincular.txt_comanda.Text)
                vincular.txt_nome.Text = "Paulo"
                vincular.bt_salvar.PerformClick()
                Digitar(vincular.txt_comanda, "5")
                ' Leaving the field on tab 5 loads the name the table already has.
                Assert.Equal("Joao", vincular.txt_nome.Text)
                vincular.txt_nome.Text = "Joao Silva"
                vincular.bt_salvar.PerformClick()
            End Sub)
        ' Only these two messages: the two saves that change names raise none.
        Assert.Equal({"Informe a mesa/comanda.", "Mesa/comanda não cadastrada."}, Dialogs.Shown)
        Assert.Equal("0005" & vbTab & "Joao Silva" & vbLf & "0006" & vbTab & "Maria" & vbLf & "0007" & vbTab & "Paulo",
                     Env.Sql("select id_mesa, nome_cliente from mesa order by id_mesa"))
    End Sub

    <Fact>
    Public Sub Pesquisa_comanda_por_nome_troca_entre_clientes_e_mesas_sem_repetir_nem_perder_linhas()
        Env.Sql("insert into mesa(id_mesa, nome_cliente) values ('0005', 'Joao'), ('0006', 'Maria')")
        Env.Sql("insert into cliente(id_cliente, razao_social) values ('000123', 'Mariana Costa'), ('000456', 'Pedro')")
        Dim menu = Menu_do_Master()

        Na_Tela(Of frm_pesq_comanda_por_nome)(AddressOf menu.ToolStripButton5.PerformClick,
            Sub(pesquisa)
                pesquisa.txt_nome.Text = "M"
                pesquisa.chk_procurar_por_cliente.Checked = True
                ' Switching to customers lists them all, Pedro too, even with "M" still in the
                ' name field.
                Assert.Equal({"Mariana Costa", "Pedro"}, Coluna(pesquisa.dbg_pesquisa, 1))
                pesquisa.chk_procurar_por_cliente.Checked = False
                ' Switching back lists the two named tables once each.
                Assert.Equal({"Joao", "Maria"}, Coluna(pesquisa.dbg_pesquisa, 1))
            End Sub)
    End Sub

    <Fact>
    Public Sub Volta_numeracao_da_entrega_so_com_a_confirmacao()
        Env.Sql("update empresa set prox_entrega = '57'")
        Dim menu = Menu_do_Master()

        ' No to the first question keeps prox_entrega at 57.
        Dialogs.Answers.Enqueue(DialogResult.No)
        menu.ToolStripButton7.PerformClick()
        Assert.Equal("57", Env.Sql("select prox_entrega from empresa"))

        ' With no answer queued, the second question goes ahead and numbering goes back to 1.
        menu.ToolStripButton7.PerformClick()
        Assert.Equal("1", Env.Sql("select prox_entrega from empresa"))
        Assert.Equal({"Deseja zerar numeração da entrega?", "Deseja zerar numeração da entrega?", "Atualizado próxima entrega para número 1"}, Dialogs.Shown)
    End Sub

    <Fact>
    Public Sub Bloqueia_e_libera_uma_comanda_diaria_ou_todas()
        ' cdb is the daily block flag of each table; all three start free.
        Env.Sql("insert into mesa(id_mesa, cdb) values ('0001', 'Nao'), ('0002', 'Nao'), ('0003', 'Nao')")
        Dim menu = Menu_do_Master()

        Na_Tela(Of frm_cad_bloq_lib_comanda)(AddressOf menu.bt_liberar_comanda_diaria.PerformClick,
            Sub(tela)
                ' Leaving the field on "2" selects table 0002, the only one blocked.
                Digitar(tela.txt_cod_comanda, "2")
                tela.Bt_Bloquear.PerformClick()
                Assert.Equal("Nao,Sim,Nao", Env.Sql("select group_concat(cdb order by id_mesa) from mesa"))
                tela.txt_cod_comanda.Text = ""
                ' With the code empty, blocking asks first and then blocks every table.
                tela.Bt_Bloquear.PerformClick()
                Assert.Equal("Sim,Sim,Sim", Env.Sql("select group_concat(cdb order by id_mesa) from mesa"))
                Digitar(tela.txt_cod_comanda, "3")
                ' Only table 0003 is freed.
                tela.Bt_Liberar.PerformClick()
            End Sub)

        Assert.Equal("Sim,Sim,Nao", Env.Sql("select group_concat(cdb order by id_mesa) from mesa"))
        Assert.Equal({"Comanda bloqueada.", "Deseja bloquear todas as comandas na data de hoje?", "Comandas bloqueadas.", "Comanda liberada."}, Dialogs.Shown)
    End Sub

    <Fact>
    Public Sub Imprime_os_complementos_pendentes_e_os_marca_impressos()
        ' Three complements; OVO is already printed (status_compl Sim), so BORDA CATUPIRY and
        ' BACON EXTRA are the pending ones.
        Env.Sql("insert into comanda_b(id_referencia, quantidade, imp_compl, observacao, status_compl) values " &
                "('0004', 1, 'BORDA CATUPIRY', '', 'Nao'), ('0009', 2, 'BACON EXTRA', 'bem passado', 'Nao'), ('0010', 1, 'OVO', '', 'Sim')")
        Dim impressora = Impressora_Padrao()
        ' Another terminal holds the printed OVO row until it has added a complement of its own.
        Dim terminal = Process.Start(New ProcessStartInfo("mariadb", "-n -uroot -proot MidaLin -e ""begin; select imp_compl from comanda_b where imp_compl = 'OVO' for update; do sleep(3); " &
            "insert into comanda_b(id_referencia, quantidade, imp_compl, observacao, status_compl) values ('0011', 1, 'CHEDDAR', '', 'Nao'); commit""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reading that row means the lock is held before the menu prints the complements.
        terminal.StandardOutput.ReadLine()

        Menu_do_Master().ToolStripButton10.PerformClick()
        ' Waits for the other client to commit its CHEDDAR before the checks.
        terminal.WaitForExit()

        Dim paginas = Impressos(impressora, 2)
        Assert.Equal(2, paginas.Count)
        Assert.Contains("MESA: 0004", paginas(0))
        Assert.Contains("1 - BORDA CATUPIRY", paginas(0))
        ' An observation is printed in parentheses after its complement.
        Assert.Contains("2 - BACON EXTRA (bem passado)", paginas(1))
        ' Only CHEDDAR is still pending: the two printed rows were marked, and the row added while
        ' the lock was held was not.
        Assert.Equal("CHEDDAR", Env.Sql("select imp_compl from comanda_b where status_compl = 'Nao'"))
    End Sub

    <Fact>
    Public Sub Painel_chama_as_senhas_e_mostra_as_tres_ultimas()
        Menu_do_Master().ToolStripButton2.PerformClick()
        Dim chamar = Forms.Frm_Painel_Senha_Chamar
        ' Button1 opens the panel shown to customers.
        chamar.Button1.PerformClick()
        Dim painel = Forms.Frm_Painel_Senha
        Assert.True(painel.Visible)

        For Each senha In {"12", "13", "13", "14"}
            chamar.txt_senha.Text = senha
            chamar.bt_chamar.PerformClick()
        Next

        ' The panel shows 14 first, then 13 and 12; calling 13 twice does not fill two places.
        Assert.Equal({"14", "13", "12"}, {painel.txt_senha.Text, painel.txt_senha_1.Text, painel.txt_senha_2.Text})
    End Sub

    <Fact>
    Public Sub Reserva_de_mesa_grava_imprime_o_comprovante_altera_e_exclui()
        Dim impressora = Impressora_Padrao()
        Menu_do_Master().ToolStripButton8.PerformClick()
        Dim reserva = Forms.frm_cad_reserva
        For Each cliente In {"Ana Lima", "Bruno Dias"}
            reserva.dt_data_reserva.Value = Today.AddDays(3)
            reserva.txt_contato.Text = cliente
            reserva.txt_telefone.Text = "6733330000"
            reserva.txt_quantidade_pessoas.Text = "4"
            reserva.cmb_ocasiao.Text = "Aniversário"
            ' Each save records the reservation and prints its receipt, so the loop yields two
            ' pages.
            reserva.bt_salvar.PerformClick()
        Next
        ' Both rows record MASTER10 as the user.
        Assert.Equal("Ana Lima" & vbTab & "4" & vbTab & "MASTER10" & vbLf & "Bruno Dias" & vbTab & "4" & vbTab & "MASTER10",
                     Env.Sql("select contato, quantidade_pessoas, usuario from reservas order by id_codigo"))
        Dim paginas = Impressos(impressora, 2)
        Assert.Equal(2, paginas.Count)
        Assert.Contains("RESERVA DE MESA", paginas(0))
        Assert.Contains("Cliente: Ana Lima", paginas(0))
        Assert.Contains("Qtde.Pessoas: 4", paginas(1))

        reserva.bt_pesquisar.PerformClick()
        Dim pesquisa = Forms.frm_pesq_reservas
        pesquisa.Button1.PerformClick()
        Assert.Equal({"Ana Lima", "Bruno Dias"}, Coluna(pesquisa.dbg_pesquisa_bairro, 2))
        ' Double-clicking row 1 loads Bruno Dias's reservation for editing.
        Clicar_Duas_Vezes(pesquisa.dbg_pesquisa_bairro, 2, 1)
        Assert.Equal("Bruno Dias", reserva.txt_contato.Text)
        reserva.txt_quantidade_pessoas.Text = "6"
        reserva.bt_salvar.PerformClick()
        ' Saving a loaded reservation changes its row instead of adding one; the count of 2 below
        ' holds.
        Assert.Equal("6", Env.Sql("select quantidade_pessoas from reservas where contato = 'Bruno Dias'"))

        ' Deleting asks first; No keeps the reservation.
        reserva.bt_pesquisar.PerformClick()
        Forms.frm_pesq_reservas.Button1.PerformClick()
        Clicar_Duas_Vezes(Forms.frm_pesq_reservas.dbg_pesquisa_bairro, 2, 0)
        Dialogs.Answers.Enqueue(DialogResult.No)
        ' The No queued above keeps the reservation.
        reserva.bt_excluir.PerformClick()
        Assert.Equal("2", Env.Sql("select count(*) from reservas"))
        reserva.bt_pesquisar.PerformClick()
        Forms.frm_pesq_reservas.Button1.PerformClick()
        Clicar_Duas_Vezes(Forms.frm_pesq_reservas.dbg_pesquisa_bairro, 2, 0)
        ' With no answer queued, row 0, Ana Lima, is deleted and only Bruno Dias remains.
        reserva.bt_excluir.PerformClick()
        Assert.Equal("Bruno Dias", Env.Sql("select contato from reservas"))
    End Sub

    <Fact>
    Public Sub Bilhete_imprime_o_texto_da_empresa_com_o_nome_do_cliente()
        Env.Sql("update empresa set bilhete = 'Obrigado pela visita!'")
        Dim impressora = Impressora_Padrao()
        Dim menu = Menu_do_Master()

        ' The toolbar button is hidden (Visible = False in the designer); its click opens the note.
        Na_Tela(Of frm_rel_bilhete)(Sub() menu.tool_bilhete.PerformClick(),
            Sub(bilhete)
                ' The note's text comes from empresa.bilhete.
                Assert.Equal("Obrigado pela visita!", bilhete.txt_bilhete.Text)
                bilhete.txt_cliente.Text = "Ana"
                bilhete.bt_salvar.PerformClick()
                bilhete.txt_cliente.Text = "Bruno"
                ' Each save prints one page with the customer's name, so two names yield two
                ' pages.
                bilhete.bt_salvar.PerformClick()
            End Sub)

        Dim paginas = Impressos(impressora, 2)
        Assert.Equal(2, paginas.Count)
        Assert.Contains("Olá Ana", paginas(0))
        Assert.Contains("Obrigado pela visita!", paginas(0))
        Assert.Contains("Olá Bruno", paginas(1))
    End Sub

    ' A company with no note written yet (bilhete null) still opens the note screen, empty.
    <Fact>
    Public Sub Bilhete_abre_vazio_sem_texto_da_empresa()
        Env.Sql("update empresa set bilhete = NULL")
        Dim menu = Menu_do_Master()
        Dim texto As String = Nothing
        ' The null note opens as an empty text.
        Na_Tela(Of frm_rel_bilhete)(Sub() menu.tool_bilhete.PerformClick(), Sub(bilhete) texto = bilhete.txt_bilhete.Text)
        Assert.Equal("", texto)
    End Sub

    ' Nothing in the program opens this screen (no menu item or button names it); it is opened here as
    ' the menu opens its other searches.
    <Fact>
    Public Sub Produtos_lancados_lista_os_itens_de_hoje_ainda_nao_pagos()
        ' Only PIZZA and SUCO are unpaid and from today; AGUA is paid and BOLO is from yesterday.
        ' SUCO is not yet printed, so the printed flag does not filter.
        Env.Sql("insert into comanda_b(id_referencia, quantidade, id_produto, descricao_produto, impresso, id_usuario, data_emissao, pago) values " &
                "('0001', 2, '000001', 'PIZZA', 'Sim', 'ANA', curdate(), 'Nao'), ('0002', 1, '000002', 'SUCO', 'Nao', 'BIA', curdate(), 'Nao'), " &
                "('0003', 1, '000003', 'AGUA', 'Sim', 'ANA', curdate(), 'Sim'), ('0004', 1, '000004', 'BOLO', 'Sim', 'ANA', curdate() - interval 1 day, 'Nao')")
        Dim menu = Menu_do_Master()

        ' Shown as a child window of the menu, as the program's other searches are.
        Forms.frm_pesq_produtos_lancados.MdiParent = menu
        Forms.frm_pesq_produtos_lancados.Show()

        Assert.Equal({"PIZZA", "SUCO"}, Coluna(Forms.frm_pesq_produtos_lancados.dbg_pesquisa, 3))
        ' Column 0 is the tab the item was launched on.
        Assert.Equal({"0001", "0002"}, Coluna(Forms.frm_pesq_produtos_lancados.dbg_pesquisa, 0))
    End Sub
End Class
