<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_menu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ParâmetrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadEmpresaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadUsuarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadMesaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadBairroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SairDoSistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EstoqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadFamiliaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadAvulsoEstoqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelPreçoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelEstoqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelEstoqueMinXMáxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeFichaTécnicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaKardexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaMovimentoProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasÀReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadManContasÀReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cad_baixa_contas_receber = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelTitulosVencerEVencidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasÀPagarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadFornecedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadManContasÀPagarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SM_Baixa_Varios_Titulos_CP = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelFornecedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelTítulosÀVencerEVencidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComercialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesqGerencialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApuraçãoCaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelVendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelProdutosVendidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelAtendGarçomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesqItensExcluidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesqResumoEProdutosVendidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesqLogToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_pesq_cartao = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaComparaçãoDePeríodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaEntregasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovimentoDeDepesasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaProdutosCompradosPorClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Pesq_Ult_Pedido = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelarVendaEfetuadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FiscalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FerramentasDoCupomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesqRelCupomFiscal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.NotaFiscalEletrônicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotaFiscalEletronicaENTRADAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaNotaFiscalEntradaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WelrizaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cadConfigWelriza = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesqVendaWelriza = New System.Windows.Forms.ToolStripMenuItem()
        Me.submenu_pesq_avaliacao_welriza = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IbossToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtualizarSistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcessoRemotoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FazerBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AbrirGerenciadoDeImpressãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.bt_caixa = New System.Windows.Forms.ToolStripButton()
        Me.bt_entrega = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.bt_liberar_comanda_diaria = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.tool_bilhete = New System.Windows.Forms.ToolStripButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_vencimento_sistema = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParâmetrosToolStripMenuItem, Me.EstoqueToolStripMenuItem, Me.ContasÀReceberToolStripMenuItem, Me.ContasÀPagarToolStripMenuItem, Me.ComercialToolStripMenuItem, Me.FiscalToolStripMenuItem, Me.WelrizaToolStripMenuItem, Me.SobreToolStripMenuItem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(1360, 25)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ParâmetrosToolStripMenuItem
        '
        Me.ParâmetrosToolStripMenuItem.CheckOnClick = True
        Me.ParâmetrosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadEmpresaToolStripMenuItem, Me.CadUsuarioToolStripMenuItem, Me.CadMesaToolStripMenuItem, Me.CadBairroToolStripMenuItem, Me.ToolStripSeparator3, Me.SairDoSistemaToolStripMenuItem})
        Me.ParâmetrosToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ParâmetrosToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ParâmetrosToolStripMenuItem.Name = "ParâmetrosToolStripMenuItem"
        Me.ParâmetrosToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.ParâmetrosToolStripMenuItem.Text = "Parâmetros"
        '
        'CadEmpresaToolStripMenuItem
        '
        Me.CadEmpresaToolStripMenuItem.Name = "CadEmpresaToolStripMenuItem"
        Me.CadEmpresaToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.CadEmpresaToolStripMenuItem.Text = "Cadastro da Empresa"
        '
        'CadUsuarioToolStripMenuItem
        '
        Me.CadUsuarioToolStripMenuItem.Name = "CadUsuarioToolStripMenuItem"
        Me.CadUsuarioToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.CadUsuarioToolStripMenuItem.Text = "Cadastro de Usuario"
        '
        'CadMesaToolStripMenuItem
        '
        Me.CadMesaToolStripMenuItem.Name = "CadMesaToolStripMenuItem"
        Me.CadMesaToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.CadMesaToolStripMenuItem.Text = "Cadastro de Mesa / Comandas"
        '
        'CadBairroToolStripMenuItem
        '
        Me.CadBairroToolStripMenuItem.Name = "CadBairroToolStripMenuItem"
        Me.CadBairroToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.CadBairroToolStripMenuItem.Text = "Cadastro de Bairro"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(265, 6)
        '
        'SairDoSistemaToolStripMenuItem
        '
        Me.SairDoSistemaToolStripMenuItem.Name = "SairDoSistemaToolStripMenuItem"
        Me.SairDoSistemaToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.SairDoSistemaToolStripMenuItem.Text = "Sair do Sistema"
        '
        'EstoqueToolStripMenuItem
        '
        Me.EstoqueToolStripMenuItem.Checked = True
        Me.EstoqueToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EstoqueToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadFamiliaToolStripMenuItem, Me.CadProdutoToolStripMenuItem, Me.CadAvulsoEstoqueToolStripMenuItem, Me.RelPreçoToolStripMenuItem, Me.RelEstoqueToolStripMenuItem, Me.RelEstoqueMinXMáxToolStripMenuItem, Me.RelaçãoDeFichaTécnicaToolStripMenuItem, Me.PesquisaKardexToolStripMenuItem, Me.PesquisaMovimentoProdutoToolStripMenuItem})
        Me.EstoqueToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstoqueToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.EstoqueToolStripMenuItem.Name = "EstoqueToolStripMenuItem"
        Me.EstoqueToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.EstoqueToolStripMenuItem.Text = "Estoque"
        '
        'CadFamiliaToolStripMenuItem
        '
        Me.CadFamiliaToolStripMenuItem.Name = "CadFamiliaToolStripMenuItem"
        Me.CadFamiliaToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.CadFamiliaToolStripMenuItem.Text = "Cadastro de Grupo de Produtos"
        '
        'CadProdutoToolStripMenuItem
        '
        Me.CadProdutoToolStripMenuItem.Name = "CadProdutoToolStripMenuItem"
        Me.CadProdutoToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.CadProdutoToolStripMenuItem.Text = "Cadastro de Produto"
        '
        'CadAvulsoEstoqueToolStripMenuItem
        '
        Me.CadAvulsoEstoqueToolStripMenuItem.Name = "CadAvulsoEstoqueToolStripMenuItem"
        Me.CadAvulsoEstoqueToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.CadAvulsoEstoqueToolStripMenuItem.Text = "Cadastro de Estoque"
        '
        'RelPreçoToolStripMenuItem
        '
        Me.RelPreçoToolStripMenuItem.Name = "RelPreçoToolStripMenuItem"
        Me.RelPreçoToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.RelPreçoToolStripMenuItem.Text = "Relação de Preço"
        '
        'RelEstoqueToolStripMenuItem
        '
        Me.RelEstoqueToolStripMenuItem.Name = "RelEstoqueToolStripMenuItem"
        Me.RelEstoqueToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.RelEstoqueToolStripMenuItem.Text = "Relação de Estoque"
        '
        'RelEstoqueMinXMáxToolStripMenuItem
        '
        Me.RelEstoqueMinXMáxToolStripMenuItem.Name = "RelEstoqueMinXMáxToolStripMenuItem"
        Me.RelEstoqueMinXMáxToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.RelEstoqueMinXMáxToolStripMenuItem.Text = "Relação de Estoque Min x Máx"
        '
        'RelaçãoDeFichaTécnicaToolStripMenuItem
        '
        Me.RelaçãoDeFichaTécnicaToolStripMenuItem.Name = "RelaçãoDeFichaTécnicaToolStripMenuItem"
        Me.RelaçãoDeFichaTécnicaToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.RelaçãoDeFichaTécnicaToolStripMenuItem.Text = "Relação de Ficha Técnica"
        '
        'PesquisaKardexToolStripMenuItem
        '
        Me.PesquisaKardexToolStripMenuItem.Name = "PesquisaKardexToolStripMenuItem"
        Me.PesquisaKardexToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.PesquisaKardexToolStripMenuItem.Text = "Pesquisa Kardex"
        '
        'PesquisaMovimentoProdutoToolStripMenuItem
        '
        Me.PesquisaMovimentoProdutoToolStripMenuItem.Name = "PesquisaMovimentoProdutoToolStripMenuItem"
        Me.PesquisaMovimentoProdutoToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.PesquisaMovimentoProdutoToolStripMenuItem.Text = "Pesquisa Movimento Produto"
        '
        'ContasÀReceberToolStripMenuItem
        '
        Me.ContasÀReceberToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadClienteToolStripMenuItem, Me.CadManContasÀReceberToolStripMenuItem, Me.cad_baixa_contas_receber, Me.RelClienteToolStripMenuItem, Me.RelTitulosVencerEVencidosToolStripMenuItem})
        Me.ContasÀReceberToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContasÀReceberToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ContasÀReceberToolStripMenuItem.Name = "ContasÀReceberToolStripMenuItem"
        Me.ContasÀReceberToolStripMenuItem.Size = New System.Drawing.Size(132, 20)
        Me.ContasÀReceberToolStripMenuItem.Text = "Contas à Receber"
        '
        'CadClienteToolStripMenuItem
        '
        Me.CadClienteToolStripMenuItem.Name = "CadClienteToolStripMenuItem"
        Me.CadClienteToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.CadClienteToolStripMenuItem.Text = "Cadastro de Cliente"
        '
        'CadManContasÀReceberToolStripMenuItem
        '
        Me.CadManContasÀReceberToolStripMenuItem.Name = "CadManContasÀReceberToolStripMenuItem"
        Me.CadManContasÀReceberToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.CadManContasÀReceberToolStripMenuItem.Text = "Cadastro e Manutenção Contas à Receber"
        '
        'cad_baixa_contas_receber
        '
        Me.cad_baixa_contas_receber.Name = "cad_baixa_contas_receber"
        Me.cad_baixa_contas_receber.Size = New System.Drawing.Size(342, 22)
        Me.cad_baixa_contas_receber.Text = "Baixar Conta de Cliente"
        '
        'RelClienteToolStripMenuItem
        '
        Me.RelClienteToolStripMenuItem.Name = "RelClienteToolStripMenuItem"
        Me.RelClienteToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.RelClienteToolStripMenuItem.Text = "Relação de Cliente"
        '
        'RelTitulosVencerEVencidosToolStripMenuItem
        '
        Me.RelTitulosVencerEVencidosToolStripMenuItem.Name = "RelTitulosVencerEVencidosToolStripMenuItem"
        Me.RelTitulosVencerEVencidosToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.RelTitulosVencerEVencidosToolStripMenuItem.Text = "Relação de Titulos Vencer e Vencidos"
        '
        'ContasÀPagarToolStripMenuItem
        '
        Me.ContasÀPagarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadFornecedorToolStripMenuItem, Me.CadManContasÀPagarToolStripMenuItem, Me.SM_Baixa_Varios_Titulos_CP, Me.RelFornecedorToolStripMenuItem, Me.RelTítulosÀVencerEVencidosToolStripMenuItem})
        Me.ContasÀPagarToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContasÀPagarToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ContasÀPagarToolStripMenuItem.Name = "ContasÀPagarToolStripMenuItem"
        Me.ContasÀPagarToolStripMenuItem.Size = New System.Drawing.Size(117, 20)
        Me.ContasÀPagarToolStripMenuItem.Text = "Contas à Pagar"
        '
        'CadFornecedorToolStripMenuItem
        '
        Me.CadFornecedorToolStripMenuItem.Name = "CadFornecedorToolStripMenuItem"
        Me.CadFornecedorToolStripMenuItem.Size = New System.Drawing.Size(327, 22)
        Me.CadFornecedorToolStripMenuItem.Text = "Cadastro de Fornecedor"
        '
        'CadManContasÀPagarToolStripMenuItem
        '
        Me.CadManContasÀPagarToolStripMenuItem.Name = "CadManContasÀPagarToolStripMenuItem"
        Me.CadManContasÀPagarToolStripMenuItem.Size = New System.Drawing.Size(327, 22)
        Me.CadManContasÀPagarToolStripMenuItem.Text = "Cadastro e Manutenção Contas à Pagar"
        '
        'SM_Baixa_Varios_Titulos_CP
        '
        Me.SM_Baixa_Varios_Titulos_CP.Name = "SM_Baixa_Varios_Titulos_CP"
        Me.SM_Baixa_Varios_Titulos_CP.Size = New System.Drawing.Size(327, 22)
        Me.SM_Baixa_Varios_Titulos_CP.Text = "Baixa Vários Títulos"
        '
        'RelFornecedorToolStripMenuItem
        '
        Me.RelFornecedorToolStripMenuItem.Name = "RelFornecedorToolStripMenuItem"
        Me.RelFornecedorToolStripMenuItem.Size = New System.Drawing.Size(327, 22)
        Me.RelFornecedorToolStripMenuItem.Text = "Relação de Fornecedor"
        '
        'RelTítulosÀVencerEVencidosToolStripMenuItem
        '
        Me.RelTítulosÀVencerEVencidosToolStripMenuItem.Name = "RelTítulosÀVencerEVencidosToolStripMenuItem"
        Me.RelTítulosÀVencerEVencidosToolStripMenuItem.Size = New System.Drawing.Size(327, 22)
        Me.RelTítulosÀVencerEVencidosToolStripMenuItem.Text = "Relação de Títulos à Vencer e Vencidos"
        '
        'ComercialToolStripMenuItem
        '
        Me.ComercialToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PesqGerencialToolStripMenuItem, Me.ApuraçãoCaixaToolStripMenuItem, Me.RelVendasToolStripMenuItem, Me.RelProdutosVendidosToolStripMenuItem, Me.RelAtendGarçomToolStripMenuItem, Me.PesqItensExcluidosToolStripMenuItem, Me.PesqResumoEProdutosVendidosToolStripMenuItem, Me.PesqLogToolStripMenuItem1, Me.menu_pesq_cartao, Me.PesquisaComparaçãoDePeríodoToolStripMenuItem, Me.PesquisaEntregasToolStripMenuItem, Me.MovimentoDeDepesasToolStripMenuItem, Me.PesquisaProdutosCompradosPorClienteToolStripMenuItem, Me.Mnu_Pesq_Ult_Pedido, Me.CancelarVendaEfetuadaToolStripMenuItem})
        Me.ComercialToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComercialToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ComercialToolStripMenuItem.Name = "ComercialToolStripMenuItem"
        Me.ComercialToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.ComercialToolStripMenuItem.Text = "Meu Negócio"
        '
        'PesqGerencialToolStripMenuItem
        '
        Me.PesqGerencialToolStripMenuItem.Name = "PesqGerencialToolStripMenuItem"
        Me.PesqGerencialToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.PesqGerencialToolStripMenuItem.Text = "Pesquisa Gerencial"
        '
        'ApuraçãoCaixaToolStripMenuItem
        '
        Me.ApuraçãoCaixaToolStripMenuItem.Name = "ApuraçãoCaixaToolStripMenuItem"
        Me.ApuraçãoCaixaToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.ApuraçãoCaixaToolStripMenuItem.Text = "Pesquisa Apuração Caixa"
        '
        'RelVendasToolStripMenuItem
        '
        Me.RelVendasToolStripMenuItem.Name = "RelVendasToolStripMenuItem"
        Me.RelVendasToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.RelVendasToolStripMenuItem.Text = "Pesquisa Consumos"
        '
        'RelProdutosVendidosToolStripMenuItem
        '
        Me.RelProdutosVendidosToolStripMenuItem.Name = "RelProdutosVendidosToolStripMenuItem"
        Me.RelProdutosVendidosToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.RelProdutosVendidosToolStripMenuItem.Text = "Relação de Produtos Vendidos"
        Me.RelProdutosVendidosToolStripMenuItem.Visible = False
        '
        'RelAtendGarçomToolStripMenuItem
        '
        Me.RelAtendGarçomToolStripMenuItem.Name = "RelAtendGarçomToolStripMenuItem"
        Me.RelAtendGarçomToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.RelAtendGarçomToolStripMenuItem.Text = "Pesquisa Atendimento do Garçom"
        '
        'PesqItensExcluidosToolStripMenuItem
        '
        Me.PesqItensExcluidosToolStripMenuItem.Name = "PesqItensExcluidosToolStripMenuItem"
        Me.PesqItensExcluidosToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.PesqItensExcluidosToolStripMenuItem.Text = "Pesquisa Itens Excluidos"
        '
        'PesqResumoEProdutosVendidosToolStripMenuItem
        '
        Me.PesqResumoEProdutosVendidosToolStripMenuItem.Name = "PesqResumoEProdutosVendidosToolStripMenuItem"
        Me.PesqResumoEProdutosVendidosToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.PesqResumoEProdutosVendidosToolStripMenuItem.Text = "Pesquisa Produtos Vendidos"
        '
        'PesqLogToolStripMenuItem1
        '
        Me.PesqLogToolStripMenuItem1.Name = "PesqLogToolStripMenuItem1"
        Me.PesqLogToolStripMenuItem1.Size = New System.Drawing.Size(343, 22)
        Me.PesqLogToolStripMenuItem1.Text = "Pesquisa Log's"
        '
        'menu_pesq_cartao
        '
        Me.menu_pesq_cartao.Name = "menu_pesq_cartao"
        Me.menu_pesq_cartao.Size = New System.Drawing.Size(343, 22)
        Me.menu_pesq_cartao.Text = "Pesquisa Cartão Débito/Crédito"
        '
        'PesquisaComparaçãoDePeríodoToolStripMenuItem
        '
        Me.PesquisaComparaçãoDePeríodoToolStripMenuItem.Name = "PesquisaComparaçãoDePeríodoToolStripMenuItem"
        Me.PesquisaComparaçãoDePeríodoToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.PesquisaComparaçãoDePeríodoToolStripMenuItem.Text = "Pesquisa Comparação de Período"
        '
        'PesquisaEntregasToolStripMenuItem
        '
        Me.PesquisaEntregasToolStripMenuItem.Name = "PesquisaEntregasToolStripMenuItem"
        Me.PesquisaEntregasToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.PesquisaEntregasToolStripMenuItem.Text = "Pesquisa Entregas"
        '
        'MovimentoDeDepesasToolStripMenuItem
        '
        Me.MovimentoDeDepesasToolStripMenuItem.Name = "MovimentoDeDepesasToolStripMenuItem"
        Me.MovimentoDeDepesasToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.MovimentoDeDepesasToolStripMenuItem.Text = "Pesquisa Movimento de Despesas"
        '
        'PesquisaProdutosCompradosPorClienteToolStripMenuItem
        '
        Me.PesquisaProdutosCompradosPorClienteToolStripMenuItem.Name = "PesquisaProdutosCompradosPorClienteToolStripMenuItem"
        Me.PesquisaProdutosCompradosPorClienteToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.PesquisaProdutosCompradosPorClienteToolStripMenuItem.Text = "Pesquisa Produtos Comprados por Cliente"
        '
        'Mnu_Pesq_Ult_Pedido
        '
        Me.Mnu_Pesq_Ult_Pedido.Name = "Mnu_Pesq_Ult_Pedido"
        Me.Mnu_Pesq_Ult_Pedido.Size = New System.Drawing.Size(343, 22)
        Me.Mnu_Pesq_Ult_Pedido.Text = "Pesquisa Ultimo Pedido de Delivery"
        '
        'CancelarVendaEfetuadaToolStripMenuItem
        '
        Me.CancelarVendaEfetuadaToolStripMenuItem.Name = "CancelarVendaEfetuadaToolStripMenuItem"
        Me.CancelarVendaEfetuadaToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.CancelarVendaEfetuadaToolStripMenuItem.Text = "Excluir Venda Efetuada"
        '
        'FiscalToolStripMenuItem
        '
        Me.FiscalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FerramentasDoCupomToolStripMenuItem, Me.PesqRelCupomFiscal, Me.ToolStripSeparator1, Me.NotaFiscalEletrônicaToolStripMenuItem, Me.NotaFiscalEletronicaENTRADAToolStripMenuItem, Me.PesquisaNotaFiscalEntradaToolStripMenuItem})
        Me.FiscalToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FiscalToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.FiscalToolStripMenuItem.Name = "FiscalToolStripMenuItem"
        Me.FiscalToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.FiscalToolStripMenuItem.Text = "Fiscal"
        '
        'FerramentasDoCupomToolStripMenuItem
        '
        Me.FerramentasDoCupomToolStripMenuItem.Name = "FerramentasDoCupomToolStripMenuItem"
        Me.FerramentasDoCupomToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.FerramentasDoCupomToolStripMenuItem.Text = "Ferramentas do Cupom"
        '
        'PesqRelCupomFiscal
        '
        Me.PesqRelCupomFiscal.Name = "PesqRelCupomFiscal"
        Me.PesqRelCupomFiscal.Size = New System.Drawing.Size(299, 22)
        Me.PesqRelCupomFiscal.Text = "Pesquisa Relação de Cupom Fiscal"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(296, 6)
        '
        'NotaFiscalEletrônicaToolStripMenuItem
        '
        Me.NotaFiscalEletrônicaToolStripMenuItem.Name = "NotaFiscalEletrônicaToolStripMenuItem"
        Me.NotaFiscalEletrônicaToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.NotaFiscalEletrônicaToolStripMenuItem.Text = "Nota Fiscal Eletrônica"
        '
        'NotaFiscalEletronicaENTRADAToolStripMenuItem
        '
        Me.NotaFiscalEletronicaENTRADAToolStripMenuItem.Name = "NotaFiscalEletronicaENTRADAToolStripMenuItem"
        Me.NotaFiscalEletronicaENTRADAToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.NotaFiscalEletronicaENTRADAToolStripMenuItem.Text = "Nota Fiscal Eletronica - ENTRADA"
        '
        'PesquisaNotaFiscalEntradaToolStripMenuItem
        '
        Me.PesquisaNotaFiscalEntradaToolStripMenuItem.Name = "PesquisaNotaFiscalEntradaToolStripMenuItem"
        Me.PesquisaNotaFiscalEntradaToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.PesquisaNotaFiscalEntradaToolStripMenuItem.Text = "Pesquisa Nota Fiscal Entrada"
        '
        'WelrizaToolStripMenuItem
        '
        Me.WelrizaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cadConfigWelriza, Me.PesqVendaWelriza, Me.submenu_pesq_avaliacao_welriza})
        Me.WelrizaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WelrizaToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.WelrizaToolStripMenuItem.Name = "WelrizaToolStripMenuItem"
        Me.WelrizaToolStripMenuItem.Size = New System.Drawing.Size(60, 21)
        Me.WelrizaToolStripMenuItem.Text = "Evrevo"
        '
        'cadConfigWelriza
        '
        Me.cadConfigWelriza.Name = "cadConfigWelriza"
        Me.cadConfigWelriza.Size = New System.Drawing.Size(257, 22)
        Me.cadConfigWelriza.Text = "Configuração do Evrevo"
        '
        'PesqVendaWelriza
        '
        Me.PesqVendaWelriza.Name = "PesqVendaWelriza"
        Me.PesqVendaWelriza.Size = New System.Drawing.Size(257, 22)
        Me.PesqVendaWelriza.Text = "Pesquisa Venda do Evrevo"
        '
        'submenu_pesq_avaliacao_welriza
        '
        Me.submenu_pesq_avaliacao_welriza.Name = "submenu_pesq_avaliacao_welriza"
        Me.submenu_pesq_avaliacao_welriza.Size = New System.Drawing.Size(257, 22)
        Me.submenu_pesq_avaliacao_welriza.Text = "Pesquisa Avaliação do Evrevo"
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IbossToolStripMenuItem, Me.AtualizarSistemaToolStripMenuItem, Me.AcessoRemotoToolStripMenuItem, Me.FazerBackupToolStripMenuItem, Me.ToolStripSeparator2, Me.AbrirGerenciadoDeImpressãoToolStripMenuItem, Me.ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem})
        Me.SobreToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SobreToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        Me.SobreToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.SobreToolStripMenuItem.Text = "Sobre"
        '
        'IbossToolStripMenuItem
        '
        Me.IbossToolStripMenuItem.Name = "IbossToolStripMenuItem"
        Me.IbossToolStripMenuItem.Size = New System.Drawing.Size(405, 22)
        Me.IbossToolStripMenuItem.Text = "Evrevo"
        '
        'AtualizarSistemaToolStripMenuItem
        '
        Me.AtualizarSistemaToolStripMenuItem.Name = "AtualizarSistemaToolStripMenuItem"
        Me.AtualizarSistemaToolStripMenuItem.Size = New System.Drawing.Size(405, 22)
        Me.AtualizarSistemaToolStripMenuItem.Text = "Atualizar Sistema"
        '
        'AcessoRemotoToolStripMenuItem
        '
        Me.AcessoRemotoToolStripMenuItem.Name = "AcessoRemotoToolStripMenuItem"
        Me.AcessoRemotoToolStripMenuItem.Size = New System.Drawing.Size(405, 22)
        Me.AcessoRemotoToolStripMenuItem.Text = "Acesso Remoto"
        '
        'FazerBackupToolStripMenuItem
        '
        Me.FazerBackupToolStripMenuItem.Name = "FazerBackupToolStripMenuItem"
        Me.FazerBackupToolStripMenuItem.Size = New System.Drawing.Size(405, 22)
        Me.FazerBackupToolStripMenuItem.Text = "Fazer Backup"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(402, 6)
        '
        'AbrirGerenciadoDeImpressãoToolStripMenuItem
        '
        Me.AbrirGerenciadoDeImpressãoToolStripMenuItem.Name = "AbrirGerenciadoDeImpressãoToolStripMenuItem"
        Me.AbrirGerenciadoDeImpressãoToolStripMenuItem.Size = New System.Drawing.Size(405, 22)
        Me.AbrirGerenciadoDeImpressãoToolStripMenuItem.Text = "Abrir Gerenciado de Impressão"
        '
        'ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem
        '
        Me.ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem.Name = "ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem"
        Me.ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem.Size = New System.Drawing.Size(405, 22)
        Me.ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem.Text = "Contrato de Cessão de Licença de Uso de Softtware"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Silver
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton4, Me.bt_caixa, Me.bt_entrega, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.bt_liberar_comanda_diaria, Me.ToolStripButton10, Me.ToolStripButton2, Me.ToolStripButton8, Me.ToolStripButton3, Me.tool_bilhete})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1360, 55)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = My.Resources.Resources.nBtClientePng
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(75, 51)
        Me.ToolStripButton1.Text = "Cad Cliente"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "Cadastro de clientes"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.AutoSize = False
        Me.ToolStripButton4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton4.Image = My.Resources.Resources.nBtPDVPng
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(75, 51)
        Me.ToolStripButton4.Text = "PDV"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton4.ToolTipText = "Lançar produtos no PDV"
        '
        'bt_caixa
        '
        Me.bt_caixa.AutoSize = False
        Me.bt_caixa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_caixa.Image = My.Resources.Resources.bt_caixa
        Me.bt_caixa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_caixa.Name = "bt_caixa"
        Me.bt_caixa.Size = New System.Drawing.Size(75, 51)
        Me.bt_caixa.Text = "Caixa"
        Me.bt_caixa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bt_entrega
        '
        Me.bt_entrega.AutoSize = False
        Me.bt_entrega.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_entrega.Image = My.Resources.Resources.entregador_moto_48x48
        Me.bt_entrega.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_entrega.Name = "bt_entrega"
        Me.bt_entrega.Size = New System.Drawing.Size(75, 51)
        Me.bt_entrega.Text = "Entrega"
        Me.bt_entrega.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bt_entrega.ToolTipText = "Controle de entrega"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton5.Image = My.Resources.Resources.bt_marcar_tudo_verde
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(98, 51)
        Me.ToolStripButton5.Text = "Pesq Comanda"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton5.ToolTipText = "Pesquisa comanda pelo nome"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton6.Image = My.Resources.Resources.bt_atualizar
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(113, 51)
        Me.ToolStripButton6.Text = "Vincular Comanda"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton6.ToolTipText = "Pesquisa comanda pelo nome"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton7.Image = My.Resources.Resources.bt_volta_numeracao1
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(105, 51)
        Me.ToolStripButton7.Text = "Volta Numeração"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton7.ToolTipText = "Voltar numeração de entrega"
        '
        'bt_liberar_comanda_diaria
        '
        Me.bt_liberar_comanda_diaria.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_liberar_comanda_diaria.Image = My.Resources.Resources.nbtdesbloqueado
        Me.bt_liberar_comanda_diaria.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_liberar_comanda_diaria.Name = "bt_liberar_comanda_diaria"
        Me.bt_liberar_comanda_diaria.Size = New System.Drawing.Size(114, 51)
        Me.bt_liberar_comanda_diaria.Text = "Bloq/Lib Comanda"
        Me.bt_liberar_comanda_diaria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bt_liberar_comanda_diaria.ToolTipText = "Liberação das comandas bloqueadas"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton10.Image = My.Resources.Resources.bt_limpar3
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(75, 51)
        Me.ToolStripButton10.Text = "Imp.Compl."
        Me.ToolStripButton10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton10.ToolTipText = "Impressão dos complementos"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.Image = My.Resources.Resources.nbt123png
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(75, 51)
        Me.ToolStripButton2.Text = "Painel"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton2.ToolTipText = "Efetuar backup"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton8.Image = My.Resources.Resources.bt_desmarcar_tudo
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(107, 51)
        Me.ToolStripButton8.Text = "Reserva de Mesa"
        Me.ToolStripButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton8.ToolTipText = "Abrir gerenciador de impressão"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton3.Image = My.Resources.Resources.bt_sair_vermelho
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 51)
        Me.ToolStripButton3.Text = "Sair"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton3.ToolTipText = "Sair"
        '
        'tool_bilhete
        '
        Me.tool_bilhete.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tool_bilhete.Image = My.Resources.Resources.nbtver
        Me.tool_bilhete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_bilhete.Name = "tool_bilhete"
        Me.tool_bilhete.Size = New System.Drawing.Size(49, 51)
        Me.tool_bilhete.Text = "Bilhete"
        Me.tool_bilhete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tool_bilhete.ToolTipText = "Impressão dos complementos"
        Me.tool_bilhete.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'lbl_vencimento_sistema
        '
        Me.lbl_vencimento_sistema.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_vencimento_sistema.Location = New System.Drawing.Point(975, 49)
        Me.lbl_vencimento_sistema.Name = "lbl_vencimento_sistema"
        Me.lbl_vencimento_sistema.Size = New System.Drawing.Size(190, 23)
        Me.lbl_vencimento_sistema.TabIndex = 3
        Me.lbl_vencimento_sistema.Text = "000"
        Me.lbl_vencimento_sistema.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_vencimento_sistema.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(975, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Seu sistema expira em"
        Me.Label1.Visible = False
        '
        'frm_menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.fundo_branco_0
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1360, 740)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_vencimento_sistema)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_menu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ParâmetrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadEmpresaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadUsuarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadMesaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadBairroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstoqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadFamiliaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadProdutoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadAvulsoEstoqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelPreçoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelEstoqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelEstoqueMinXMáxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasÀReceberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadManContasÀReceberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelTitulosVencerEVencidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasÀPagarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadFornecedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadManContasÀPagarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelFornecedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelTítulosÀVencerEVencidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FiscalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SobreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IbossToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_caixa As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_entrega As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents NotaFiscalEletrônicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_liberar_comanda_diaria As System.Windows.Forms.ToolStripButton
    Friend WithEvents PesqRelCupomFiscal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesquisaKardexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComercialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApuraçãoCaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelVendasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelProdutosVendidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelAtendGarçomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesqItensExcluidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesqResumoEProdutosVendidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesqLogToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesqGerencialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_pesq_cartao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents AtualizarSistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcessoRemotoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesquisaComparaçãoDePeríodoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesquisaEntregasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FerramentasDoCupomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MovimentoDeDepesasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SM_Baixa_Varios_Titulos_CP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cad_baixa_contas_receber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesquisaProdutosCompradosPorClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotaFiscalEletronicaENTRADAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesquisaNotaFiscalEntradaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelarVendaEfetuadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WelrizaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cadConfigWelriza As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesqVendaWelriza As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submenu_pesq_avaliacao_welriza As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tool_bilhete As System.Windows.Forms.ToolStripButton
    Friend WithEvents FazerBackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PesquisaMovimentoProdutoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeFichaTécnicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AbrirGerenciadoDeImpressãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SairDoSistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_vencimento_sistema As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton6 As ToolStripButton
    Friend WithEvents Mnu_Pesq_Ult_Pedido As System.Windows.Forms.ToolStripMenuItem
End Class
