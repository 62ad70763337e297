Imports System.IO
Imports Xunit
Imports MidaLin

' The Estoque menu (issue 12) and the online-ordering mirroring of its saves (issue 9): groups,
' products with prices, stock limits, fiscal data, recipe and photo, option groups and add-ons, the
' price increase, group duplication, recipe from a group list, the tax import, NCM, manual stock
' adjustment with its ledger, slip and owner e-mail, the stock ledger and product movement.
Public Class EstoqueTests
    Implements IDisposable

    ' The restaurant's code on the online-ordering server: empresa.codigo_cliente_vali, 9 digits.
    Private Const Loja = "000000123"

    Public Sub New()
        Env.Prepare()
        Env.FreshDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Fechar_Telas()
    End Sub

    ' A company that sells online: the menu opens the online-ordering server (ConexaoK) at its load.
    Private Function Menu_com_Venda_Online() As frm_menu
        Shell("mariadb -uroot -proot -e 'DROP DATABASE IF EXISTS evrevo_evrevo; DROP DATABASE IF EXISTS welriza_welriza' && mariadb -uroot -proot < '" &
              Path.Combine(Env.RepoRoot, "stubs", "OnlineOrdering", "OnlineOrdering.sql") & "'")
        Env.Sql("update empresa set usa_welriza = 'Sim', welriza_habilitado = '1', codigo_cliente_vali = '" & Loja & "'")
        Return Menu_do_Master()
    End Function

    Private Sub Shell(ByVal comando As String)
        Dim p = Process.Start(New ProcessStartInfo("bash", "-c """ & comando & """") With {.UseShellExecute = False})
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
    End Sub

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

    ' Two products, one with a recipe of the other, published online with its photo (FTP stand-in);
    ' the product read back shows its fiscal and online settings.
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
        produto.bt_salvar.PerformClick()

        produto.txt_id_codigo.Text = "2"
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

        Assert.Equal(1, Dialogs.Shown.Count)
        Assert.Equal("000001	PAO	000001	0.50	1.00	0	Nao" & vbLf & "000002	X-BURGUER	000001	8.00	12.00	5	Sim",
                     Env.Sql("select id_produto, descricao, id_familia, valor_custo, valor_venda, estoque_minimo, no_welriza from produto order by id_produto"))
        Assert.Equal("21069090	500	01	Sim	Sim	xburguer.jpg",
                     Env.Sql("select ncm, id_st, classificacao_fiscal_ipi, maior_preco, venda_pausada_welriza, imagem from produto where id_produto = '000002'"))
        Assert.Equal("000002	000001	2	1.00", Env.Sql("select id_produto, id_produto_comp, quantidade, valor_total from composicao_produto"))
        Assert.Equal(Loja & "	000002	X-BURGUER	12.00	xburguer.jpg	S	Sim",
                     Env.Sql("select id_restaurante, id_produto, nome_produto, valor_produto, foto_produto, venda_pausada_produto, maior_preco from evrevo_evrevo.produto"))
        Assert.Equal(File.ReadAllBytes("c:/MidaLin/mesa.jpg"), File.ReadAllBytes("ftp/produtos/" & Loja & "/xburguer.jpg"))
    End Sub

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
