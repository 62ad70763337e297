Imports Xunit
Imports MidaLin

' The report screens: each filter form opened from the menu builds the report's selection
' formula from what was typed, and its viewer (the Crystal Reports stand-in) shows the report's name
' and that selection.
Public Class RelatoriosTests
    Inherits TesteDoPrograma

    ''' <summary>
    ''' Inicio and Fim bound every period filter below, and the expected formulas write them as
    ''' date(year,MM,dd), with the month and day in two digits.
    ''' </summary>
    Private ReadOnly Inicio As New Date(2024, 3, 1)
    Private ReadOnly Fim As New Date(2024, 3, 31)

    ' What the viewer of an open report screen shows.
    Private Shared Function Visualizador(tela As Form) As String
        ' A report screen that never became visible fails here, before its label is read.
        Assert.True(tela.Visible)
        ' Searches nested controls too, and Single fails when the viewer has no lbl_relatorio
        ' label or has more than one.
        Return tela.Controls.Find("lbl_relatorio", True).Single().Text
    End Function

    ''' <summary>
    ''' Builds the viewer's exact text: the report file name, an empty line, then the selection
    ''' formula, or nothing after the label when the selection is empty.
    ''' </summary>
    Private Shared Function Relatorio(nome As String, selecao As String) As String
        Return "Relatório: " & nome & vbCrLf & vbCrLf & "Seleção: " & selecao
    End Function

    ''' <summary>
    ''' Turns each combo item into a string with CStr, so the lists can be compared with plain
    ''' string arrays in the order the items were added.
    ''' </summary>
    Private Shared Function Itens(combo As ComboBox) As String()
        Return combo.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray()
    End Function

    ''' <summary>
    ''' Looks only at forms still open, so a filter form that closed itself once its viewer opened
    ''' is reported as not open.
    ''' </summary>
    Private Shared Function Aberta(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T).Any()
    End Function

    <Fact>
    Public Sub Relacao_de_clientes_mostra_a_faixa_de_nomes_com_o_apostrofo_dobrado()
        ' The SQL literal doubles the apostrophe, so the stored name is Bar D'Ouro, and the combo
        ' must show it with a single apostrophe.
        Env.Sql("insert into cliente(id_cliente, razao_social) values ('000001', 'Ana Souza'), ('000002', 'Bar D''Ouro'), ('000003', 'Zeca')")
        Dim menu = Menu_do_Master()
        menu.RelClienteToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_clientes
        Assert.Equal({"Ana Souza", "Bar D'Ouro", "Zeca"}, Itens(filtro.cmb_fornecedor_inicial))

        filtro.cmb_fornecedor_inicial.Text = "Ana Souza"
        filtro.cmb_fornecedor_final.Text = "Bar D'Ouro"
        filtro.bt_pesquisar.PerformClick()

        ' In the formula the apostrophe is doubled again, as 'Bar D''Ouro', so the quoted name is
        ' not cut off inside the selection.
        Assert.Equal(Relatorio("rpt_clientes.rpt", "{cliente1.razao_social} >= 'Ana Souza' and {cliente1.razao_social} <= 'Bar D''Ouro'"),
                     Visualizador(Forms.frm_rel_clientes_mostra))
        ' Opening the viewer closes the filter form.
        Assert.False(Aberta(Of frm_rel_clientes)())
    End Sub

    <Fact>
    Public Sub Relacoes_de_clientes_e_fornecedores_aceitam_o_nome_final_digitado()
        Env.Sql("insert into cliente(id_cliente, razao_social) values ('000001', 'Ana Souza'), ('000002', 'Zeca Lima')")
        Env.Sql("insert into fornecedor(id_fornecedor, razao_social) values ('000001', 'Atacado Norte'), ('000002', 'Bebidas Sul')")
        Dim menu = Menu_do_Master()
        menu.RelClienteToolStripMenuItem.PerformClick()
        Forms.frm_rel_clientes.cmb_fornecedor_inicial.Text = "Ana Souza"
        ' Only the final name goes through Teclar, while the initial one is assigned to Text, so
        ' both ways of entering a name reach the formula.
        Teclar(Forms.frm_rel_clientes.cmb_fornecedor_final, "Zeca Lima")
        Forms.frm_rel_clientes.bt_pesquisar.PerformClick()
        Assert.Equal(Relatorio("rpt_clientes.rpt", "{cliente1.razao_social} >= 'Ana Souza' and {cliente1.razao_social} <= 'Zeca Lima'"),
                     Visualizador(Forms.frm_rel_clientes_mostra))

        menu.RelFornecedorToolStripMenuItem.PerformClick()
        Forms.frm_rel_fornecedores.cmb_fornecedor_inicial.Text = "Atacado Norte"
        Teclar(Forms.frm_rel_fornecedores.cmb_fornecedor_final, "Bebidas Sul")
        Forms.frm_rel_fornecedores.bt_pesquisar.PerformClick()
        ' Unlike the client report, the supplier selection also limits {empresa1.id_empresa} to
        ' '001'.
        Assert.Equal(Relatorio("rpt_rel_fornecedores.rpt", "{fornecedor1.razao_social} >= 'Atacado Norte' and {fornecedor1.razao_social} <= 'Bebidas Sul' and {empresa1.id_empresa} = '001'"),
                     Visualizador(Forms.frm_rel_fornecedores_mostra))
    End Sub

    <Fact>
    Public Sub Relacao_de_fornecedores_mostra_a_faixa_e_a_empresa()
        Env.Sql("insert into fornecedor(id_fornecedor, razao_social) values ('000001', 'Atacado Norte'), ('000002', 'Bebidas Sul')")
        Dim menu = Menu_do_Master()
        menu.RelFornecedorToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_fornecedores
        ' The final combo is checked here, while the client test checked the initial one, so both
        ' combos are shown to be filled from the table.
        Assert.Equal({"Atacado Norte", "Bebidas Sul"}, Itens(filtro.cmb_fornecedor_final))

        filtro.cmb_fornecedor_inicial.Text = "Atacado Norte"
        filtro.cmb_fornecedor_final.Text = "Bebidas Sul"
        filtro.bt_pesquisar.PerformClick()

        Assert.Equal(Relatorio("rpt_rel_fornecedores.rpt", "{fornecedor1.razao_social} >= 'Atacado Norte' and {fornecedor1.razao_social} <= 'Bebidas Sul' and {empresa1.id_empresa} = '001'"),
                     Visualizador(Forms.frm_rel_fornecedores_mostra))
    End Sub

    Private Sub Produtos()
        ' Three products: Agua in family 000001 with 10 in stock, Cerveja in 000002 with 0, and
        ' Suco in 000002 with 5. The family and stock tests below rely on this spread.
        Env.Sql("insert into produto(id_produto, descricao, id_familia, quantidade_estoque) values ('000001', 'Agua', '000001', 10), ('000002', 'Cerveja', '000002', 0), ('000003', 'Suco', '000002', 5)")
    End Sub

    <Fact>
    Public Sub Lista_de_preco_na_tela_toma_todas_as_familias_quando_ficam_em_branco()
        Produtos()
        Dim menu = Menu_do_Master()
        menu.RelPreçoToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_lista_preco
        Assert.Equal({"Agua", "Cerveja", "Suco"}, Itens(filtro.cmb_produto_inicial))

        ' With both family boxes left empty, the selection covers the widest codes, '000000' to
        ' '999999'.
        filtro.opt_tela.Checked = True
        filtro.cmb_produto_inicial.Text = "Agua"
        filtro.cmb_produto_final.Text = "Cerveja"
        filtro.bt_pesquisar.PerformClick()

        Assert.Equal(Relatorio("rpt_relacao_preco.rpt", "{produto1.descricao} >= 'Agua' and {produto1.descricao} <= 'Cerveja' and {produto1.id_familia} >= '000000' and {produto1.id_familia} <= '999999'"),
                     Visualizador(Forms.frm_rel_lista_preco_mostra))
        Assert.False(Aberta(Of frm_rel_lista_preco)())
    End Sub

    <Fact>
    Public Sub Lista_de_preco_por_familia_mostra_a_faixa_de_familias()
        Produtos()
        Dim menu = Menu_do_Master()
        menu.RelPreçoToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_lista_preco

        filtro.opt_tela_por_familia.Checked = True
        filtro.cmb_produto_inicial.Text = "Cerveja"
        filtro.cmb_produto_final.Text = "Suco"
        ' Leaving a family box pads its code to six digits.
        filtro.txt_familia_inicial.Focus()
        ' The box gets focus before its Text is set, so that when focus moves on, its Leave runs
        ' on the new text and turns "2" into '000002'.
        filtro.txt_familia_inicial.Text = "2"
        filtro.txt_familia_final.Focus()
        filtro.txt_familia_final.Text = "3"
        ' Focusing the button makes the final family box lose focus and pads "3" to '000003'
        ' before the click builds the formula.
        filtro.bt_pesquisar.Focus()
        filtro.bt_pesquisar.PerformClick()

        Assert.Equal(Relatorio("rpt_relacao_preco_familia.rpt", "{produto1.descricao} >= 'Cerveja' and {produto1.descricao} <= 'Suco' and {produto1.id_familia} >= '000002' and {produto1.id_familia} <= '000003'"),
                     Visualizador(Forms.frm_rel_lista_preco_familia_mostra))
    End Sub

    <Fact>
    Public Sub Estoque_maximo_e_minimo_mostram_a_faixa_e_somam_as_vendas_das_semanas()
        Produtos()
        ' Sale dates count back from today, so they land in the same weeks on any run day: Agua
        ' sold 2 two days ago and 3 ten days ago, and Cerveja sold 4 yesterday.
        Env.Sql("insert into comanda_b(id_produto, descricao_produto, id_familia, quantidade, data_emissao) values " &
                "('000001', 'Agua', '000001', 2, '" & Format(Now.AddDays(-2), "yyyy-MM-dd") & "'), ('000001', 'Agua', '000001', 3, '" & Format(Now.AddDays(-10), "yyyy-MM-dd") & "'), " &
                "('000002', 'Cerveja', '000002', 4, '" & Format(Now.AddDays(-1), "yyyy-MM-dd") & "')")
        Dim menu = Menu_do_Master()
        menu.RelEstoqueMinXMáxToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_estoque_minimo_maximo
        filtro.opt_estoque_maximo.Checked = True
        filtro.cmb_produto_inicial.Text = "Agua"
        filtro.cmb_produto_final.Text = "Cerveja"
        filtro.bt_pesquisar.PerformClick()

        Dim faixa = "{produto1.descricao} >= 'Agua' and {produto1.descricao} <= 'Cerveja' and {produto1.id_familia} >= '000000' and {produto1.id_familia} <= '999999'"
        Dim maximo = Forms.frm_rel_estoque_maximo_mostra
        Assert.Equal(Relatorio("rpt_estoque_maximo.rpt", faixa), Visualizador(maximo))
        ' Generating the maximum report writes the weekly sums into produto. Agua gets 2 in
        ' semana_1 and 3 in semana_2, Cerveja gets 4 and 0, and Suco, with no sales, gets 0 and 0.
        Assert.Equal("000001" & vbTab & "2.00" & vbTab & "3.00" & vbLf & "000002" & vbTab & "4.00" & vbTab & "0.00" & vbLf & "000003" & vbTab & "0.00" & vbTab & "0.00",
                     Env.Sql("select id_produto, semana_1, semana_2 from produto order by id_produto"))

        ' Sair goes back to the filter form, now for the minimum stock.
        maximo.Button1.PerformClick()
        ' The filter form is read again from the default instances and must be visible again after
        ' Sair.
        filtro = Forms.frm_rel_estoque_minimo_maximo
        Assert.True(filtro.Visible)
        filtro.opt_estoque_minimo.Checked = True
        filtro.cmb_produto_inicial.Text = "Cerveja"
        filtro.cmb_produto_final.Text = "Suco"
        ' These family codes are typed already at six digits and without focus changes, so no
        ' padding takes part in this formula.
        filtro.txt_familia_inicial.Text = "000002"
        filtro.txt_familia_final.Text = "000002"
        filtro.bt_pesquisar.PerformClick()

        Assert.Equal(Relatorio("rpt_estoque_minimo.rpt", "{produto1.descricao} >= 'Cerveja' and {produto1.descricao} <= 'Suco' and {produto1.id_familia} >= '000002' and {produto1.id_familia} <= '000002'"),
                     Visualizador(Forms.frm_rel_estoque_minimo_mostra))
    End Sub

    ' Pesquisar lists in the grid the products with their sales of the last four weeks; blank family
    ' boxes take every family, as the report does.
    <Fact>
    Public Sub Estoque_minimo_e_maximo_na_grade_sem_familias_lista_os_produtos_e_as_vendas_com_decimais()
        Produtos()
        ' One sale of 1.5 units two days ago. Under the pt-BR culture set at login, the grid shows
        ' it as "1,5".
        Env.Sql("insert into comanda_b(id_produto, descricao_produto, id_familia, quantidade, data_emissao) values ('000001', 'Agua', '000001', 1.5, '" & Format(Now.AddDays(-2), "yyyy-MM-dd") & "')")
        Menu_do_Master().RelEstoqueMinXMáxToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_estoque_minimo_maximo
        filtro.cmb_produto_inicial.Text = "Agua"
        filtro.cmb_produto_final.Text = "Suco"
        ' Pesquisar is clicked twice. The checks below show that repeating the search raises no
        ' message box and does not duplicate the grid rows.
        filtro.Button3.PerformClick()
        filtro.Button3.PerformClick()

        Assert.Empty(Dialogs.Shown)
        ' The grid's empty new-entry row is skipped. Each remaining row pairs the product code in
        ' the first cell with the value in cell 10.
        Assert.Equal({"000001 1,5", "000002 0", "000003 0"},
                     filtro.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(10).Value))
    End Sub

    <Fact>
    Public Sub Lista_de_estoque_na_tela_so_com_estoque_acima_de_zero_quando_marcado()
        Produtos()
        Dim menu = Menu_do_Master()
        menu.RelEstoqueToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_lista_estoque
        filtro.cmb_produto_inicial.Text = "Agua"
        filtro.cmb_produto_final.Text = "Suco"
        filtro.bt_pesquisar.PerformClick()
        ' Without a choice between screen and printer, the only result is this message, and no
        ' viewer opens.
        Assert.Equal({"Escolha como deseja visualizar o relatório."}, Dialogs.Shown)
        Assert.False(Aberta(Of frm_rel_lista_estoque_mostra)())

        filtro.opt_tela.Checked = True
        filtro.chk_estoque_maior_que_zero.Checked = True
        filtro.bt_pesquisar.PerformClick()

        ' Here an empty initial family gives '000001', not the '000000' of the price list. The
        ' checked box appends quantidade_estoque > 0.
        Assert.Equal(Relatorio("rpt_lista_estoque.rpt", "{produto1.descricao} >= 'Agua' and {produto1.descricao} <= 'Suco' and {produto1.id_familia} >= '000001' and {produto1.id_familia} <= '999999' and {produto1.quantidade_estoque} > 0"),
                     Visualizador(Forms.frm_rel_lista_estoque_mostra))
    End Sub

    ' The "…" beside Família Final opens the group search; the group picked fills that box.
    <Fact>
    Public Sub Familia_escolhida_na_pesquisa_do_relatorio_vai_para_a_caixa_do_botao()
        Env.Sql("insert into familia(id_familia, descricao_familia) values ('000001', 'LANCHES'), ('000002', 'BEBIDAS')")
        Menu_do_Master().RelEstoqueToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_lista_estoque
        ' Opens the group search with the two groups inserted above.
        filtro.Button2.PerformClick()
        Clique_Duplo(Forms.frm_pesq_familia.dbg_pesquisa_familia, 1, 1)

        ' The picked group's code goes to Família Final only, the box beside this button, and the
        ' initial box stays empty.
        Assert.Equal("000002", filtro.txt_familia_final.Text)
        Assert.Equal("", filtro.txt_familia_inicial.Text)
        Assert.False(Aberta(Of frm_pesq_familia)())
        ' Once the report is closed, a group picked in its search fills nothing and closes the search.
        filtro.Button2.PerformClick()
        ' The filter form is closed while its search is still open, so the double click below
        ' finds no report to fill.
        filtro.Close()
        Clique_Duplo(Forms.frm_pesq_familia.dbg_pesquisa_familia, 1, 0)
        Assert.False(Aberta(Of frm_pesq_familia)())
    End Sub

    <Fact>
    Public Sub Ficha_tecnica_pede_os_produtos_e_mostra_a_faixa()
        Produtos()
        Dim menu = Menu_do_Master()
        menu.RelaçãoDeFichaTécnicaToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_ficha_tecnica
        filtro.cmb_produto_final.Text = "Suco"
        filtro.bt_pesquisar.PerformClick()
        ' With no initial product, the report warns and stops before any viewer opens.
        Assert.Equal({"Informe o produto inicial."}, Dialogs.Shown)
        Assert.False(Aberta(Of frm_rel_ficha_tecnica_mostra)())

        filtro.cmb_produto_inicial.Text = "Cerveja"
        filtro.bt_pesquisar.PerformClick()

        ' The expected formula keeps two spaces before the first "and", exactly as the screen
        ' writes it, because the comparison is character for character.
        Assert.Equal(Relatorio("rpt_ficha_tecnica.rpt", "{produto1.descricao} >= 'Cerveja'  and {produto1.descricao} <= 'Suco'"),
                     Visualizador(Forms.frm_rel_ficha_tecnica_mostra))
        Assert.False(Aberta(Of frm_rel_ficha_tecnica)())
    End Sub

    <Fact>
    Public Sub Produtos_vendidos_mostra_o_periodo_e_a_faixa_de_produtos()
        Produtos()
        Dim menu = Menu_do_Master()
        ' The item is hidden (Visible=False) but enabled by the permission rel_produtos_vendidos.
        Assert.True(menu.RelProdutosVendidosToolStripMenuItem.Enabled)
        menu.RelProdutosVendidosToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_produtos_vendidos
        filtro.dt_data_inicial.Value = Inicio
        filtro.dt_data_final.Value = Fim
        filtro.cmb_produto_inicial.Text = "Agua"
        filtro.cmb_produto_final.Text = "Suco"
        filtro.bt_pesquisar.PerformClick()

        ' The period filters comanda_b1.data_emissao, and the product range uses the description
        ' stored on each sale row.
        Assert.Equal(Relatorio("rpt_produtos_vendidos.rpt", "{comanda_b1.data_emissao} >= date(2024,03,01) and {comanda_b1.data_emissao} <= date(2024,03,31) and {comanda_b1.descricao_produto} >= 'Agua'  and {comanda_b1.descricao_produto} <= 'Suco'"),
                     Visualizador(Forms.frm_rel_produtos_vendidos_mostra))
    End Sub

    <Fact>
    Public Sub Resumo_de_produtos_vendidos_gerado_para_impressao_mostra_o_relatorio_sem_selecao()
        Dim menu = Menu_do_Master()
        menu.PesqResumoEProdutosVendidosToolStripMenuItem.PerformClick()
        ' Button9 builds the report for printing with no selection formula, so the viewer shows an
        ' empty selection.
        Forms.frm_pesq_resumo_produtos_vendidos.Button9.PerformClick()

        Assert.Equal(Relatorio("rpt_pesq_resumo_produtos_vendidos.rpt", ""), Visualizador(Forms.frm_pesq_resumo_produtos_vendidos_mostra))
        Assert.False(Aberta(Of frm_pesq_resumo_produtos_vendidos)())
    End Sub

    Private Sub Fornecedores()
        Env.Sql("insert into fornecedor(id_fornecedor, razao_social) values ('000001', 'Atacado Norte'), ('000002', 'Bebidas Sul')")
    End Sub

    ' The payables filter, from the first supplier to the last, the status, and due from Inicio to ate.
    Private Sub Pesquisar_Contas_a_Pagar(inicial As String, final As String, status As String, ate As Date)
        ' Every payables search starts on Inicio. Only the end date varies, taken from ate.
        Dim filtro = Forms.frm_rel_contas_pagar_1
        filtro.cmb_fornecedor_inicial.Text = inicial
        filtro.cmb_fornecedor_final.Text = final
        filtro.cmb_status.Text = status
        filtro.dt_data_inicial.Value = Inicio
        filtro.dt_data_final.Value = ate
        filtro.bt_pesquisar.PerformClick()
    End Sub

    <Fact>
    Public Sub Contas_a_pagar_em_aberto_e_todas_mostram_o_vencimento()
        Fornecedores()
        Dim menu = Menu_do_Master()
        menu.RelTítulosÀVencerEVencidosToolStripMenuItem.PerformClick()
        Pesquisar_Contas_a_Pagar("Atacado Norte", "Bebidas Sul", "Aberto", Fim)

        Dim tela = Forms.frm_rel_contas_pagar_1_mostra
        Assert.Equal(Relatorio("rpt_contas_pagar_1.rpt", "{contas_pagar1.razao_social} >= 'Atacado Norte' and {contas_pagar1.razao_social} <= 'Bebidas Sul' and {contas_pagar1.status} = 'Aberto' and {contas_pagar1.data_vencimento} >= date(2024,03,01) and {contas_pagar1.data_vencimento} <= date(2024,03,31)"),
                     Visualizador(tela))

        ' Sair goes back to the filter form; "Todos" leaves the status out.
        tela.Button1.PerformClick()
        ' With ate equal to Inicio, both date bounds in the formula are the same day.
        Pesquisar_Contas_a_Pagar("Bebidas Sul", "Bebidas Sul", "Todos", Inicio)

        Assert.Equal(Relatorio("rpt_contas_pagar_1.rpt", "{contas_pagar1.razao_social} >= 'Bebidas Sul' and {contas_pagar1.razao_social} <= 'Bebidas Sul' and {contas_pagar1.data_vencimento} >= date(2024,03,01) and {contas_pagar1.data_vencimento} <= date(2024,03,01)"),
                     Visualizador(Forms.frm_rel_contas_pagar_1_mostra))
    End Sub

    <Fact>
    Public Sub Contas_a_pagar_pagas_mostram_a_data_de_pagamento()
        Fornecedores()
        Dim menu = Menu_do_Master()
        menu.RelTítulosÀVencerEVencidosToolStripMenuItem.PerformClick()
        Pesquisar_Contas_a_Pagar("Atacado Norte", "Bebidas Sul", "Pago", Fim)

        ' The status "Pago" switches to another report file and viewer form, and filters on
        ' data_pagamento instead of data_vencimento.
        Assert.Equal(Relatorio("rpt_contas_pagar_titulos_pagos.rpt", "{contas_pagar1.razao_social} >= 'Atacado Norte' and {contas_pagar1.razao_social} <= 'Bebidas Sul' and {contas_pagar1.status} = 'Pago' and {contas_pagar1.data_pagamento} >= date(2024,03,01) and {contas_pagar1.data_pagamento} <= date(2024,03,31)"),
                     Visualizador(Forms.frm_rel_contas_pagar_1_mostra_pagos))
        ' The open-titles viewer must not open alongside the paid one.
        Assert.False(Aberta(Of frm_rel_contas_pagar_1_mostra)())
    End Sub

    Private Function Contas_a_receber() As frm_rel_contas_receber_1
        Env.Sql("insert into cliente(id_cliente, razao_social) values ('000001', 'Ana Souza'), ('000002', 'Bruno Lima')")
        ' Five titles: Ana has two open in March (10.50 and 4.25). Bruno has one open in March
        ' (7), one paid in March (100) and one open in April (50).
        Env.Sql("insert into contas_receber(id_titulo, id_cliente, razao_social, status, data_vencimento, valor_total) values " &
                "('1', '000001', 'Ana Souza', 'Aberto', '2024-03-05', 10.50), ('2', '000001', 'Ana Souza', 'Aberto', '2024-03-20', 4.25), " &
                "('3', '000002', 'Bruno Lima', 'Aberto', '2024-03-10', 7), ('4', '000002', 'Bruno Lima', 'Pago', '2024-03-10', 100), " &
                "('5', '000002', 'Bruno Lima', 'Aberto', '2024-04-10', 50)")
        Dim menu = Menu_do_Master()
        menu.RelTitulosVencerEVencidosToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_rel_contas_receber_1
        Assert.Equal({"Ana Souza", "Bruno Lima"}, Itens(filtro.cmb_fornecedor_inicial))
        filtro.cmb_fornecedor_inicial.Text = "Ana Souza"
        filtro.cmb_fornecedor_final.Text = "Bruno Lima"
        filtro.dt_data_inicial.Value = Inicio
        filtro.dt_data_final.Value = Fim
        Return filtro
    End Function

    ''' <summary>
    ''' Each check box opens its own viewer form, but all three show the same
    ''' rpt_contas_receber_1.rpt with the same formula shape.
    ''' </summary>
    <Theory>
    <InlineData("chk_imprimir_relatorio_por_dia", "frm_rel_contas_receber_1_mostra", "Aberto")>
    <InlineData("chk_relatorio_detalhado", "frm_rel_contas_receber_2_mostra", "Todos")>
    <InlineData("chk_relatorio_agrupado_por_cliente", "frm_rel_contas_receber_3_mostra", "Pago")>
    Public Sub Contas_a_receber_mostram_a_faixa_de_clientes_o_status_e_o_vencimento(opcao As String, tela As String, status As String)
        Dim filtro = Contas_a_receber()
        filtro.cmb_status.Text = status
        DirectCast(filtro.Controls.Find(opcao, True).Single(), CheckBox).Checked = True
        filtro.bt_pesquisar.PerformClick()

        Dim selecao = If(status = "Todos", "", " and {contas_receber1.status} = '" & status & "'")
        Assert.Equal(Relatorio("rpt_contas_receber_1.rpt", "{contas_receber1.razao_social} >= 'Ana Souza' and {contas_receber1.razao_social} <= 'Bruno Lima'" & selecao & " and {contas_receber1.data_vencimento} >= date(2024,03,01) and {contas_receber1.data_vencimento} <= date(2024,03,31)"),
                     Visualizador(Application.OpenForms(tela)))
        Assert.False(Aberta(Of frm_rel_contas_receber_1)())
    End Sub

    <Fact>
    Public Sub Contas_a_receber_agrupado_e_resumido_soma_os_titulos_abertos_por_cliente()
        Dim filtro = Contas_a_receber()
        ' "Pago" is chosen on purpose: the grouped summary ignores it, and ignores the client
        ' range too.
        filtro.cmb_status.Text = "Pago"
        filtro.chk_agrupado_resumido.Checked = True
        filtro.bt_pesquisar.PerformClick()

        ' The selection keeps only status 'Aberto' and the March due dates, with no client range.
        Assert.Equal(Relatorio("rpt_contas_receber_1.rpt", "{contas_receber1.status} = 'Aberto' and {contas_receber1.data_vencimento} >= date(2024,03,01) and {contas_receber1.data_vencimento} <= date(2024,03,31)"),
                     Visualizador(Forms.frm_rel_contas_receber_4_mostra))
        ' Open titles due in March, summed per client: Ana 10.50 + 4.25 = 14.75, and Bruno only
        ' 7.00. His paid 100 and his April 50 are left out.
        Assert.Equal("000001" & vbTab & "Ana Souza" & vbTab & "14.75" & vbLf & "000002" & vbTab & "Bruno Lima" & vbTab & "7.00",
                     Env.Sql("select id_cliente, nome_cliente, valor_total from pesquisa_resumo_contas_receber order by id_cliente"))
    End Sub

    <Fact>
    Public Sub Cupons_fiscais_emitidos_mostram_o_periodo()
        Dim menu = Menu_do_Master()
        menu.PesqRelCupomFiscal.PerformClick()
        Dim filtro = Forms.frm_pesq_cupom
        filtro.dt_data_inicial.Value = Inicio
        filtro.dt_data_final.Value = Fim
        filtro.Button2.PerformClick()

        Assert.Equal(Relatorio("rpt_cupom_fiscal_emitido.rpt", "{cupom_fiscal1.data} >= date(2024,03,01) and {cupom_fiscal1.data} <= date(2024,03,31)"),
                     Visualizador(Forms.frm_rel_cupom_fiscal_emitido_mostra))
        Assert.False(Aberta(Of frm_pesq_cupom)())
    End Sub

    <Fact>
    Public Sub Notas_fiscais_de_entrada_mostram_o_periodo_e_a_faixa_de_fornecedores()
        Fornecedores()
        Dim menu = Menu_do_Master()
        menu.PesquisaNotaFiscalEntradaToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_pesq_nf_entrada
        Assert.Equal({"Atacado Norte", "Bebidas Sul"}, Itens(filtro.cmb_fornecedor_inicial))
        filtro.dt_data_inicial.Value = Inicio
        filtro.dt_data_final.Value = Fim
        filtro.cmb_fornecedor_inicial.Text = "Atacado Norte"
        filtro.cmb_fornecedor_final.Text = "Bebidas Sul"
        filtro.bt_imprimir.PerformClick()

        ' This formula joins its two parts with a capitalized "And".
        Assert.Equal(Relatorio("rel_nf_entrada.rpt", "{nf_compra_a1.data_lancamento} >= date(2024,03,01) and {nf_compra_a1.data_lancamento} <= date(2024,03,31) And {nf_compra_a1.razao_social} >= 'Atacado Norte' and {nf_compra_a1.razao_social} <= 'Bebidas Sul'"),
                     Visualizador(Forms.frm_pesq_nf_entrada_produto_mostra))
    End Sub

    <Fact>
    Public Sub Apuracao_de_caixa_mostra_a_faixa_de_caixas()
        Dim menu = Menu_do_Master()
        menu.ApuraçãoCaixaToolStripMenuItem.PerformClick()
        Dim filtro = Forms.frm_pesq_apuracao_caixa
        ' Leaving a register box pads its number to nine digits.
        filtro.txt_caixa_inicial.Focus()
        ' As with the family boxes, focus comes first so that leaving the box pads "1" to
        ' '000000001'.
        filtro.txt_caixa_inicial.Text = "1"
        filtro.txt_caixa_final.Focus()
        filtro.txt_caixa_final.Text = "12"
        ' Focusing the button makes the final box lose focus, so "12" becomes '000000012' before
        ' the click reads it.
        filtro.Button2.Focus()
        filtro.Button2.PerformClick()

        Assert.Equal(Relatorio("rpt_apuracao_caixa.rpt", "{caixa_af1.id_caixa} >= '000000001' and {caixa_af1.id_caixa} <= '000000012'"),
                     Visualizador(Forms.frm_rel_apuracao_caixa_mostra))
        Assert.False(Aberta(Of frm_pesq_apuracao_caixa)())
    End Sub

    <Fact>
    Public Sub Cartao_de_ponto_mostra_o_periodo_e_o_funcionario()
        ' Two active users fill the cartão's name combo, in the order checked below.
        Env.Sql("insert into usuario(id_usuario, nome, funcionario_ativo) values ('ANA', 'Ana', 'Sim'), ('BIA', 'Bia', 'Sim')")
        Dim menu = Menu_do_Master()
        menu.CadUsuarioToolStripMenuItem.PerformClick()
        Forms.frm_cad_usuario.bt_cartao_ponto.PerformClick()
        Dim cartao = Forms.frm_cad_cartao_ponto
        Assert.Equal({"Ana", "Bia"}, Itens(cartao.cmb_nome_usuario))
        ' Leaving the name box fills the id box from the name.
        cartao.cmb_nome_usuario.Focus()
        cartao.cmb_nome_usuario.Text = "Bia"
        ' Moving focus to the date makes the name box lose focus, which fills txt_id_usuario with
        ' BIA from the name Bia.
        cartao.dt_data_inicial.Focus()
        Assert.Equal("BIA", cartao.txt_id_usuario.Text)
        cartao.dt_data_inicial.Value = Inicio
        cartao.dt_data_final.Value = Fim
        Dim visto As String = Nothing
        ' The viewer is read and closed inside this handler, so visto already holds its text when
        ' the click returns.
        Dialogs.OnForm = Sub(f)
                             visto = Visualizador(f)
                             f.Close()
                         End Sub

        cartao.BT_IMPRIMIR.PerformClick()

        ' The user filter appears twice, once on cartaoponto1 and once on usuario1, both with the
        ' id BIA.
        Assert.Equal(Relatorio("rpt_cartao_ponto.rpt", "{cartaoponto1.data} >= date(2024,03,01) and {cartaoponto1.data} <= date(2024,03,31) and {cartaoponto1.id_usuario} = 'BIA' AND {usuario1.id_usuario} = 'BIA'"), visto)
    End Sub

End Class
