Imports System.IO
Imports System.Text.RegularExpressions
Imports Xunit
Imports MidaLin

' The Estoque menu and the online-ordering mirroring of its saves: groups,
' products with prices, stock limits, fiscal data, recipe and photo, option groups and add-ons, the
' price increase, group duplication, recipe from a group list, the tax import, NCM, manual stock
' adjustment with its ledger, slip and owner e-mail, the stock ledger and product movement.
Public Class EstoqueTests
    Inherits TesteDoPrograma

    ' The restaurant's code on the online-ordering server: empresa.codigo_cliente_vali, 9 digits.
    Private Const Loja = "000000123"

    ' The program's default printer, where the slips and reports of these jobs go, and its PDFs.
    Private Const Impressora = Fila_Padrao
    Private Shared ReadOnly Impressos As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "printed")

    ' A company that sells online: the menu opens the online-ordering server (ConexaoK) at its load.
    Private Function Menu_com_Venda_Online() As frm_menu
        Executar("bash", "-c ""mariadb -uroot -proot -e 'DROP DATABASE IF EXISTS evrevo_evrevo; DROP DATABASE IF EXISTS welriza_welriza' && mariadb -uroot -proot < '" &
                 Path.Combine(Env.RepoRoot, "stubs", "OnlineOrdering", "OnlineOrdering.sql") & "'""")
        Env.Sql("update empresa set usa_welriza = 'Sim', welriza_habilitado = '1', codigo_cliente_vali = '" & Loja & "'")
        Return Menu_do_Master()
    End Function

    <Fact>
    Public Sub Grupos_de_produtos_locais_e_na_venda_online()
        Menu_com_Venda_Online().CadFamiliaToolStripMenuItem.PerformClick()
        Dim familia = Forms.frm_cad_familia
        Assert.True(familia.chk_cadastrar_produto_welriza.Visible)
        familia.txt_descricao.Text = "BEBIDAS"
        familia.bt_salvar.PerformClick()
        Assert.Equal({"Informe se esta familia deverá aparecer no APP."}, Dialogs.Shown)
        For Each g In {"BEBIDAS|Sim|True", "LANCHES|Nao|False", "DOCES|Sim|True"}
            Dim c = g.Split("|"c)
            familia.txt_descricao.Text = c(0)
            familia.cmb_aparecer_APP.Text = c(1)
            familia.cmb_porta.Text = "LPT1"
            familia.chk_cadastrar_produto_welriza.Checked = CBool(c(2))
            familia.bt_salvar.PerformClick()
        Next
        familia.txt_id_familia.Text = "1"
        Sair(familia.txt_id_familia)
        Assert.Equal("BEBIDAS", familia.txt_descricao.Text)
        familia.txt_descricao.Text = "BEBIDAS GELADAS"
        familia.chk_cadastrar_produto_welriza.Checked = True
        familia.bt_salvar.PerformClick()
        familia.txt_id_familia.Text = "000003"
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        familia.bt_excluir.PerformClick()

        familia.bt_pesquisar.PerformClick()
        Dim pesquisa = Forms.frm_pesq_familia
        Dim linhas = pesquisa.dbg_pesquisa_familia.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
        Assert.Equal({"000001", "000002"}, linhas.Select(Function(r) CStr(r.Cells(0).Value)))
        Duplo_Clique(pesquisa.dbg_pesquisa_familia, 1)
        Assert.Equal("000002", familia.txt_id_familia.Text)

        Assert.Equal("000001	BEBIDAS GELADAS	LPT1	Sim" & vbLf & "000002	LANCHES	LPT1	Nao",
                     Env.Sql("select id_familia, descricao_familia, porta_saida, aparecer_app from familia order by id_familia"))
        Assert.Equal(Loja & "	000001	BEBIDAS GELADAS	Sim",
                     Env.Sql("select id_restaurante, id_familia, descricao_familia, aparecer_app from evrevo_evrevo.familia"))
    End Sub

    ' A product found by name shows its printer port, NCM and online mark, as in the full list.
    <Fact>
    Public Sub Pesquisa_de_produto_por_nome_mostra_porta_e_ncm()
        Env.Sql("insert into produto(id_produto, descricao, porta_saida, ncm) values ('000001', 'AGUA', 'LPT1', '22011000'), ('000002', 'SUCO', 'LPT2', '20098990')")
        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        Forms.frm_cad_produto.bt_pesquisar.PerformClick()
        Dim pesquisa = Forms.frm_pesq_produto
        pesquisa.txt_pesquisa_produto.Text = "S"
        Sair(pesquisa.txt_pesquisa_produto)

        Dim linha = pesquisa.dbg_pesq_produto.Rows(0)
        Assert.Equal({"SUCO", "LPT2", "20098990"}, {linha.Cells(1).Value, linha.Cells(7).Value, linha.Cells(8).Value})
        Assert.IsAssignableFrom(Of Drawing.Image)(linha.Cells(9).Value)
    End Sub

    ' Two products, one with a recipe of the other, published online with its photo (FTP stand-in);
    ' the product found by the search shows its fiscal and online settings and is listed among the
    ' online products; the other product's new cost reaches the recipe before it is deleted.
    <Fact>
    Public Sub Produtos_com_precos_estoque_fiscal_composicao_e_foto_na_venda_online()
        Env.Sql("insert into familia(id_familia, descricao_familia, aparecer_app) values ('000001', 'LANCHES', 'Sim'), ('000002', 'BEBIDAS', 'Sim')")
        Env.Sql("insert into tbl_ncm(ncm, descricao) values ('21069090', 'Preparações alimentícias')")
        If Directory.Exists("ftp") Then Directory.Delete("ftp", True)
        Directory.CreateDirectory("c:/evrevo/fotos_evrevo")
        File.Copy("c:/MidaLin/mesa.jpg", "c:/evrevo/fotos_evrevo/xburguer.jpg", True)
        Menu_com_Venda_Online().CadProdutoToolStripMenuItem.PerformClick()
        Dim produto = Forms.frm_cad_produto
        produto.bt_salvar.PerformClick()
        Assert.Equal({"Informe se este é um produto ativo ou não."}, Dialogs.Shown)

        Preencher_Produto(produto, "PAO", "0,50", "100")
        ' The sale price typed over (the same 1,00) gives the online price the same way, with no fee.
        produto.txt_valor_venda.Text = "1,00"
        Sair(produto.txt_valor_venda)
        Assert.Equal("1,00", produto.txt_valor_produto_welriza.Text)
        produto.bt_salvar.PerformClick()
        Preencher_Produto(produto, "X-BURGUER", "8", "50")
        produto.txt_estoque_minimo.Text = "5,00"
        produto.txt_estoque_maximo.Text = "40,00"
        produto.txt_ncm.Text = "21069090"
        Sair(produto.txt_ncm)
        produto.cmb_desc_ST.Text = "500 - ICMS cobrado anteriormente por ST ou por antecipação."
        Sair(produto.cmb_desc_ST)
        produto.txt_classificacao_fiscal.Text = "01"
        produto.cmb_maior_preco.Text = "Sim"
        produto.cmb_venda_pausada_welriza.Text = "Sim"
        produto.chk_cadastrar_produto_welriza.Checked = True
        produto.txt_caminho_imagem.Text = "c:\evrevo\fotos_evrevo\xburguer.jpg"
        ' Publishing asks for the fraction choice before anything is saved.
        produto.cmb_flacionar_produto.Text = ""
        produto.bt_salvar.PerformClick()
        Assert.Equal("Informe se este produto aceita fracionamento.", Dialogs.Shown.Last())
        Assert.Equal("X-BURGUER", produto.txt_descricao.Text)
        produto.cmb_flacionar_produto.Text = "Nao"
        produto.bt_salvar.PerformClick()

        produto.bt_pesquisar.PerformClick()
        Dim pesquisa = Forms.frm_pesq_produto
        Assert.Equal(2, pesquisa.dbg_pesq_produto.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        ' A price typed over in the grid (PAO, the first by name) is saved by F10.
        Digitar_Na_Celula(pesquisa.dbg_pesq_produto, 3, 0, "0,90")
        Tecla(pesquisa, Keys.F10)
        Assert.Equal("0.90", Env.Sql("select valor_venda from produto where descricao = 'PAO'"))
        pesquisa.txt_pesquisa_produto.Text = "X"
        Sair(pesquisa.txt_pesquisa_produto)
        Duplo_Clique(pesquisa.dbg_pesq_produto, 0)
        Sair(produto.txt_id_codigo)
        Assert.Equal({"X-BURGUER", "Sim", "Sim", "01", "500", "12,00"},
                     {produto.txt_descricao.Text, produto.cmb_maior_preco.Text, produto.cmb_venda_pausada_welriza.Text,
                      produto.txt_classificacao_fiscal.Text, produto.txt_id_ST.Text, produto.txt_valor_venda.Text})
        produto.TabControl1.SelectedTab = produto.TabPage4
        produto.cmb_produto_composicao.Text = "PAO"
        Sair(produto.cmb_produto_composicao)
        produto.txt_quantidade.Text = "2"
        Sair(produto.txt_quantidade)
        produto.Button1.PerformClick()
        Assert.Equal("1,00", produto.lbl_total.Text)
        produto.bt_salvar.PerformClick()
        produto.TabControl1.SelectedTab = produto.TabPage5
        produto.Button13.PerformClick()
        Forms.frm_pesq_prod_welriza.bt_pesquisar_familia.PerformClick()
        Assert.Equal("X-BURGUER 12,00 0,00", String.Join(" ", Forms.frm_pesq_prod_welriza.dbg_pesq_produto.Rows(0).Cells.Cast(Of DataGridViewCell).Skip(1).Take(3).Select(Function(c) c.Value)))
        ' A new cost of a component reaches the recipes it is part of.
        produto.txt_id_codigo.Text = "1"
        Sair(produto.txt_id_codigo)
        produto.txt_valor_custo.Text = "0,60"
        Sair(produto.txt_valor_custo)
        produto.chk_cadastrar_produto_welriza.Checked = False
        produto.bt_salvar.PerformClick()
        produto.txt_id_codigo.Text = "1"
        Sair(produto.txt_id_codigo)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        produto.bt_excluir.PerformClick()

        Assert.Equal({"Fim de processo", "Deseja realmente excluir este registro?"}, Dialogs.Shown.Skip(2))
        Assert.Equal("000002	X-BURGUER	000001	8.00	12.00	5	Sim",
                     Env.Sql("select id_produto, descricao, id_familia, valor_custo, valor_venda, estoque_minimo, no_welriza from produto order by id_produto"))
        Assert.Equal("21069090	500	01	Sim	Sim	xburguer.jpg",
                     Env.Sql("select ncm, id_st, classificacao_fiscal_ipi, maior_preco, venda_pausada_welriza, imagem from produto where id_produto = '000002'"))
        Assert.Equal("000002	000001	2	0.60	1.20", Env.Sql("select id_produto, id_produto_comp, quantidade, valor_unitario, valor_total from composicao_produto"))
        Assert.Equal(Loja & "	000002	X-BURGUER	12.00	xburguer.jpg	S	Sim",
                     Env.Sql("select id_restaurante, id_produto, nome_produto, valor_produto, foto_produto, venda_pausada_produto, maior_preco from evrevo_evrevo.produto"))
        Assert.Equal(File.ReadAllBytes("c:/MidaLin/mesa.jpg"), File.ReadAllBytes("ftp/produtos/" & Loja & "/xburguer.jpg"))
    End Sub

    ' Option groups and add-ons, from the product form's buttons, locally and online; then a product
    ' takes free add-ons of a group.
    <Fact>
    Public Sub Grupos_de_adicionais_e_adicionais_locais_e_na_venda_online()
        Env.Sql("insert into produto(id_produto, descricao, um, produto_ativo, id_familia) values ('000001', 'X-BURGUER', 'UN', 'Sim', '000001')")
        Menu_com_Venda_Online().CadProdutoToolStripMenuItem.PerformClick()
        Dim produto = Forms.frm_cad_produto
        produto.bt_grupo_adicionais.PerformClick()
        Dim grupo = Forms.frm_cad_categoria_opcao
        grupo.bt_salvar.PerformClick()
        Assert.Equal({"Informe a descrição da categoria de opção."}, Dialogs.Shown)
        For Each g In {"PONTO|True", "MOLHOS|False"}
            grupo.txt_descricao.Text = g.Split("|"c)(0)
            grupo.chk_salvar_welriza.Checked = CBool(g.Split("|"c)(1))
            grupo.bt_salvar.PerformClick()
        Next
        grupo.txt_id_categoria.Text = "1"
        Sair(grupo.txt_id_categoria)
        Assert.Equal("PONTO", grupo.txt_descricao.Text)
        grupo.txt_descricao.Text = "PONTO DA CARNE"
        grupo.bt_salvar.PerformClick()
        grupo.bt_pesquisar.PerformClick()
        Clique(Forms.frm_pesq_categoria_opcao.dbg_pesquisa_categoria, 1)
        Assert.Equal("000002", grupo.txt_id_categoria.Text)

        produto.bt_adicionais_de_produto.PerformClick()
        Dim adicional = Forms.frm_cad_adicional
        adicional.bt_salvar.PerformClick()
        Assert.Equal("Informe a descrição do produto.", Dialogs.Shown.Last())
        For Each a In {"BACON|3,50|2,00|True", "CHEDDAR|2,50||False"}
            Dim c = a.Split("|"c)
            adicional.txt_descricao.Text = c(0)
            adicional.dbg_categorias.Rows(0).Cells(2).Value = c(1)
            adicional.dbg_categorias.Rows(1).Cells(2).Value = c(2)
            adicional.cmb_venda_pausada_welriza.Text = "N"
            adicional.chk_salvar_welriza.Checked = CBool(c(3))
            adicional.bt_salvar.PerformClick()
        Next
        adicional.bt_pesquisar.PerformClick()
        Dim pesquisa = Forms.frm_pesq_prod_adicional
        pesquisa.txt_pesquisa_produto.Text = "C"
        pesquisa.bt_pesquisar_familia.PerformClick()
        Duplo_Clique(pesquisa.dbg_pesq_produto, 0)
        Assert.Equal("CHEDDAR", adicional.txt_descricao.Text)
        ' The add-on's price shows on its option group's row.
        adicional.dbg_categorias.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(2).Value) = "2,50").Cells(2).Value = "3,00"
        adicional.bt_salvar.PerformClick()

        produto.txt_id_codigo.Text = "1"
        Sair(produto.txt_id_codigo)
        produto.TabControl1.SelectedTab = produto.TabPage5
        produto.chk_possui_adicionais.Checked = True
        produto.dbg_categorias.Rows(0).Cells(2).Value = "2"
        produto.bt_salvar.PerformClick()

        Assert.Equal("000001	PONTO DA CARNE" & vbLf & "000002	MOLHOS", Env.Sql("select id_categoria, descricao_categoria from categoria_opcao order by id_categoria"))
        Assert.Equal(Loja & "	000001	PONTO DA CARNE", Env.Sql("select id_restaurante, id_categoria, descricao_categoria from evrevo_evrevo.categoria_opcao"))
        Assert.Equal("000001	000001	BACON	3.50	N" & vbLf & "000001	000002	BACON	2.00	N" & vbLf & "000002	000001	CHEDDAR	3.00	N",
                     Env.Sql("select id_adicional, id_categoria, descricao_adicional, valor_adicional, venda_pausada from produto_adicional order by id_adicional, id_categoria"))
        Assert.Equal(Loja & "	000001	000001	3.50" & vbLf & Loja & "	000001	000002	2.00",
                     Env.Sql("select id_restaurante, id_adicional, id_categoria, valor_adicional from evrevo_evrevo.produto_adicional order by id_categoria"))
        Assert.Equal("000001	000001	2.00", Env.Sql("select id_categoria, id_produto, gratuitos from categoria_opcao_produto"))
    End Sub

    ' An add-on brought up by the search lists each option group once, its price on its group's row.
    <Fact>
    Public Sub Adicional_pesquisado_lista_cada_grupo_uma_vez()
        Env.Sql("insert into categoria_opcao(id_categoria, descricao_categoria) values ('000001', 'PONTO'), ('000002', 'MOLHOS')")
        Env.Sql("insert into produto_adicional(id_categoria, id_produto, id_adicional, descricao_adicional, valor_adicional) values ('000001', '', '000001', 'BACON', 3.5), ('000001', '', '000002', 'CHEDDAR', 2.5)")
        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        Forms.frm_cad_produto.bt_adicionais_de_produto.PerformClick()
        Dim adicional = Forms.frm_cad_adicional
        adicional.bt_pesquisar.PerformClick()
        Dim pesquisa = Forms.frm_pesq_prod_adicional
        pesquisa.txt_pesquisa_produto.Text = "B"
        pesquisa.bt_pesquisar_familia.PerformClick()
        ' Only the add-ons whose name starts with the text are listed.
        Assert.Equal(1, pesquisa.dbg_pesq_produto.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Duplo_Clique(pesquisa.dbg_pesq_produto, 0)

        Assert.Equal("BACON", adicional.txt_descricao.Text)
        Assert.Equal({"000001|PONTO|3,50", "000002|MOLHOS|"},
                     adicional.dbg_categorias.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
                         Select(Function(r) String.Join("|", CStr(r.Cells(0).Value), CStr(r.Cells(1).Value), CStr(r.Cells(2).Value))))
    End Sub

    ' Three groups of one product each, priced 10, 20 and 30.
    Private Sub Tres_Grupos()
        Env.Sql("insert into familia(id_familia, descricao_familia, aparecer_app) values ('000001', 'LANCHES', 'Sim'), ('000002', 'BEBIDAS', 'Sim'), ('000003', 'DOCES', 'Sim')")
        Env.Sql("insert into produto(id_produto, descricao, um, produto_ativo, id_familia, valor_custo, valor_venda) values " &
                "('000001', 'X-BURGUER', 'UN', 'Sim', '000001', 5, 10), ('000002', 'SUCO', 'UN', 'Sim', '000002', 8, 20), ('000003', 'PUDIM', 'UN', 'Sim', '000003', 12, 30)")
    End Sub

    ' Aumento Geral raises the sale price of every product of a range of groups by a percentage,
    ' typed with a decimal comma. Its button is hidden in the form's designer (Visible = False), so
    ' its click handler is run as the button would run it.
    <Fact>
    Public Sub Aumento_geral_de_precos_por_faixa_de_grupos()
        Tres_Grupos()
        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        Dim produto = Forms.frm_cad_produto
        Dim aumento_geral = Sub() GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(produto.Button6, {EventArgs.Empty})
        aumento_geral()
        Assert.True(produto.pnl_aumento_geral.Visible)
        produto.bt_salvar.PerformClick()
        For Each faixa In {"1|2|dez", "1|2|10", "3|3|12,5"}
            Dim c = faixa.Split("|"c)
            aumento_geral()
            produto.txt_familia_inicial.Text = c(0)
            Sair(produto.txt_familia_inicial)
            produto.txt_familia_final.Text = c(1)
            Sair(produto.txt_familia_final)
            produto.txt_percentual_aumento.Text = c(2)
            produto.bt_salvar.PerformClick()
        Next

        Assert.Equal({"Informe a familia inicial.", "Informe o percentual de aumento."}, Dialogs.Shown)
        Assert.False(produto.pnl_aumento_geral.Visible)
        Assert.Equal("11.00" & vbLf & "22.00" & vbLf & "33.75", Env.Sql("select valor_venda from produto order by id_produto"))
    End Sub

    ' Duplicar Familia copies a group's products into another group under the next codes, with
    ' part of the description replaced.
    <Fact>
    Public Sub Duplicar_grupo_de_produtos()
        Tres_Grupos()
        Env.Sql("insert into produto(id_produto, descricao, um, produto_ativo, id_familia, valor_custo, valor_venda, codigo_barras) values ('000004', 'X-SALADA', 'UN', 'Sim', '000001', 6, 12, null)")
        Env.Sql("update produto set codigo_barras = '7891000100103' where id_produto = '000001'")
        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        Forms.frm_cad_produto.Button11.PerformClick()
        Dim duplicar = Forms.frm_cad_dup_familia
        duplicar.cmb_familia_origem.Text = "LANCHES"
        Sair(duplicar.cmb_familia_origem)
        duplicar.bt_salvar.PerformClick()
        Assert.Equal({"Escolha familia de destino."}, Dialogs.Shown)
        duplicar.cmb_familia_destino.Text = "DOCES"
        Sair(duplicar.cmb_familia_destino)
        duplicar.txt_id_codigo.Text = "000004"
        duplicar.txt_tira.Text = "X-"
        duplicar.txt_entra.Text = "MINI "
        duplicar.bt_salvar.PerformClick()

        ' A product with no barcode is copied with none, not with the barcode of the one before.
        Assert.Equal("000005	MINI BURGUER	7891000100103	000003	10.00	0" & vbLf & "000006	MINI SALADA		000003	12.00	0",
                     Env.Sql("select id_produto, descricao, codigo_barras, id_familia, valor_venda, quantidade_estoque from produto where id_produto > '000004' order by id_produto"))
        ' A product that can't be copied (it has no price) stops the copy with its error.
        Env.Sql("update produto set valor_venda = null where id_produto = '000004'")
        Assert.Throws(Of InvalidCastException)(Sub() duplicar.bt_salvar.PerformClick())
    End Sub

    ' Compor em lote replaces the recipe of the product on screen with the quantities typed against
    ' the products of a group (0,5 SUCO at 20 and 2 MATE at 2,50 make 15,00), each at its sale
    ' price; rows left at zero are not kept.
    <Fact>
    Public Sub Composicao_em_lote_substitui_a_receita_pelos_itens_com_quantidade()
        Tres_Grupos()
        Env.Sql("insert into produto(id_produto, descricao, um, produto_ativo, id_familia, valor_custo, valor_venda) values ('000004', 'MATE', 'UN', 'Sim', '000002', 1, 2.5)")
        Env.Sql("insert into composicao_produto(id_produto, id_produto_comp, quantidade, valor_unitario, valor_total, descricao) values ('000001', '000003', 1, 30, 30, 'PUDIM')")
        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        Dim produto = Forms.frm_cad_produto
        produto.txt_id_codigo.Text = "1"
        Sair(produto.txt_id_codigo)
        Assert.Equal("30,00", produto.lbl_total.Text)
        Ao_Abrir(Of frm_cad_produto_comp_lote)(Sub(lote)
                             lote.cmb_familia.Text = "BEBIDAS"
                             Sair(lote.cmb_familia)
                             lote.dbg_produto_composicao.Rows(0).Cells(3).Value = "0,5"
                             lote.dbg_produto_composicao.Rows(1).Cells(3).Value = "2"
                             Entrar_na_Celula(lote.dbg_produto_composicao, 0, 3)
                             Assert.Equal("15,00", lote.lbl_total.Text)
                             lote.dbg_produto_composicao.Rows(0).Cells(3).Value = "0"
                             Entrar_na_Celula(lote.dbg_produto_composicao, 1, 3)
                             lote.bt_salvar.PerformClick()
                         End Sub)
        produto.TabControl1.SelectedTab = produto.TabPage4
        produto.Button14.PerformClick()

        Assert.Null(Falha)
        Assert.Equal({"Composição efetuada."}, Dialogs.Shown)
        Assert.Equal("000001	000004	MATE	2	2.50	5.00", Env.Sql("select id_produto, id_produto_comp, descricao, quantidade, valor_unitario, valor_total from composicao_produto"))
        Assert.Equal("5,00", produto.lbl_total.Text)
    End Sub

    ' Compor em lote takes the quantity typed last even when F2 comes before another cell is entered,
    ' and a quantity cleared counts as zero.
    <Fact>
    Public Sub Composicao_em_lote_salva_a_ultima_quantidade_digitada()
        Tres_Grupos()
        Env.Sql("insert into produto(id_produto, descricao, um, produto_ativo, id_familia, valor_custo, valor_venda) values ('000004', 'MATE', 'UN', 'Sim', '000002', 1, 2.5)")
        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        Dim produto = Forms.frm_cad_produto
        produto.txt_id_codigo.Text = "1"
        Sair(produto.txt_id_codigo)
        Ao_Abrir(Of frm_cad_produto_comp_lote)(Sub(lote)
                             lote.cmb_familia.Text = "BEBIDAS"
                             Sair(lote.cmb_familia)
                             Digitar_Na_Celula(lote.dbg_produto_composicao, 3, 0, "1")
                             Digitar_Na_Celula(lote.dbg_produto_composicao, 3, 0, "")
                             Clique_Duplo(lote.dbg_produto_composicao, 3, 1)
                             lote.dbg_produto_composicao.EditingControl.Text = "2"
                             Tecla(lote, Keys.F2)
                             lote.Close()
                         End Sub)
        produto.TabControl1.SelectedTab = produto.TabPage4
        produto.Button14.PerformClick()

        Assert.Null(Falha)
        Assert.Equal({"Composição efetuada."}, Dialogs.Shown)
        Assert.Equal("000004	2	5.00", Env.Sql("select id_produto_comp, quantidade, valor_total from composicao_produto"))
    End Sub

    ' The ICMS rate typed key by key is kept as typed: 18 is saved as 18, not 81.
    <Fact>
    Public Sub Aliquota_de_icms_digitada_tecla_a_tecla()
        Tres_Grupos()
        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        Dim produto = Forms.frm_cad_produto
        produto.txt_id_codigo.Text = "1"
        Sair(produto.txt_id_codigo)
        produto.txt_aliq_icms.SelectAll()
        Teclar(produto.txt_aliq_icms, "18")
        Sair(produto.txt_aliq_icms)
        Assert.Equal("18,00", produto.txt_aliq_icms.Text)
        produto.bt_salvar.PerformClick()

        Assert.Equal("18.00", Env.Sql("select aliq_icms from produto where id_produto = '000001'"))
    End Sub

    ' Compor em lote and the F12 tax import are disposed when they close, while their owner is open:
    ' left to Mono's finalizer, a dialog's Dispose laid out an owner whose font was gone
    ' and the program died. It goes on through a collection of its garbage and opens them again.
    <Fact>
    Public Sub Dialogos_do_produto_descartados_ao_fechar_e_o_programa_segue_apos_a_coleta()
        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        Dim produto = Forms.frm_cad_produto
        Dim dialogos As New List(Of Form)
        Ao_Abrir(Of frm_cad_produto_import_imposto)(Sub(importar)
                             dialogos.Add(importar)
                             importar.Close()
                         End Sub)
        Tecla(produto, Keys.F12)
        Ao_Abrir(Of frm_cad_produto_comp_lote)(Sub(lote)
                             dialogos.Add(lote)
                             lote.bt_sair.PerformClick()
                         End Sub)
        produto.TabControl1.SelectedTab = produto.TabPage4
        produto.Button14.PerformClick()
        GC.Collect()
        GC.WaitForPendingFinalizers()

        Assert.Null(Falha)
        Assert.Equal(2, dialogos.Count)
        Assert.All(dialogos, Sub(f) Assert.True(f.IsDisposed))
        produto.Button14.PerformClick()
        Assert.Equal(3, dialogos.Count)
        Assert.NotSame(dialogos(1), dialogos(2))
    End Sub

    ' Writes the tax file and imports it through F12 on the product form.
    Private Sub Importar_Impostos(linhas As String)
        File.WriteAllText("impostos.txt", linhas)
        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        Ao_Abrir(Of frm_cad_produto_import_imposto)(Sub(importar)
                             importar.txt_arquivo.Text = "impostos.txt"
                             importar.bt_carregar.PerformClick()
                             importar.Button1.PerformClick()
                             importar.Close()
                         End Sub)
        Tecla(Forms.frm_cad_produto, Keys.F12)
    End Sub

    ' F12 on the product form reads a ';' file (code;description;NCM;CFOP) and sets each product's
    ' NCM, CFOP and the tax situations that go with the CFOP.
    <Fact>
    Public Sub Importar_impostos_de_arquivo()
        Tres_Grupos()
        Importar_Impostos("1;X-BURGUER;1602.50.00;5102" & vbLf & "2;SUCO;2009.89.90;5405" & vbLf & "3;;0000.00.00;5102" & vbLf)

        Assert.Null(Falha)
        Assert.Equal("16025000	5102	VENDA	102	07" & vbLf & "20098990	5405	VENDA ST	500	07" & vbLf & "	5102	Venda	102",
                     Env.Sql("select ncm, id_cfop, descricao_cfop, id_st, id_pis from produto order by id_produto"))
    End Sub

    ' A line of the tax file that stops at the NCM (no CFOP) still sets it, and the lines after it
    ' are imported too.
    <Fact>
    Public Sub Importar_impostos_com_linha_sem_cfop()
        Tres_Grupos()
        Importar_Impostos("1;X-BURGUER;1602.50.00;5102" & vbLf & "2;SUCO;2009.89.90" & vbLf & "3;PUDIM;1905.90.90;5102" & vbLf)

        Assert.Null(Falha)
        Assert.Equal("16025000	5102" & vbLf & "20098990	" & vbLf & "19059090	5102", Env.Sql("select ncm, id_cfop from produto order by id_produto"))
    End Sub

    ' NCM: registered from the product form, searched and put in the product, and the check of the
    ' products whose NCM is not registered.
    <Fact>
    Public Sub Ncm_cadastro_pesquisa_e_verificacao_dos_produtos()
        Tres_Grupos()
        Env.Sql("update produto set ncm = '21069090' where id_produto = '000001'")
        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        Dim produto = Forms.frm_cad_produto
        produto.TabControl1.SelectedTab = produto.TabPage1
        produto.Button8.PerformClick()
        Dim ncm = Forms.frm_cad_ncm
        ncm.bt_salvar.PerformClick()
        Assert.Equal({"Faltam dados. Verifique!"}, Dialogs.Shown)
        For Each n In {"21069090|Preparacoes alimenticias|13,45", "20098990|Sucos de frutas|11,50"}
            Dim c = n.Split("|"c)
            ncm.txt_ncm.Text = c(0)
            ncm.txt_descricao.Text = c(1)
            ncm.txt_imposto_federal.Text = c(2)
            ncm.bt_salvar.PerformClick()
        Next

        produto.Button9.PerformClick()
        Dim pesquisa = Forms.frm_pesq_ncm
        Assert.Equal(2, pesquisa.dbg_pesq_ncm.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        pesquisa.txt_pesquisa.Text = "Sucos"
        Sair(pesquisa.txt_pesquisa)
        Duplo_Clique(pesquisa.dbg_pesq_ncm, 0)
        Assert.Equal("20098990", produto.txt_ncm.Text)

        produto.Button10.PerformClick()
        Dim verificar = Forms.frm_pesq_ncm_x_produto
        Assert.Equal({"000002", "000003"}, verificar.dbg_pesq_produto.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(x) x))
        Duplo_Clique(verificar.dbg_pesq_produto, 1)
        Sair(produto.txt_id_codigo)
        Assert.Equal("SUCO", produto.txt_descricao.Text)

        Assert.Equal("20098990	Sucos de frutas	11.5" & vbLf & "21069090	Preparacoes alimenticias	13.45",
                     Env.Sql("select ncm, descricao, imposto_federal from tbl_ncm order by ncm"))
    End Sub

    ' Two products and a supplier for the stock jobs.
    Private Sub Produtos_em_Estoque()
        Env.Sql("insert into produto(id_produto, descricao, um, produto_ativo, id_familia, valor_custo, valor_venda, quantidade_estoque) values " &
                "('000001', 'CERVEJA', 'UN', 'Sim', '000001', 3, 8, 10), ('000002', 'REFRIGERANTE', 'LT', 'Sim', '000001', 2, 5, 0)")
        Env.Sql("insert into fornecedor(id_fornecedor, razao_social) values ('000001', 'DISTRIBUIDORA')")
    End Sub

    ' Entries add to the stock, a removal takes from it after a question; each goes to the ledger,
    ' an entry prints its slip on the default printer and a removal e-mails the owner.
    <Fact>
    Public Sub Entrada_e_saida_manual_de_estoque_com_kardex_comprovante_e_email()
        Produtos_em_Estoque()
        Env.Sql("update empresa set email_baixa_manual_estoque = 'Sim', email_proprietario = 'dono@restaurante.example'")
        Dim emails = Path.GetFullPath("email-estoque")
        Preparar_Impressora()
        Dim smtp = Servidor_de_Email(emails)
        Try
            Menu_do_Master().CadAvulsoEstoqueToolStripMenuItem.PerformClick()
            Dim estoque = Forms.frm_cad_estoque
            estoque.bt_salvar.PerformClick()
            Assert.Equal({"Informe um produto."}, Dialogs.Shown)
            For Each m In {"CERVEJA|24|3,50", "REFRIGERANTE|12|2"}
                Dim c = m.Split("|"c)
                estoque.cmb_descricao_produto.Text = c(0)
                Sair(estoque.cmb_descricao_produto)
                estoque.txt_quantidade.Text = c(1)
                Sair(estoque.txt_quantidade)
                estoque.txt_valor_unitario.Text = c(2)
                estoque.cmb_nome_fornecedor.Text = "DISTRIBUIDORA"
                Sair(estoque.cmb_nome_fornecedor)
                estoque.bt_salvar.PerformClick()
            Next
            estoque.cmb_descricao_produto.Text = "CERVEJA"
            Sair(estoque.cmb_descricao_produto)
            Assert.Equal("34,00", estoque.txt_estoque_atual.Text)
            estoque.txt_quantidade.Text = "4"
            Sair(estoque.txt_quantidade)
            estoque.cmb_motivo_saida_estoque.Text = "Acerto de estoque"
            estoque.bt_excluir.PerformClick()
            Assert.Equal("Informe o motivo para estar diminuindo o estoque.", Dialogs.Shown.Last())
            estoque.txt_observacao.Text = "Garrafas quebradas"
            estoque.bt_excluir.PerformClick()
            Assert.Equal("Deseja realmente diminuir o estoque?", Dialogs.Shown.Last())
        Finally
            smtp.Parar()
        End Try

        Assert.Equal("30" & vbLf & "12", Env.Sql("select quantidade_estoque from produto order by id_produto"))
        Assert.Equal("000001	E	24	3.50	84.00	10	34	DISTRIBUIDORA	LCTO.ENTRADA	" & vbLf &
                     "000002	E	12	2.00	24.00	0	12	DISTRIBUIDORA	LCTO.ENTRADA	" & vbLf &
                     "000001	S	4	8.00	32.00	34	30		LCTO.SAIDA	Acerto de estoque",
                     Env.Sql("select id_produto, tipo_movimento, quantidade, valor_unitario, valor_total, estoque_anterior, estoque_atual, nome_fornecedor, id_cliente, motivo_saida_estoque from kardex where data = curdate()"))
        Dim comprovantes = Impressos_Na_Fila(2)
        Assert.Equal(2, comprovantes.Count)
        Assert.Contains("ENTRADA DE ESTOQUE", comprovantes(0))
        Assert.Contains("Produto 000001-CERVEJA", comprovantes(0))
        Assert.Matches("Quantidade\s+24,00", comprovantes(0))
        Assert.Contains("Restaurante Teste", comprovantes(1))
        Dim email = File.ReadAllText(Directory.GetFiles(emails, "*.eml").Single())
        Assert.Contains("To: dono@restaurante.example", email)
        Assert.Contains("Subject: Baixa Manual de estoque", email)
        Dim corpo = Text.Encoding.UTF8.GetString(Convert.FromBase64String(email.Substring(email.IndexOf(vbCrLf & vbCrLf)).Replace(vbCrLf, "")))
        Assert.Equal("Foi feita uma baixa manual do estoque do produto CERVEJA Quantidade baixada: 4,00 Observação infomada: Garrafas quebradas", corpo)
    End Sub

    ' F3 removes under the button's rules (a note is asked for, the typed data stays); a description
    ' that matches no product, typed over the one picked, leaves no product to enter stock for.
    <Fact>
    Public Sub Saida_sem_observacao_e_entrada_de_descricao_sem_produto_nao_mudam_o_estoque()
        Produtos_em_Estoque()
        Menu_do_Master().CadAvulsoEstoqueToolStripMenuItem.PerformClick()
        Dim estoque = Forms.frm_cad_estoque
        estoque.cmb_descricao_produto.Text = "CERVEJA"
        Sair(estoque.cmb_descricao_produto)
        estoque.txt_quantidade.Text = "4"
        Sair(estoque.txt_quantidade)
        Tecla(estoque, Keys.F3)
        Assert.Equal({"Informe o motivo para estar diminuindo o estoque."}, Dialogs.Shown)
        Assert.Equal("CERVEJA", estoque.cmb_descricao_produto.Text)

        estoque.cmb_descricao_produto.Text = "VINHO"
        Sair(estoque.cmb_descricao_produto)
        estoque.txt_valor_unitario.Text = "3,00"
        estoque.bt_salvar.PerformClick()

        Assert.Equal("Informe um produto.", Dialogs.Shown.Last())
        Assert.Equal("10" & vbLf & "0", Env.Sql("select quantidade_estoque from produto order by id_produto"))
        Assert.Equal("0", Env.Sql("select count(*) from kardex"))
    End Sub

    ' Pesquisa Kardex lists a product's movements of a period by type, totalling entries and
    ' removals (S and C) apart; Acerto lists the manual adjustments of every product.
    <Fact>
    Public Sub Pesquisa_kardex_por_tipo_de_movimento()
        Produtos_em_Estoque()
        Env.Sql("insert into kardex(data, id_produto, descricao_produto, quantidade, estoque_anterior, estoque_atual, tipo_movimento, id_cliente) values " &
                "(curdate(), '000001', 'CERVEJA', 24, 10, 34, 'E', 'LCTO.ENTRADA'), (curdate(), '000001', 'CERVEJA', 2, 34, 32, 'C', '000010'), " &
                "(curdate(), '000001', 'CERVEJA', 4, 32, 28, 'S', 'LCTO.SAIDA'), (curdate(), '000002', 'REFRIGERANTE', 6, 0, 6, 'E', 'LCTO.ENTRADA'), " &
                "(curdate() - interval 40 day, '000001', 'CERVEJA', 1, 9, 10, 'E', 'LCTO.ENTRADA')")
        Menu_do_Master().PesquisaKardexToolStripMenuItem.PerformClick()
        Dim kardex = Forms.frm_pesq_kardex
        kardex.bt_pesquisar.PerformClick()
        Assert.Equal({"Escolha um tipo de movimento"}, Dialogs.Shown)
        kardex.dt_data_inicial.Value = Today.AddDays(-7)
        kardex.cmb_descricao_produto.Text = "CERVEJA"
        Sair(kardex.cmb_descricao_produto)
        Dim linhas = Function() kardex.dbg_kardex.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(6).Value & " " & r.Cells(3).Value).ToList()

        kardex.cmb_status.Text = "Todos"
        kardex.bt_pesquisar.PerformClick()
        Assert.Equal({"E 24,00", "C 2,00", "S 4,00"}, linhas())
        Assert.Equal({"24,00", "6,00"}, {kardex.lbl_valor_entrada.Text, kardex.lbl_valor_saida.Text})
        kardex.cmb_status.Text = "Saida"
        kardex.bt_pesquisar.PerformClick()
        Assert.Equal({"S 4,00"}, linhas())
        kardex.cmb_status.Text = "Acerto"
        kardex.bt_pesquisar.PerformClick()
        Assert.Equal({"E 24,00", "S 4,00", "E 6,00"}, linhas())
        Assert.Equal({"30,00", "4,00"}, {kardex.lbl_valor_entrada.Text, kardex.lbl_valor_saida.Text})
    End Sub

    ' F4 pressed while the product typed is still in its combo lists that product.
    <Fact>
    Public Sub Pesquisa_kardex_com_F4_sobre_o_produto_digitado()
        Produtos_em_Estoque()
        Env.Sql("insert into kardex(data, id_produto, descricao_produto, quantidade, tipo_movimento) values (curdate(), '000001', 'CERVEJA', 24, 'E'), (curdate(), '000002', 'REFRIGERANTE', 6, 'E')")
        Menu_do_Master().PesquisaKardexToolStripMenuItem.PerformClick()
        Dim kardex = Forms.frm_pesq_kardex
        kardex.cmb_status.Text = "Todos"
        kardex.cmb_descricao_produto.Focus()
        kardex.cmb_descricao_produto.Text = "CERVEJA"
        Tecla(kardex, Keys.F4)

        Assert.Equal({"CERVEJA"}, kardex.dbg_kardex.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)))
    End Sub

    ' Pesquisa Movimento Produto lists the movements of a range of products in a period and prints
    ' them on the default printer.
    <Fact>
    Public Sub Movimento_de_produtos_listado_e_impresso()
        Produtos_em_Estoque()
        Env.Sql("update empresa set nome_fantasia = 'Bar do Teste'")
        Env.Sql("insert into kardex(data, id_produto, descricao_produto, quantidade, tipo_movimento) values " &
                "(curdate(), '000001', 'CERVEJA', 24, 'E'), (curdate(), '000002', 'REFRIGERANTE', 6, 'S'), (curdate(), '000002', 'REFRIGERANTE', 3, 'E')")
        Preparar_Impressora()
        Menu_do_Master().PesquisaMovimentoProdutoToolStripMenuItem.PerformClick()
        Dim movimento = Forms.frm_pesq_mov_produto
        movimento.bt_pesquisar_familia.PerformClick()
        Assert.Equal({"Escolha um tipo de movimento"}, Dialogs.Shown)
        movimento.cmb_produto_inicial.Text = "CERVEJA"
        movimento.cmb_produto_final.Text = "REFRIGERANTE"
        movimento.cmb_status.Text = "Entrada"
        movimento.bt_pesquisar_familia.PerformClick()
        Assert.Equal({"CERVEJA 24,00", "REFRIGERANTE 3,00"},
                     movimento.dbg_pesq_produto.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(2).Value & " " & r.Cells(3).Value))
        movimento.bt_imprimir.PerformClick()

        Dim relatorio = Impressos_Na_Fila(1).Single()
        Assert.Contains("Bar do Teste", relatorio)
        Assert.Contains("PRODUTOS LANÇADOS", relatorio)
        Assert.Matches("24,00\s+CERVEJA", relatorio)
        Assert.Matches("3,00\s+REFRIGERANTE", relatorio)
    End Sub

    ' A listing longer than a page goes on to the next page.
    <Fact>
    Public Sub Movimento_de_produtos_alem_de_uma_pagina_continua_na_seguinte()
        Produtos_em_Estoque()
        Env.Sql("insert into kardex(data, id_produto, descricao_produto, quantidade, tipo_movimento) values " &
                String.Join(",", Enumerable.Range(1, 70).Select(Function(i) "(curdate(), '000001', 'CERVEJA', " & i & ", 'E')")))
        Preparar_Impressora()
        Menu_do_Master().PesquisaMovimentoProdutoToolStripMenuItem.PerformClick()
        Dim movimento = Forms.frm_pesq_mov_produto
        movimento.cmb_produto_inicial.Text = "CERVEJA"
        movimento.cmb_produto_final.Text = "CERVEJA"
        movimento.cmb_status.Text = "Entrada"
        movimento.bt_pesquisar_familia.PerformClick()
        movimento.bt_imprimir.PerformClick()

        Dim paginas = Impressos_Na_Fila(1).Single().Split(ChrW(12)).Where(Function(p) p.Trim() <> "").ToArray()
        Assert.Equal(2, paginas.Length)
        Assert.Matches("70,00\s+CERVEJA", String.Join("", paginas))
    End Sub

    ' Relação de Preço printed on the default printer, in numeric order and by family: a list longer
    ' than a page goes on to the next one, and by family only the families typed are printed.
    <Fact>
    Public Sub Lista_de_preco_impressa_em_varias_paginas_e_por_faixa_de_familias()
        Env.Sql("insert into familia(id_familia, descricao_familia) values ('000001', 'LANCHES'), ('000002', 'BEBIDAS')")
        Env.Sql("insert into produto(id_produto, descricao, id_familia, valor_venda) values ('000900', 'LANCHE X', '000001', 20), " &
                String.Join(", ", Enumerable.Range(1, 80).Select(Function(i) "('" & i.ToString("000000") & "', 'PRODUTO " & i.ToString("000") & "', '000002', " & i & ")")))
        Preparar_Impressora()
        Menu_do_Master().RelPreçoToolStripMenuItem.PerformClick()
        Dim lista = Forms.frm_rel_lista_preco
        lista.cmb_produto_inicial.Text = "LANCHE X"
        lista.cmb_produto_final.Text = "PRODUTO 080"
        lista.opt_ordem_numerica.Checked = True
        lista.bt_pesquisar.PerformClick()
        lista.opt_produto_familia.Checked = True
        lista.txt_familia_inicial.Text = "000002"
        lista.txt_familia_final.Text = "000002"
        lista.bt_pesquisar.PerformClick()

        Dim impressos = Impressos_Na_Fila(2)
        For Each paginas In impressos.Select(Function(t) t.Split(ChrW(12)))
            Assert.True(paginas.Length > 1)
            Assert.Contains("PRODUTO 080", paginas.Last())
        Next
        Assert.Contains("LANCHE X", impressos(0))
        Assert.Contains("Familia BEBIDAS", impressos(1))
        Assert.DoesNotContain("LANCHE", impressos(1))
    End Sub

    ' The default printer's queue on the printer stand-in (made once a run), emptied.
    Private Shared FilaPronta As Boolean
    Private Sub Preparar_Impressora()
        If Not FilaPronta Then Executar("bash", """" & Path.Combine(Env.RepoRoot, "stubs", "Printers", "printers") & """ """ & Impressos & """ " & Impressora)
        FilaPronta = True
        Usar_Impressora_Padrao()
        For Each f In Directory.GetFiles(Path.Combine(Impressos, Impressora), "*.pdf")
            File.Delete(f)
        Next
    End Sub

    ' The text of the pages the queue printed, in job order, once the PDF stand-in has written them.
    Private Function Impressos_Na_Fila(ByVal quantos As Integer) As List(Of String)
        Dim pdfs = Function() Directory.GetFiles(Path.Combine(Impressos, Impressora), "*.pdf")
        Dim limite = Date.Now.AddSeconds(60)
        Do While (pdfs().Length < quantos OrElse Executar("lpstat", "-o " & Impressora) <> "") AndAlso Date.Now < limite
            Threading.Thread.Sleep(200)
        Loop
        Return pdfs().OrderBy(Function(f) CInt(Regex.Match(Path.GetFileName(f), "job_(\d+)").Groups(1).Value)).
            Select(Function(f) Executar("pdftotext", "-layout """ & f & """ -")).ToList()
    End Function

    Private Function Executar(ByVal programa As String, ByVal argumentos As String) As String
        Dim p = Process.Start(New ProcessStartInfo(programa, argumentos) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
        Dim saida = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
        Return saida.Trim()
    End Function

    ' The general data of a product as the user types it: cost and margin give the sale price.
    Private Sub Preencher_Produto(ByVal produto As frm_cad_produto, ByVal descricao As String, ByVal custo As String, ByVal margem As String)
        produto.cmb_produto_ativo.Text = "Sim"
        produto.txt_descricao.Text = descricao
        produto.txt_um.Text = "UN"
        produto.cmb_familia.Text = "LANCHES"
        Sair(produto.cmb_familia)
        produto.txt_valor_custo.Text = custo
        Sair(produto.txt_valor_custo)
        produto.txt_margem_venda.Text = margem
        Sair(produto.txt_margem_venda)
    End Sub

End Class
