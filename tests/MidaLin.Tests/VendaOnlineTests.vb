Imports System.IO
Imports Xunit
Imports MidaLin

' The online-ordering menu (shown when empresa.usa_welriza is 'Sim'): its configuration, the
' online sales and ratings searches and the products on the platform, against the online-ordering
' replacement (stubs/OnlineOrdering) that the menu opens as ConexaoK.
Public Class VendaOnlineTests
    Inherits TelaFiscal

    ' codigo_cliente_vali padded to 9 digits is the restaurant's id on the platform (vCodigoEmpresa).
    Private Const Loja As String = "000000042"

    ''' <summary>
    ''' Each test rebuilds both platform databases and then switches the platform on in empresa.
    ''' Both are dropped first so that the stub script always loads into empty databases. Waiting
    ''' for mariadb to exit makes them exist before any test runs SQL against them.
    ''' </summary>
    Public Sub New()
        Dim p = Process.Start(New ProcessStartInfo("bash", "-c ""mariadb -uroot -proot -e 'DROP DATABASE IF EXISTS evrevo_evrevo; DROP DATABASE IF EXISTS welriza_welriza' && mariadb -uroot -proot < '" &
                              Path.Combine(Env.RepoRoot, "stubs", "OnlineOrdering", "OnlineOrdering.sql") & "'""") With {.UseShellExecute = False})
        p.WaitForExit()
        ' adicionar_taxa_preco '0' is what the configuration screen later shows as "Nao".
        Env.Sql("update empresa set usa_welriza = 'Sim', welriza_habilitado = '1', codigo_cliente_vali = '42', adicionar_taxa_preco = '0'")
    End Sub

    ''' <summary>
    ''' Adds one online order to evrevo_evrevo.delivery_a. data goes in unquoted as a SQL
    ''' expression, such as "curdate() - interval 40 day". subtotal and taxa go in as number
    ''' literals, and the database sums them into total_pedido, so "100" and "5" give 105. uuid()
    ''' gives each order its own chave_unica. loja defaults to this restaurant; another id makes an
    ''' order that belongs elsewhere.
    ''' </summary>
    Private Shared Sub Pedido(data As String, cliente As String, origem As String, statusPedido As String, pagamento As String, subtotal As String, taxa As String, Optional nota As String = "", Optional loja As String = Loja)
        Env.Sql("insert into evrevo_evrevo.delivery_a(id_restaurante, data_emissao, nome_cliente, origem_pedido, status_pedido, status_pagamento, subtotal_pedido, valor_taxa_entrega, total_pedido, chave_unica, nota, avaliacao) values ('" &
                loja & "', " & data & ", '" & cliente & "', '" & origem & "', '" & statusPedido & "', '" & pagamento & "', " & subtotal & ", " & taxa & ", " & subtotal & " + " & taxa & ", uuid(), '" & nota & "', 'comentario de " & cliente & "')")
    End Sub

    <Fact>
    Public Sub Configuracao_grava_o_uso_e_a_taxa_e_os_tipos_de_cartao_vao_para_a_plataforma()
        Dim menu = Menu_do_Master()
        Assert.True(menu.WelrizaToolStripMenuItem.Visible)
        menu.cadConfigWelriza.PerformClick()
        Dim config = Forms.frm_cad_config_welriza
        Assert.Equal("Sim", config.cmb_usa_welriza.Text)
        Assert.Equal("Nao", config.cmb_adicionar_taxa_preco.Text)

        config.bt_tipo_cartao.PerformClick()
        Dim cartao = Forms.frm_cad_tipo_cartao
        ' Saving with the description still empty only gives the warning.
        cartao.bt_salvar.PerformClick()
        Assert.Equal({"Informe a descrição do tipo de cartão."}, Dialogs.Shown)
        cartao.txt_descricao.Text = "VISA CREDITO"
        cartao.bt_salvar.PerformClick()
        cartao.txt_descricao.Text = "ELO DEBITO"
        cartao.bt_salvar.PerformClick()
        ' Both card types are stored under the padded restaurant id and sorted by description, so
        ' ELO DEBITO comes first.
        Assert.Equal(Loja & vbTab & "ELO DEBITO" & vbLf & Loja & vbTab & "VISA CREDITO",
                     Env.Sql("select id_restaurante, descricao_tp_cartao from evrevo_evrevo.tp_cartao order by 2"))

        ' The combo's "Sim" is stored in empresa as '1', while usa_welriza keeps its text 'Sim'.
        config.cmb_adicionar_taxa_preco.Text = "Sim"
        config.bt_salvar.PerformClick()
        Assert.Equal("Sim" & vbTab & "1", Env.Sql("select usa_welriza, adicionar_taxa_preco from empresa"))
        Assert.False(config.Visible)
    End Sub

    <Fact>
    Public Sub Configuracao_com_a_plataforma_nao_liberada_recebe_o_aviso_do_programa()
        ' With the platform not released, the menu item only shows the warning and opens no
        ' screen.
        Env.Sql("update empresa set welriza_habilitado = '0'")

        Menu_do_Master().cadConfigWelriza.PerformClick()

        Assert.Equal({"Evrevo ainda se encontra bloqueado. Por favor, entre em contato com a Nexo Informática"}, Dialogs.Shown)
        Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(f) TypeOf f Is frm_cad_config_welriza))
    End Sub

    <Fact>
    Public Sub Pesquisa_de_vendas_soma_os_pedidos_do_periodo_por_origem_e_forma_de_pagamento()
        Pedido("curdate()", "Ana", "welriza", "4", "0", "100", "5")
        Pedido("curdate()", "Bruno", "welriza", "4", "2", "50", "0")
        ' Of these orders, only Ana and Bruno match the welriza search. Caio has the wrong status,
        ' Eva another restaurant, Fabio a date before the 7-day start set below, and Davi another
        ' origin.
        Pedido("curdate()", "Caio", "welriza", "1", "0", "70", "0")            ' status 1: not listed
        Pedido("curdate()", "Davi", "link", "4", "1", "30", "3")
        Pedido("curdate()", "Eva", "welriza", "4", "0", "80", "0", loja:="000000099")
        Pedido("curdate() - interval 40 day", "Fabio", "welriza", "4", "0", "90", "0")

        Menu_do_Master().PesqVendaWelriza.PerformClick()
        Dim pesquisa = Forms.frm_pesq_venda_welriza
        pesquisa.dt_data_inicial.Value = Today.AddDays(-7)
        ' An empty origin is refused before any query runs.
        pesquisa.cmb_origem_venda.Text = ""
        pesquisa.bt_pesquisar.PerformClick()
        Assert.Equal({"Escolha um tipo de consulta."}, Dialogs.Shown)

        pesquisa.cmb_origem_venda.Text = "welriza"
        pesquisa.bt_pesquisar.PerformClick()
        Assert.Equal({"Ana", "Bruno"}, pesquisa.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)).OrderBy(Function(n) n))
        ' Subtotal 100 + 50 = 150, total 105 + 50 = 155, and 6% of 150 = 9. The net 141 is 150
        ' minus those 9.
        Assert.Equal(150.0, CDbl(pesquisa.lbl_sub_total_k.Text))
        Assert.Equal(155.0, CDbl(pesquisa.lbl_Total_K.Text))
        Assert.Equal(141.0, CDbl(pesquisa.lbl_Total_Liquido_K.Text))
        Assert.Equal(9.0, CDbl(pesquisa.lbl_seis_porcento.Text))
        ' Ana's 105 has payment status 0 and counts as cash. Bruno's 50 has status 2 and counts as
        ' online.
        Assert.Equal(105.0, CDbl(pesquisa.lbl_total_dinheiro.Text))
        Assert.Equal(50.0, CDbl(pesquisa.lbl_total_online.Text))

        pesquisa.cmb_origem_venda.Text = "link"
        pesquisa.bt_pesquisar.PerformClick()
        Assert.Equal({"Davi"}, pesquisa.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        ' Davi's 30 + 3 = 33 has payment status 1 and counts as card. The 6% share stays 0 for the
        ' link origin.
        Assert.Equal(33.0, CDbl(pesquisa.lbl_total_cartao.Text))
        Assert.Equal(0.0, CDbl(pesquisa.lbl_seis_porcento.Text))
    End Sub

    <Fact>
    Public Sub Pesquisa_de_avaliacoes_conta_as_notas_dos_pedidos_entregues()
        ' Only status 5 counts, and Caio's link order is counted too. The notes 5, 4, 5 give two
        ' fives, one four, no ones and a total of 3.
        Pedido("curdate()", "Ana", "welriza", "5", "0", "10", "0", "5")
        Pedido("curdate()", "Bruno", "welriza", "5", "0", "10", "0", "4")
        Pedido("curdate()", "Caio", "link", "5", "0", "10", "0", "5")
        Pedido("curdate()", "Davi", "welriza", "4", "0", "10", "0", "1")       ' not delivered: not counted

        Menu_do_Master().submenu_pesq_avaliacao_welriza.PerformClick()
        Dim avaliacao = Forms.frm_pesq_avaliacao
        avaliacao.bt_pesquisar.PerformClick()

        Assert.Equal(3, avaliacao.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal({"2", "1", "0", "3"}, {avaliacao.lbl_cinco.Text, avaliacao.lbl_quatro.Text, avaliacao.lbl_uma.Text, avaliacao.lbl_total.Text})
    End Sub

    ' The cashier closes an online order on the platform under its other name (welriza_welriza):
    ' the ratings list it as delivered, and Pesquisa Venda, reached through that name now, still lists both.
    <Fact>
    Public Sub Pedido_online_fechado_no_caixa_aparece_nas_avaliacoes_e_nas_vendas()
        Pedido("curdate()", "Ana", "welriza", "4", "0", "116.40", "5", "5")
        Pedido("curdate()", "Bruno", "welriza", "5", "0", "13.50", "0", "4")
        ' The cashier's delivery row shares Ana's chave_unica, and her phone number serves as the
        ' comanda reference.
        Env.Sql("insert into delivery(telefone, nome_cliente, pago, valor_taxa, chave_unica) select '11999990000', 'Ana', 'Nao', 5, chave_unica from evrevo_evrevo.delivery_a where nome_cliente = 'Ana'")
        Env.Sql("insert into produto(id_produto, descricao, valor_venda, um, quantidade_estoque) values ('000001', 'Pizza', 116.40, 'UN', 10)")
        ' One 116.40 item is open on that comanda. With Ana's 5 fee it adds up to the 121,40 paid
        ' in cash below.
        Env.Sql("insert into comanda_b_temp(id_referencia, pago, baixa_estoque, quantidade, id_produto, descricao_produto, valor_unitario, valor_total) values ('11999990000', 'Nao', 'Nao', 1, '000001', 'Pizza', 116.40, 116.40)")
        Env.Sql("insert into usuario(id_usuario, nome, senha, acesso_sistema) values ('ANA', 'Ana', '123', 'Sim')")
        ' ANA may open the cashier, so her login at bt_abrir opens it.
        Env.Sql("insert into permissao(id_usuario, abre_caixa) values ('ANA', '1')")

        Dim menu = Menu_do_Master()
        ' The release-code screen is closed. Every other modal screen is answered as an input box
        ' with 50,00.
        Dialogs.OnForm = Sub(f) If TypeOf f Is frm_x_codigo_liberacao Then f.Close() Else Responder(f, "50,00")
        menu.bt_caixa.PerformClick()
        Dim caixa = Forms.frm_cad_caixa
        caixa.cmb_turno.Text = "NOITE"
        caixa.txt_usuario.Text = "ANA"
        caixa.txt_senha.Text = "123"
        caixa.bt_abrir.PerformClick()
        Digitar(caixa.txt_comanda, "11999990000")
        Digitar(caixa.txt_valor_dinheiro, "121,40")
        caixa.bt_fechar_mesa.PerformClick()

        menu.submenu_pesq_avaliacao_welriza.PerformClick()
        Forms.frm_pesq_avaliacao.bt_pesquisar.PerformClick()
        ' After the close, Ana's note 5 joins Bruno's note 4, so the ratings show one five, one
        ' four and a total of 2.
        Assert.Equal({"1", "1", "2"}, {Forms.frm_pesq_avaliacao.lbl_cinco.Text, Forms.frm_pesq_avaliacao.lbl_quatro.Text, Forms.frm_pesq_avaliacao.lbl_total.Text})
        menu.PesqVendaWelriza.PerformClick()
        Dim pesquisa = Forms.frm_pesq_venda_welriza
        pesquisa.cmb_origem_venda.Text = "welriza"
        pesquisa.bt_pesquisar.PerformClick()
        ' Both orders stay listed after the cashier has closed Ana's.
        Assert.Equal({"Ana", "Bruno"}, Coluna(pesquisa.dbg_pesquisa, 1).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub Produtos_na_plataforma_lista_os_do_restaurante_que_comecam_pelo_nome_digitado()
        ' Of this restaurant's products, only PIZZA starts with "P". TORTA belongs to restaurant
        ' 000000099.
        Env.Sql("insert into evrevo_evrevo.produto(id_restaurante, id_produto, nome_produto, valor_produto, valor_produto_link, venda_pausada_produto) values " &
                "('" & Loja & "', '000001', 'AGUA', 4, 4.5, 'Nao'), ('" & Loja & "', '000002', 'PIZZA', 50, 55, 'Sim'), ('" & Loja & "', '000003', 'SUCO', 8, 9, 'Nao'), ('000000099', '000004', 'TORTA', 20, 20, 'Nao')")

        Menu_do_Master().CadProdutoToolStripMenuItem.PerformClick()
        ' The product screen is switched to TabPage5 before Button13 is clicked to open the
        ' platform product search.
        Forms.frm_cad_produto.TabControl1.SelectedTab = Forms.frm_cad_produto.TabPage5
        Forms.frm_cad_produto.Button13.PerformClick()
        Dim online = Forms.frm_pesq_prod_welriza
        online.txt_pesquisa_produto.Text = "P"
        online.bt_pesquisar_familia.PerformClick()

        Dim linhas = online.dbg_pesq_produto.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
        Assert.Equal({"PIZZA"}, linhas.Select(Function(r) CStr(r.Cells(1).Value)))
        ' Column 3 shows valor_produto_link (55), not valor_produto (50). Column 4 is the
        ' paused-sale flag.
        Assert.Equal(55.0, CDbl(linhas(0).Cells(3).Value))
        Assert.Equal("Sim", linhas(0).Cells(4).Value)
    End Sub
End Class
