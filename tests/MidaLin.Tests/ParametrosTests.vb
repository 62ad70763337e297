Imports System.IO
Imports System.Reflection
Imports Xunit
Imports MidaLin

' The Parâmetros menu: company setup with its tabs and output printers, the vendor account
' link and billing upload (their server refuses), users and permissions, tables and tabs,
' neighbourhoods and delivery fees, exit; and the first-run database location the login opens.
Public Class ParametrosTests
    Inherits TesteDoPrograma

    <Fact>
    Public Sub Cadastro_da_empresa_grava_as_abas_as_impressoras_e_os_arquivos_do_fiscal()
        Dim menu = Menu_do_Master()
        menu.CadEmpresaToolStripMenuItem.PerformClick()
        Dim empresa = Forms.frm_cad_empresa
        Assert.Equal("Restaurante Teste", empresa.txt_razao_social.Text)
        Assert.Equal("00:00", empresa.txt_hora_inicial_couvert.Text)

        ' Impressoras da Cozinha: two output ports and their printers.
        empresa.TabControl1.SelectedTab = empresa.TabPage6
        empresa.dbg_impressora.Rows.Add("COZ1", "ES_COZINHA")
        empresa.dbg_impressora.Rows.Add("BAR1", "ES_BAR")
        empresa.Button5.PerformClick()
        ' Fiscal: the SAT activation code and the NFC-e signature go to the files the cashier reads.
        empresa.TabControl1.SelectedTab = empresa.TabPage7
        empresa.cmb_tipo_cupom_fiscal.Text = "SAT"
        Sair(empresa.cmb_tipo_cupom_fiscal)
        Assert.True(empresa.txt_codigo_ativacao.Visible)
        empresa.txt_codigo_ativacao.Text = "123456789"
        Sair(empresa.txt_codigo_ativacao)
        empresa.txt_assinatura_digital.Text = "ASSINATURA-SAT"
        empresa.Button2.PerformClick()
        ' Caixa, Internet and Couvert Artístico.
        empresa.txt_percentual_garcom.Text = "10,00"
        empresa.cmb_email_baixa_manual_estoque.Text = "Sim"
        empresa.txt_email_proprietario.Text = "dono@restaurante.example"
        empresa.cmb_cobrar_couvert.Text = "Sim"
        empresa.txt_hora_inicial_couvert.Text = "19:30"
        empresa.txt_hora_final_couvert.Text = "23:00"
        empresa.txt_telefone_1.Text = ""
        Dialogs.Shown.Clear()
        empresa.bt_salvar.PerformClick()
        Assert.Equal({"Informe o telefone da empresa"}, Dialogs.Shown)
        empresa.txt_telefone_1.Text = "1155550100"
        empresa.txt_email.Text = "contato@restaurante.example"
        empresa.txt_endereco.Text = "Rua A"
        empresa.txt_bairro.Text = "Centro"
        empresa.bt_salvar.PerformClick()

        Assert.False(empresa.Visible)
        Assert.Equal("BAR1" & vbTab & "ES_BAR" & vbLf & "COZ1" & vbTab & "ES_COZINHA", Env.Sql("select porta_saida, caminho from impressora order by porta_saida"))
        Assert.Equal("123456789", File.ReadAllText("c:/MidaLin/ImpFiscalCODATIVACAO.txt"))
        Assert.Equal("ASSINATURA-SAT", File.ReadAllText("c:/MidaLin/ASSINATURADIGITAL.txt"))
        Assert.Equal("SAT	ASSINATURA-SAT	10	Sim	dono@restaurante.example	Sim	19:30:00	23:00:00",
                     Env.Sql("select impfiscal, assinatura_digital, percentual_garcom, email_baixa_manual_estoque, email_proprietario, cobrar_couvert, hora_inicial_couvert, hora_final_couvert from empresa"))
        menu.CadEmpresaToolStripMenuItem.PerformClick()
        Assert.Equal("19:30", Forms.frm_cad_empresa.txt_hora_inicial_couvert.Text)
        Assert.Equal(2, Forms.frm_cad_empresa.dbg_impressora.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
    End Sub

    ' The company's state lists its municipalities (table bacen, shipped with the schema), in
    ' place of another state's chosen before; the city chosen gets its IBGE code in that state (Bom
    ' Jesus is in PI too), which the company keeps for the SAT coupon and the NFC-e.
    <Fact>
    Public Sub Cidade_da_empresa_escolhida_na_lista_do_estado_recebe_o_codigo_do_municipio()
        Menu_do_Master().CadEmpresaToolStripMenuItem.PerformClick()
        Dim empresa = Forms.frm_cad_empresa
        empresa.cmb_uf.Text = "MS"
        Sair(empresa.cmb_uf)
        empresa.cmb_uf.Text = "SC"
        Sair(empresa.cmb_uf)
        Assert.Equal(295, empresa.cmb_cidade.Items.Count)
        empresa.cmb_cidade.SelectedItem = "Bom Jesus"
        Sair(empresa.cmb_cidade)
        Assert.Equal("4202537", empresa.lbl_codigo_municipio.Text)
        empresa.txt_telefone_1.Text = "6733330100"
        empresa.txt_email.Text = "contato@restaurante.example"
        empresa.txt_endereco.Text = "Rua A"
        empresa.txt_bairro.Text = "Centro"
        empresa.bt_salvar.PerformClick()

        Assert.Equal("SC" & vbTab & "42" & vbTab & "Bom Jesus" & vbTab & "4202537", Env.Sql("select uf, codigo_uf, cidade, codigo_municipio from empresa"))
    End Sub

    <Fact>
    Public Sub Empresa_excluida_e_gravada_de_novo_guarda_os_horarios_do_couvert()
        Menu_do_Master().CadEmpresaToolStripMenuItem.PerformClick()
        Dim empresa = Forms.frm_cad_empresa
        Tecla(empresa, Keys.F3)
        Assert.Equal("0", Env.Sql("select count(*) from empresa"))

        empresa.txt_razao_social.Text = "Restaurante Novo"
        empresa.txt_telefone_1.Text = "1155550100"
        empresa.txt_email.Text = "contato@restaurante.example"
        empresa.txt_endereco.Text = "Rua B"
        empresa.txt_bairro.Text = "Centro"
        empresa.txt_hora_inicial_couvert.Text = "20:00"
        empresa.txt_hora_final_couvert.Text = "01:00"
        empresa.bt_salvar.PerformClick()

        Assert.Equal("001" & vbTab & "Restaurante Novo" & vbTab & "20:00:00" & vbTab & "01:00:00",
                     Env.Sql("select id_empresa, razao_social, hora_inicial_couvert, hora_final_couvert from empresa"))
    End Sub

    ' The vendor's servers (client link, billing upload) can't be reached: Pesquisar and Salvar stop
    ' with the error of the closed connection, as the code has no handler there; the upload skips
    ' every register and ends telling how many were not sent; nothing local changes.
    <Fact>
    Public Sub Vinculo_e_faturamento_com_o_servidor_do_fornecedor_recusado()
        Env.Sql("insert into caixa_af(id_caixa, id_usuario) values ('000001', 'MASTER10')")
        Menu_do_Master().CadEmpresaToolStripMenuItem.PerformClick()
        Dim empresa = Forms.frm_cad_empresa

        Assert.IsType(Of MySql.Data.MySqlClient.MySqlException)(Record.Exception(Sub() empresa.Button6.PerformClick()))
        empresa.TabControl1.SelectedTab = empresa.TabPage8
        empresa.txt_codigo_cliente.Text = "123"
        empresa.txt_senha_acesso.Text = "segredo"
        Assert.IsType(Of MySql.Data.MySqlClient.MySqlException)(Record.Exception(Sub() empresa.Button8.PerformClick()))
        empresa.Button7.PerformClick()

        Assert.Contains("Exportação concluída com 1 registro(s) não exportado(s).", Dialogs.Shown)
        Assert.Equal("Restaurante Teste", empresa.txt_razao_social.Text)
        Assert.Equal("Restaurante Teste" & vbTab & vbTab & "0", Env.Sql("select razao_social, codigo_cliente_vali, welriza_habilitado from empresa"))
    End Sub

    <Fact>
    Public Sub Usuarios_e_permissoes()
        Dim menu = Menu_do_Master()
        menu.CadUsuarioToolStripMenuItem.PerformClick()
        Dim usuario = Forms.frm_cad_usuario
        usuario.txt_id_usuario.Text = "BIA"
        usuario.bt_salvar.PerformClick()
        Assert.Equal({"Informe o código e o nome do usuário."}, Dialogs.Shown)
        For Each u In {"BIA|Beatriz|Gerente", "CAIO|Caio|Entregador"}
            Dim c = u.Split("|"c)
            usuario.txt_id_usuario.Text = c(0)
            usuario.txt_nome.Text = c(1)
            usuario.txt_senha.Text = "1"
            usuario.cmb_funcao.Text = c(2)
            usuario.bt_salvar.PerformClick()
        Next
        Assert.Equal(2, usuario.dbg_usuario.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))

        usuario.txt_id_usuario.Text = "CAIO"
        usuario.bt_permissao.PerformClick()
        Forms.frm_cad_permissao.chk_cad_estoque.Checked = True
        Forms.frm_cad_permissao.bt_salvar.PerformClick()
        Duplo_Clique(usuario.dbg_usuario, 0)
        Assert.Equal("Beatriz", usuario.txt_nome.Text)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        usuario.bt_excluir.PerformClick()

        Assert.Equal("CAIO" & vbTab & "Caio" & vbTab & "Entregador", Env.Sql("select id_usuario, nome, funcao from usuario"))
        Assert.Equal("CAIO" & vbTab & "1" & vbTab & "0", Env.Sql("select id_usuario, cad_estoque, cad_empresa from permissao where id_usuario <> 'MASTER10'"))
    End Sub

    ' A user with no permissions yet, chosen after another user's were shown, starts with every box
    ' unticked, so saving gives him only what is ticked for him.
    <Fact>
    Public Sub Permissoes_de_usuario_novo_nao_herdam_as_do_usuario_mostrado_antes()
        Env.Sql("insert into usuario(id_usuario, nome, senha, funcao) values ('BIA', 'Beatriz', '1', 'Gerente'), ('CAIO', 'Caio', '1', 'Entregador')")
        Env.Sql("insert into permissao(id_usuario, cad_estoque, cad_empresa) values ('BIA', '1', '1')")
        Menu_do_Master().CadUsuarioToolStripMenuItem.PerformClick()
        Forms.frm_cad_usuario.txt_id_usuario.Text = "BIA"
        Forms.frm_cad_usuario.bt_permissao.PerformClick()
        Dim permissao = Forms.frm_cad_permissao
        Assert.True(permissao.chk_cad_empresa.Checked)
        permissao.cmb_usuario.Text = "Caio"
        Sair(permissao.cmb_usuario)
        permissao.chk_cad_bairro.Checked = True
        permissao.bt_salvar.PerformClick()

        Assert.Equal("CAIO" & vbTab & "1" & vbTab & "0" & vbTab & "0", Env.Sql("select id_usuario, cad_bairro, cad_estoque, cad_empresa from permissao where id_usuario = 'CAIO'"))
    End Sub

    ' The company's "mesa acima de" number typed with a letter (the field takes any key) is read as
    ' zero when the field is left.
    <Fact>
    Public Sub Mesa_acima_de_com_letras_fica_zero()
        Menu_do_Master().CadEmpresaToolStripMenuItem.PerformClick()
        Dim empresa = Forms.frm_cad_empresa
        empresa.txt_mesa_acima_de.Text = "1O"
        Sair(empresa.txt_mesa_acima_de)

        Assert.Equal("0,00", empresa.txt_mesa_acima_de.Text)
    End Sub

    <Fact>
    Public Sub Mesas_e_comandas_numeradas_bloqueadas_e_liberadas()
        Menu_do_Master().CadMesaToolStripMenuItem.PerformClick()
        Dim mesa = Forms.frm_cad_mesa
        mesa.bt_bloquear.PerformClick()
        Assert.Equal({"Informe o codigo da mesa a ser bloqueada."}, Dialogs.Shown)
        mesa.txt_mesa_inicial.Text = "1"
        Sair(mesa.txt_mesa_inicial)
        mesa.txt_mesa_final.Text = "3"
        Sair(mesa.txt_mesa_final)
        mesa.bt_salvar.PerformClick()
        For Each id In {"0002", "0003"}
            mesa.txt_mesa_inicial.Text = id
            mesa.bt_bloquear.PerformClick()
        Next
        mesa.txt_mesa_inicial.Text = "0003"
        mesa.bt_desbloquear.PerformClick()

        Assert.Equal("0001	Nao" & vbLf & "0002	Sim" & vbLf & "0003	Nao", Env.Sql("select id_mesa, comanda_bloqueada from mesa order by id_mesa"))
        Assert.Equal({"0001", "0002", "0003"}, mesa.dbg_status_mesa.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        Assert.Equal(Color.Red, mesa.dbg_status_mesa.Rows(1).Cells(0).Style.BackColor)
    End Sub

    ' Table codes that are not numbers are not saved, and the screen goes on.
    <Fact>
    Public Sub Mesa_com_codigo_nao_numerico_nao_e_gravada()
        Menu_do_Master().CadMesaToolStripMenuItem.PerformClick()
        Dim mesa = Forms.frm_cad_mesa
        mesa.txt_mesa_inicial.Text = "A1"
        mesa.txt_mesa_final.Text = "A3"
        mesa.bt_salvar.PerformClick()

        Assert.Equal("0", Env.Sql("select count(*) from mesa"))
    End Sub

    <Fact>
    Public Sub Bairros_e_taxas_de_entrega_com_a_pesquisa()
        Env.Sql("insert into cliente(id_cliente, razao_social, id_bairro, taxa_entrega) values ('000001', 'Ana', '0001', 3)")
        Menu_do_Master().CadBairroToolStripMenuItem.PerformClick()
        Dim bairro = Forms.frm_cad_bairro
        bairro.txt_taxa.Text = "5,00"
        bairro.bt_salvar.PerformClick()
        Assert.Equal({"Informe a descrição do bairro."}, Dialogs.Shown)
        For Each b In {"Centro|4,50", "Vila Nova|7,00"}
            bairro.txt_nome.Text = b.Split("|"c)(0)
            bairro.txt_taxa.Text = b.Split("|"c)(1)
            bairro.bt_salvar.PerformClick()
        Next

        bairro.bt_pesquisar.PerformClick()
        Dim pesquisa = Forms.frm_pesq_bairro
        Assert.Equal(2, pesquisa.dbg_pesquisa_bairro.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        ' A fee typed over in the grid is saved by "Atualizar em Lote"; a fee cell left empty keeps
        ' the district's fee, as its customers keep theirs.
        Digitar_Na_Celula(pesquisa.dbg_pesquisa_bairro, 2, 0, "")
        Digitar_Na_Celula(pesquisa.dbg_pesquisa_bairro, 2, 1, "7,50")
        Clique_No_Controle(pesquisa.Button1)
        Assert.Equal("Fim de processo", Dialogs.Shown.Last())
        Assert.Equal("4.50" & vbLf & "3.00", Env.Sql("select taxa_entrega from bairro where id_bairro = '0001' union all select taxa_entrega from cliente"))
        pesquisa.txt_pesquisa_bairro.Text = "Cen"
        Assert.Equal("4,50", pesquisa.dbg_pesquisa_bairro.Rows(0).Cells(2).Value)
        ' The highlighted first row is picked too (the grid puts no edit box on it under the pointer).
        Assert.Equal(0, pesquisa.dbg_pesquisa_bairro.CurrentCell.RowIndex)
        Duplo_Clique(pesquisa.dbg_pesquisa_bairro, 0)
        Sair(bairro.txt_id_bairro)
        Assert.Equal("Centro", bairro.txt_nome.Text)
        bairro.txt_taxa.Text = "6,00"
        bairro.bt_salvar.PerformClick()

        Assert.Equal("0001	Centro	6.00" & vbLf & "0002	Vila Nova	7.50", Env.Sql("select id_bairro, nome_bairro, taxa_entrega from bairro order by id_bairro"))
        Assert.Equal("6.00", Env.Sql("select taxa_entrega from cliente"))
    End Sub

    ' A code typed for a district not stored yet saves the district under that code.
    <Fact>
    Public Sub Bairro_novo_com_codigo_digitado_e_gravado()
        Menu_do_Master().CadBairroToolStripMenuItem.PerformClick()
        Dim bairro = Forms.frm_cad_bairro
        bairro.txt_id_bairro.Text = "7"
        Sair(bairro.txt_id_bairro)
        bairro.txt_nome.Text = "Jardim"
        bairro.txt_taxa.Text = "5,00"
        bairro.bt_salvar.PerformClick()

        Assert.Equal("0007" & vbTab & "Jardim" & vbTab & "5.00", Env.Sql("select id_bairro, nome_bairro, taxa_entrega from bairro"))
    End Sub

    <Fact>
    Public Sub Sair_do_sistema_pergunta_antes()
        Dim menu = Menu_do_Master()
        Dialogs.Answers.Enqueue(DialogResult.No)
        menu.SairDoSistemaToolStripMenuItem.PerformClick()

        Assert.Equal({"Deseja realmente sair do sistema?"}, Dialogs.Shown)
        Assert.True(menu.Visible)
    End Sub

    ' The import of a new installation (F4 on the company form): one table of ';' lines a time,
    ' loaded into the grid and saved, one after another in the same window; only the file's lines
    ' are saved; products bring their groups by name, numbered from 000001.
    <Fact>
    Public Sub Importacao_de_bairros_grupos_produtos_impostos_e_clientes()
        File.WriteAllText("bairros.txt", "Centro;4,50" & vbLf & "Vila Nova;7,00" & vbLf & "Jardim;5,00" & vbLf)
        File.WriteAllText("grupos.txt", "4;PORCOES" & vbLf & "5;SOBREMESAS" & vbLf)
        File.WriteAllText("produtos.txt", "789100;X-BURGUER;;R$ 10,00;12,00;16025000;LANCHES" & vbLf & "789200;SUCO;;R$ 4,00;6,00;20098990;BEBIDAS" & vbLf & "789300;PUDIM;;R$ 5,00;7,00;19019090;DOCES" & vbLf & "789400;AGUA;;R$ 2,00;3,00" & vbLf & vbLf)
        File.WriteAllText("impostos.txt", "2;SUCO;22021000;5405" & vbLf & "3;PUDIM;21069090;5102" & vbLf)
        File.WriteAllText("clientes.txt", "1;Ana;x;(11) 5555-0100" & vbLf & "2;Bruno;x;(11) 5555-0200" & vbLf)
        Menu_do_Master().CadEmpresaToolStripMenuItem.PerformClick()
        Tecla(Forms.frm_cad_empresa, Keys.F4)
        Dim importar = Forms.frm_cad_importar
        For Each tabela In {"Bairros|bairros.txt", "Produtos|produtos.txt", "Grupos|grupos.txt", "Impostos|impostos.txt", "Clientes|clientes.txt"}
            importar.cmb_tabela.Text = tabela.Split("|"c)(0)
            importar.txt_arquivo.Text = tabela.Split("|"c)(1)
            importar.Button2.PerformClick()
            importar.Button3.PerformClick()
        Next
        importar.Close()

        Assert.Equal({"Termino de processo!", "Termino de processo!"}, Dialogs.Shown.Skip(1))
        Assert.Equal("0001	Centro	4.50" & vbLf & "0002	Vila Nova	7.00" & vbLf & "0003	Jardim	5.00", Env.Sql("select id_bairro, nome_bairro, taxa_entrega from bairro order by id_bairro"))
        Assert.Equal("000001	LANCHES" & vbLf & "000002	BEBIDAS" & vbLf & "000003	DOCES" & vbLf & "000004	PORCOES" & vbLf & "000005	SOBREMESAS", Env.Sql("select id_familia, descricao_familia from familia order by id_familia"))
        Assert.Equal("000001	789100	X-BURGUER	000001	12.00	10.00	16025000	5102" & vbLf &
                     "000002	789200	SUCO	000002	6.00	4.00	22021000	5405" & vbLf &
                     "000003	789300	PUDIM	000003	7.00	5.00	21069090	5102" & vbLf &
                     "000004	789400	AGUA		3.00	2.00		5102",
                     Env.Sql("select id_produto, codigo_barras, descricao, id_familia, valor_venda, valor_base, ncm, id_cfop from produto order by id_produto"))
        Assert.Equal("000001	Ana	11 55550100" & vbLf & "000002	Bruno	11 55550200", Env.Sql("select id_cliente, razao_social, telefone_1 from cliente order by id_cliente"))
    End Sub

    ' Without c:\MidaLin\empresa.txt the login asks where the database is and writes the file.
    <Fact>
    Public Sub Login_sem_o_arquivo_do_banco_cria_o_arquivo_e_entra()
        File.Delete("c:/MidaLin/empresa.txt")
        Try
            Empresa_Cadastrada()
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
            Dialogs.Reset()
            Dialogs.OnForm = Sub(f)
                                 Dim local = DirectCast(f, frm_x_config_local_bd)
                                 local.opt_terminal.Checked = True
                                 local.bt_entrar.PerformClick()
                                 local.opt_servidor.Checked = True
                                 local.bt_entrar.PerformClick()
                             End Sub
            Dim login = Forms.frm_cad_acesso
            login.Show()
            login.txt_usuario.Text = "MASTER10"
            login.txt_senha.Text = "MASTER11"
            login.bt_entrar.PerformClick()

            Assert.Equal({"Informe o IP do servidor."}, Dialogs.Shown)
            Assert.Equal("localhost", File.ReadAllText("c:/MidaLin/empresa.txt"))
            Assert.True(Forms.frm_menu.Visible)
        Finally
            File.WriteAllText("c:/MidaLin/empresa.txt", "localhost")
        End Try
    End Sub

End Class

' Small helpers the job tests share: what a user does besides clicking.
Friend Module Gestos
    Public Falha As Exception

    ' What the user does on the modal form of type T the code opens next; a failure closes the form
    ' and is kept in Falha, so the test goes on and reports it.
    Public Sub Ao_Abrir(Of T As Form)(ByVal acao As Action(Of T))
        Falha = Nothing
        Dialogs.OnForm = Sub(f)
                             Try
                                 acao(DirectCast(f, T))
                             Catch ex As Exception
                                 Falha = ex
                                 f.Close()
                             End Try
                         End Sub
    End Sub

    ' Leaving a field (Tab or a click elsewhere): the field's LostFocus handler runs.
    Public Sub Sair(ByVal campo As Control)
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(campo, {EventArgs.Empty})
    End Sub

    ' A function key pressed on a form (its KeyDown handler runs, as with KeyPreview).
    Public Sub Tecla(ByVal tela As Form, ByVal tecla As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tela, {New KeyEventArgs(tecla)})
    End Sub

    ' A click on a cell of a row of a grid.
    Public Sub Clique(ByVal grade As DataGridView, ByVal linha As Integer)
        grade.CurrentCell = grade.Rows(linha).Cells(0)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(grade, {New DataGridViewCellEventArgs(0, linha)})
    End Sub

    ' Moving into a cell of a grid (its CellEnter handler runs).
    Public Sub Entrar_na_Celula(ByVal grade As DataGridView, ByVal linha As Integer, ByVal coluna As Integer)
        GetType(DataGridView).GetMethod("OnCellEnter", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(grade, {New DataGridViewCellEventArgs(coluna, linha)})
    End Sub

    ' A double click of the mouse on a row of a grid.
    Public Sub Duplo_Clique(ByVal grade As DataGridView, ByVal linha As Integer)
        Clique_Duplo(grade, 0, linha)
    End Sub
End Module
