Imports Xunit
Imports MidaLin

' The start of MidaLin: the login form the program starts with (My.Forms.frm_cad_acesso),
' the first-run company setup, the menu and what each user's permissions let them open.
Public Class LoginTests
    Inherits TesteDoPrograma

    ''' <summary>
    ''' A brand-new database accepts MASTER10 with password MASTER11, but it only shows a notice and
    ''' the company form, while the login stays up and no menu opens. Saving the form is what writes
    ''' the single company row.
    ''' </summary>
    <Fact>
    Public Sub Master_no_banco_novo_abre_o_cadastro_da_empresa_e_grava_a_empresa()
        Dim login = Entrar("MASTER10", "MASTER11")

        Assert.Contains("Preencha o cadastro da empresa.", Dialogs.Shown)
        Assert.True(login.Visible)
        Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(f) TypeOf f Is frm_menu))
        Dim empresa = Forms.frm_cad_empresa
        Assert.True(empresa.Visible)

        empresa.txt_razao_social.Text = "Restaurante Teste"
        empresa.txt_telefone_1.Text = "1155550100"
        empresa.txt_email.Text = "contato@restaurante.example"
        empresa.txt_endereco.Text = "Rua A"
        empresa.txt_bairro.Text = "Centro"
        empresa.txt_cnpj.Text = "11222333000181"
        empresa.txt_hora_inicial_couvert.Text = "18:00"
        empresa.txt_hora_final_couvert.Text = "23:00"
        empresa.bt_salvar.PerformClick()

        ' Env.Sql returns the selected columns of the row joined by a tab, so this compares the
        ' stored name and CNPJ together.
        Assert.Equal("Restaurante Teste" & vbTab & "11222333000181", Env.Sql("select razao_social, cnpj from empresa"))
    End Sub

    ''' <summary>
    ''' With a company row present, the same credentials hide the login and open the menu titled
    ''' with the user. The user-registration item is enabled for this account.
    ''' </summary>
    <Fact>
    Public Sub Master_com_empresa_cadastrada_entra_no_menu()
        Empresa_Cadastrada()

        Dim login = Entrar("MASTER10", "MASTER11")

        Assert.False(login.Visible)
        Dim menu = Forms.frm_menu
        Assert.True(menu.Visible)
        Assert.Contains("USUÁRIO: MASTER10", menu.Text)
        Assert.True(menu.CadUsuarioToolStripMenuItem.Enabled)

        ' With the company row deleted, the menu still opens.
        Fechar_Telas()
        ' The company row is only checked when the company is first set up. Once it exists,
        ' deleting it later does not stop the menu from opening, and the NFC-e tools screen still
        ' opens from it.
        Env.Sql("delete from empresa")
        login = Entrar("MASTER10", "MASTER11")
        Assert.False(login.Visible)
        Assert.True(Forms.frm_menu.Visible)
        Forms.frm_menu.FerramentasDoCupomToolStripMenuItem.PerformClick()
        Assert.True(Forms.frm_cad_NFCe.Visible)
    End Sub

    <Fact>
    Public Sub Sem_local_de_backup_o_menu_avisa_onde_informar_o_local()
        Empresa_Cadastrada()
        ' An empty backup path is enough to raise the warning window after login. Its text names
        ' the screen, tab and field where the path is entered.
        Env.Sql("update empresa set local_backup = ''")

        Entrar("MASTER10", "MASTER11")

        Dim aviso = Forms.frm_x_aviso_backup
        Assert.True(aviso.Visible)
        Assert.Contains("O local para o backup do banco de dados não foi informado.", aviso.Label1.Text)
        Assert.Contains("Parâmetros > Cadastro da Empresa, aba Equipamentos, campo ""Caminho para backup""", aviso.Label1.Text)
        aviso.bt_sair.PerformClick()
        Assert.False(aviso.Visible)
    End Sub

    <Fact>
    Public Sub Usuario_criado_no_cadastro_ve_no_menu_so_o_que_suas_permissoes_liberam()
        ' The permission screen is reached from the user screen after the user is saved. Only the
        ' three boxes ticked here are expected to come out enabled in ANA's menu.
        Empresa_Cadastrada()
        Entrar("MASTER10", "MASTER11")
        Forms.frm_menu.CadUsuarioToolStripMenuItem.PerformClick()
        Dim usuario = Forms.frm_cad_usuario
        usuario.txt_id_usuario.Text = "ANA"
        usuario.txt_nome.Text = "Ana"
        usuario.txt_senha.Text = "123"
        usuario.cmb_acesso_sistema.Text = "Sim"
        usuario.bt_salvar.PerformClick()
        usuario.txt_id_usuario.Text = "ANA"
        usuario.bt_permissao.PerformClick()
        Dim permissao = Forms.frm_cad_permissao
        permissao.chk_cad_bairro.Checked = True
        permissao.chk_rel_cliente.Checked = True
        permissao.chk_cad_cliente.Checked = True
        permissao.bt_salvar.PerformClick()
        Fechar_Telas()

        Dim login = Entrar("ANA", "123")

        Assert.False(login.Visible)
        Dim menu = Forms.frm_menu
        Assert.Contains("USUÁRIO: ANA", menu.Text)
        Assert.True(menu.CadBairroToolStripMenuItem.Enabled)
        Assert.True(menu.RelClienteToolStripMenuItem.Enabled)
        ' Registering customers is allowed without the customer search permission.
        Assert.True(menu.CadClienteToolStripMenuItem.Enabled)
        ' Items whose permission was not granted stay disabled, including the master-only company
        ' and user screens.
        Assert.False(menu.CadEmpresaToolStripMenuItem.Enabled)
        Assert.False(menu.CadUsuarioToolStripMenuItem.Enabled)
        Assert.False(menu.CadProdutoToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub Senha_errada_e_usuario_desconhecido_recebem_a_mensagem_do_programa()
        Empresa_Cadastrada()
        ' The user row is inserted straight into the table, so the checks below test the login
        ' against the stored password alone.
        Env.Sql("insert into usuario(id_usuario, nome, senha, acesso_sistema) values ('ANA', 'Ana', '123', 'Sim')")

        Dim login = Entrar("ANA", "999")
        ' The wrong-password text is matched exactly, trailing comma included. Shown is cleared so
        ' the next assertion sees only the unknown-user message.
        Assert.Equal({"Senha inválida,"}, Dialogs.Shown)

        Dialogs.Shown.Clear()
        login.txt_usuario.Text = "JOAO"
        login.bt_entrar.PerformClick()
        Assert.Equal({"Usuário não encontrado."}, Dialogs.Shown)

        Assert.True(login.Visible)
        ' Neither failure moves past the login: it stays visible and no menu form exists.
        Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(f) TypeOf f Is frm_menu))
    End Sub

    <Fact>
    Public Sub Usuario_vazio_e_ignorado()
        Empresa_Cadastrada()

        ' An empty user id is ignored: no message at all is shown, the login stays open and no
        ' menu is created.
        Dim login = Entrar("", "MASTER11")

        Assert.Empty(Dialogs.Shown)
        Assert.True(login.Visible)
        Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(f) TypeOf f Is frm_menu))
    End Sub

End Class
