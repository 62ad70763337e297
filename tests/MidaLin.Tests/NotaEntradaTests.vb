Imports Xunit
Imports MidaLin

' Purchase invoices (Fiscal menu): entry with items and instalments, which raises stock and
' last cost and opens the payables; deleting one; the search with its items.
Public Class NotaEntradaTests
    Inherits TelaFiscal

    Public Sub New()
        Env.Sql("insert into fornecedor(id_fornecedor, razao_social) values ('000001', 'Distribuidora Alfa'), ('000002', 'Bebidas Beta')")
        Env.Sql("insert into produto(id_produto, descricao, um, codigo_barras, valor_base, quantidade_estoque) values " &
                "('000001', 'ARROZ 5KG', 'UN', '7890001', 2.50, 10), ('000002', 'FEIJAO 1KG', 'UN', '7890002', 4.00, 0)")
        Env.Sql("insert into cfop(id_cfop, descricao_cfop) values ('1102', 'Compra para comercialização')")
    End Sub

    ' Lança um item como o usuário: código do produto, descrição, quantidade e valor, e "Gravar item".
    Private Shared Sub Lancar_Item(nota As frm_cad_nf_entrada, codigo As String, quantidade As String, valor As String)
        Digitar(nota.txt_cod_prod, codigo)
        Sair(nota.cmb_descricao_produto)
        Digitar(nota.txt_quantidade, quantidade)
        Digitar(nota.txt_vlr_unitario, valor)
        nota.Button1.PerformClick()
    End Sub

    Private Shared Sub Lancar_Parcela(nota As frm_cad_nf_entrada, parcela As String, valor As String, vencimento As Date)
        nota.tab_controle.SelectedTab = nota.TabPage3
        Digitar(nota.txt_parcela, parcela)
        Digitar(nota.txt_valor_titulo, valor)
        nota.dt_data_vencimento_titulo.Value = vencimento
        nota.Button2.PerformClick()
    End Sub

    ' A nota 123 da Distribuidora Alfa com dois produtos (10 x 2,50 e 5 x 4,20 = 46,00) em duas parcelas.
    Private Shared Function Lancar_Nota() As frm_cad_nf_entrada
        Menu_do_Master().NotaFiscalEletronicaENTRADAToolStripMenuItem.PerformClick()
        Dim nota = Forms.frm_cad_nf_entrada
        nota.cmb_cfop.Text = "1102"
        Digitar(nota.txt_n_nota_fiscal, "123")
        Digitar(nota.cmb_fornecedor, "Distribuidora Alfa")
        Lancar_Item(nota, "1", "10", "2,50")
        Lancar_Item(nota, "2", "5", "4,20")
        Lancar_Parcela(nota, "1", "20", New Date(2031, 1, 10))
        Lancar_Parcela(nota, "2", "26", New Date(2031, 2, 10))
        Return nota
    End Function

    <Fact>
    Public Sub Nota_de_entrada_com_itens_e_parcelas_sobe_estoque_custo_e_contas_a_pagar()
        Env.Sql("insert into usuario(id_usuario, nome) values ('ANA', 'Ana Souza')")
        Dim nota = Lancar_Nota()
        nota.tab_controle.SelectedTab = nota.TabPage2
        Digitar(nota.cmb_nome_usuario, "Ana Souza")

        Assert.Equal("ANA", nota.txt_id_usuario.Text)
        Assert.Equal("000000123", nota.txt_n_nota_fiscal.Text)
        Assert.Equal("000001", nota.txt_fornecedor.Text)
        Assert.Equal(2, nota.dbg_produtos.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal(46.0, CDbl(nota.txt_valor_total_nota.Text))
        ' O segundo valor difere do custo do cadastro: o programa avisa.
        Assert.Contains("O valor que esta sendo lançado é  MAIOR do que o VALOR DE CUSTO informado no CADASTRO DO PRODUTO.", Dialogs.Shown)

        ' F2 saves from any field (the form previews its keys).
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(nota, {New KeyEventArgs(Keys.F2)})

        Assert.Equal("000000123" & vbTab & "Distribuidora Alfa" & vbTab & "46.00" & vbTab & "1102" & vbTab & "ANA",
                     Env.Sql("select numero_nf, razao_social, valor_total_nota, id_cfop, id_recebedor from nf_compra_a"))
        Assert.Equal("000000123" & vbTab & "001" & vbTab & "20.00" & vbTab & "2031-01-10" & vbTab & "Aberto" & vbLf &
                     "000000123" & vbTab & "002" & vbTab & "26.00" & vbTab & "2031-02-10" & vbTab & "Aberto",
                     Env.Sql("select id_titulo, id_parcela, valor_total, data_vencimento, status from contas_pagar where id_fornecedor = '000001' order by id_parcela"))
        Assert.Equal("000001" & vbTab & "20" & vbTab & "2.50" & vbTab & "000001" & vbLf & "000002" & vbTab & "5" & vbTab & "4.20" & vbTab & "000001",
                     Env.Sql("select id_produto, quantidade_estoque, valor_ultima_compra, ultimo_fornecedor from produto order by id_produto"))
        Assert.Equal("000001" & vbTab & "10" & vbTab & "NFENTR" & vbLf & "000002" & vbTab & "5" & vbTab & "NFENTR",
                     Env.Sql("select id_produto, quantidade, tipo_movimento from kardex order by id_produto"))
        ' The form is emptied for the next invoice.
        Assert.Equal("", nota.txt_n_nota_fiscal.Text)
    End Sub

    ' An error on a later item (its product has no stock figure) stops the save with the error.
    <Fact>
    Public Sub Erro_num_item_seguinte_para_a_gravacao()
        Dim nota = Lancar_Nota()
        Env.Sql("update produto set quantidade_estoque = null where id_produto = '000002'")
        Assert.Throws(Of InvalidCastException)(Sub() nota.bt_salvar.PerformClick())
    End Sub

    <Fact>
    Public Sub Nota_sem_fornecedor_parcela_vazia_e_nota_repetida_recebem_a_mensagem_do_programa()
        Menu_do_Master().NotaFiscalEletronicaENTRADAToolStripMenuItem.PerformClick()
        Dim nota = Forms.frm_cad_nf_entrada
        Digitar(nota.txt_n_nota_fiscal, "77")
        Lancar_Item(nota, "1", "1", "2,50")
        nota.tab_controle.SelectedTab = nota.TabPage3
        nota.Button2.PerformClick()
        Assert.Equal({"Informe o fornecedor.", "Parcela inválida."}, Dialogs.Shown)
        Assert.Equal("0", Env.Sql("select count(*) from nf_compra_b"))
        Fechar_Telas()

        Lancar_Nota().bt_salvar.PerformClick()
        Dim nota2 = Forms.frm_cad_nf_entrada
        Dialogs.Shown.Clear()
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        Digitar(nota2.txt_n_nota_fiscal, "123")
        Digitar(nota2.cmb_fornecedor, "Distribuidora Alfa")
        Assert.Equal({"Existe uma nota fiscal ja lançada para esse fornecedor. Deseja visualizar?"}, Dialogs.Shown)
        Assert.Equal(46.0, CDbl(nota2.txt_valor_total_nota.Text))
        Assert.False(nota2.bt_salvar.Enabled)
    End Sub

    ' Os totais da nota: base do ICMS = soma dos itens; total = base + ICMS ST + frete + seguro + outras
    ' despesas + IPI - desconto; excluir um item (duplo clique) refaz a soma dos itens (o IPI volta à soma
    ' dos itens; frete, seguro, despesas e desconto ficam).
    <Fact>
    Public Sub Total_da_nota_soma_frete_seguro_despesas_e_ipi_menos_desconto_e_refaz_ao_excluir_item()
        Dim nota = Lancar_Nota()
        Digitar(nota.txt_valor_frete, "5")
        Digitar(nota.txt_valor_seguro, "1,5")
        Digitar(nota.txt_outras_despesas, "0,5")
        Digitar(nota.txt_valor_total_ipi, "2")
        Digitar(nota.txt_valor_desconto, "3")
        Assert.Equal(46.0, CDbl(nota.txt_base_calculo_icms.Text))
        Assert.Equal(52.0, CDbl(nota.txt_valor_total_nota.Text))

        Clicar_Duas_Vezes(nota.dbg_produtos, 1, 0)
        Assert.Equal(25.0, CDbl(nota.txt_valor_total_nota.Text))
        Assert.Equal("000002", Env.Sql("select id_produto from nf_compra_b"))

        Dialogs.Shown.Clear()
        Digitar(nota.cmb_nome_usuario, "Ninguem")
        Assert.Equal({"Registro não encontrado."}, Dialogs.Shown)
    End Sub

    ' The ledger gets a row per item on saving and on deleting: the product's description, its stock
    ' before and after, the quantity and the item's unit cost.
    <Fact>
    Public Sub Excluir_nota_de_entrada_apaga_a_nota_suas_contas_e_devolve_o_estoque()
        Lancar_Nota().bt_salvar.PerformClick()
        Dim nota = Forms.frm_cad_nf_entrada
        nota.bt_excluir.PerformClick()
        Dim excluir = Forms.frm_cad_excluir_nf_entrada
        Dialogs.Shown.Clear()
        excluir.bt_excluir.PerformClick()
        Assert.Equal({"Escolha o fornecedor."}, Dialogs.Shown)

        Digitar(excluir.cmb_fornecedor, "Distribuidora Alfa")
        Digitar(excluir.txt_n_nota, "123")
        excluir.bt_excluir.PerformClick()

        Assert.Equal("0" & vbTab & "0" & vbTab & "0", Env.Sql("select (select count(*) from nf_compra_a), (select count(*) from nf_compra_b), (select count(*) from contas_pagar)"))
        Assert.Equal("000001" & vbTab & "10" & vbLf & "000002" & vbTab & "0", Env.Sql("select id_produto, quantidade_estoque from produto order by id_produto"))
        Assert.Equal("NFENTR	000001	ARROZ 5KG	10	10	20	2.50" & vbLf & "NFENTR	000002	FEIJAO 1KG	0	5	5	4.20" & vbLf &
                     "EXNFENTR	000001	ARROZ 5KG	20	10	10	2.50" & vbLf & "EXNFENTR	000002	FEIJAO 1KG	5	5	0	4.20",
                     Env.Sql("select tipo_movimento, id_produto, descricao_produto, estoque_anterior, quantidade, estoque_atual, valor_unitario from kardex order by tipo_movimento desc, id_produto"))
    End Sub

    ' A supplier name that matches no supplier, typed over the one chosen before, leaves no supplier:
    ' the delete asks for one and the earlier supplier's note stays.
    <Fact>
    Public Sub Excluir_nota_com_fornecedor_inexistente_nao_apaga_a_nota_do_fornecedor_anterior()
        Lancar_Nota().bt_salvar.PerformClick()
        Forms.frm_cad_nf_entrada.bt_excluir.PerformClick()
        Dim excluir = Forms.frm_cad_excluir_nf_entrada
        Digitar(excluir.txt_n_nota, "123")
        Digitar(excluir.cmb_fornecedor, "Distribuidora Alfa")
        ' Leaving the name that matches none, whose message puts the focus back in the box.
        excluir.cmb_fornecedor.Text = "Distribuidora Gama"
        Dialogs.Shown.Clear()
        Gestos.Sair(excluir.cmb_fornecedor)
        excluir.bt_excluir.PerformClick()
        ' Limpar empties the box, which would otherwise give its message again as the screen closes.
        excluir.bt_limpar.PerformClick()

        Assert.Contains("Escolha o fornecedor.", Dialogs.Shown)
        Assert.Equal("1" & vbTab & "2" & vbTab & "2", Env.Sql("select (select count(*) from nf_compra_a), (select count(*) from nf_compra_b), (select count(*) from contas_pagar)"))
    End Sub

    ' Estoque > Pesquisa Kardex lists the invoice's items on the day it was saved, with their unit cost.
    <Fact>
    Public Sub Pesquisa_kardex_lista_os_itens_da_nota_de_entrada()
        Lancar_Nota().bt_salvar.PerformClick()
        Forms.frm_menu.PesquisaKardexToolStripMenuItem.PerformClick()
        Dim kardex = Forms.frm_pesq_kardex
        kardex.cmb_status.Text = "Todos"
        kardex.bt_pesquisar.PerformClick()

        Assert.Equal({"ARROZ 5KG", "FEIJAO 1KG"}, Coluna(kardex.dbg_kardex, 1))
        Assert.Equal({"2,50", "4,20"}, Coluna(kardex.dbg_kardex, 5))
    End Sub

    <Fact>
    Public Sub Pesquisa_de_nota_de_entrada_lista_as_notas_do_periodo_e_os_itens_de_cada_uma()
        Lancar_Nota().bt_salvar.PerformClick()
        Env.Sql("insert into nf_compra_a(numero_nf, id_fornecedor, razao_social, data_lancamento, data_emissao, valor_total_nota) values ('000000900', '000002', 'Bebidas Beta', curdate(), curdate(), 12.5)")
        Fechar_Telas()

        Menu_do_Master().PesquisaNotaFiscalEntradaToolStripMenuItem.PerformClick()
        Dim pesquisa = Forms.frm_pesq_nf_entrada
        pesquisa.cmb_fornecedor_inicial.Text = "Bebidas Beta"
        pesquisa.cmb_fornecedor_final.Text = "Distribuidora Alfa"
        pesquisa.bt_pesquisar.PerformClick()

        Dim linhas = pesquisa.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
        Assert.Equal({"000000123", "000000900"}, linhas.Select(Function(r) CStr(r.Cells(2).Value)).OrderBy(Function(n) n))
        Assert.Equal(58.5, CDbl(pesquisa.lbl_total.Text))

        Dim linha = linhas.First(Function(r) CStr(r.Cells(2).Value) = "000000123")
        Clicar_Duas_Vezes(pesquisa.dbg_pesquisa, 2, linha.Index)
        Dim itens = Forms.frm_pesq_nf_entrada_produto.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow)
        Assert.Equal({"ARROZ 5KG", "FEIJAO 1KG"}, itens.Select(Function(r) CStr(r.Cells(1).Value)).OrderBy(Function(n) n))

        pesquisa.bt_imprimir.PerformClick()
        Assert.Contains("'Bebidas Beta'", Forms.frm_pesq_nf_entrada_produto_mostra.rel_nf_entrada1.RecordSelectionFormula)
    End Sub
End Class
