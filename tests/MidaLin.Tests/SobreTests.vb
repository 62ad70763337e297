Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit
Imports MidaLin

' The Sobre menu: about, the licence contract's acceptance, the database backup (MySQL's
' mysqldump by its install path, which the run folder leads to MariaDB's), and the launches of outside
' programs and web pages, the print manager among them.
Public Class SobreTests
    Inherits TelaFiscal

    <Fact>
    Public Sub Contrato_aparece_na_entrada_ate_ser_aceito_e_depois_mostra_quem_aceitou()
        Empresa_Cadastrada()
        Env.Sql("update empresa set contrato_lido = 'N'")
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        Dialogs.Reset()

        ' The menu's Load shows the contract before the menu; here the user leaves without accepting.
        Na_Tela(Of frm_rel_contrato)(AddressOf Entrar_Como_Master, Sub(contrato) contrato.bt_sair.PerformClick())
        Assert.Equal("N", Env.Sql("select contrato_lido from empresa"))
        Fechar_Telas()

        Dim aceito As Boolean
        Na_Tela(Of frm_rel_contrato)(AddressOf Entrar_Como_Master,
            Sub(contrato)
                aceito = contrato.bt_aceitar.Enabled
                contrato.bt_aceitar.PerformClick()
            End Sub)
        Assert.True(aceito)
        Assert.Equal("S", Env.Sql("select contrato_lido from empresa"))
        Assert.StartsWith("Contrato lido e aceito por MASTER10 em " & Format(Now, "dd/MM/yyyy"), Env.Sql("select observacao_leitura_contrato from empresa"))
        Assert.True(Forms.frm_menu.Visible)

        ' From the Sobre menu, once accepted, it shows who accepted and cannot be accepted again.
        Dim situacao As String = Nothing
        Na_Tela(Of frm_rel_contrato)(AddressOf Forms.frm_menu.ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem.PerformClick,
            Sub(contrato)
                situacao = contrato.lbl_situacao.Text
                aceito = contrato.bt_aceitar.Enabled
            End Sub)
        Assert.StartsWith("Contrato lido e aceito por MASTER10", situacao)
        Assert.False(aceito)
    End Sub

    ' The login as Programa.Entrar does it, without resetting the answers to the screens it opens.
    Private Shared Sub Entrar_Como_Master()
        Dim login = Forms.frm_cad_acesso
        login.Show()
        login.txt_usuario.Text = "MASTER10"
        login.txt_senha.Text = "MASTER11"
        login.bt_entrar.PerformClick()
    End Sub

    <Fact>
    Public Sub Sobre_mostra_a_empresa_do_sistema_e_o_ponto_de_interrogacao_refaz_as_descricoes_das_comandas()
        Env.Sql("insert into produto(id_produto, descricao) values ('000001', 'PIZZA GRANDE'), ('000002', 'SUCO DE LARANJA')")
        Env.Sql("insert into comanda_b(id_produto, descricao_produto) values ('000001', 'PIZZA G'), ('000002', 'SUCO'), ('000002', 'SUCO'), ('000009', 'OUTRO')")

        Menu_do_Master().IbossToolStripMenuItem.PerformClick()
        Dim sobre = Forms.frm_informacao
        Assert.True(sobre.Visible)
        Assert.StartsWith("Exemplo Sistemas e Informática", sobre.Label1.Text)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(sobre.Label3, {EventArgs.Empty})

        Assert.Equal({"Fim do processo"}, Dialogs.Shown)
        Assert.Equal("000001" & vbTab & "PIZZA GRANDE" & vbLf & "000002" & vbTab & "SUCO DE LARANJA" & vbLf & "000002" & vbTab & "SUCO DE LARANJA" & vbLf & "000009" & vbTab & "OUTRO",
                     Env.Sql("select id_produto, descricao_produto from comanda_b order by id_interno"))
    End Sub

    <Fact>
    Public Sub Backup_grava_o_arquivo_escolhido_com_o_banco_e_cancelar_nao_grava()
        Env.Sql("insert into cliente(id_cliente, razao_social) values ('000777', 'Cliente Do Backup')")
        Dim arquivo = Path.Combine(Environment.CurrentDirectory, "backup-teste.sql")
        File.Delete(arquivo)
        Dim menu = Menu_do_Master()

        Na_Tela(Of Form)(AddressOf menu.FazerBackupToolStripMenuItem.PerformClick, Sub(dialogo) dialogo.Close())
        Assert.Equal({"Backup cancelado."}, Dialogs.Shown)

        Na_Tela(Of Form)(AddressOf menu.FazerBackupToolStripMenuItem.PerformClick, Sub(dialogo) Escolher_Arquivo(dialogo, arquivo))
        Assert.Equal({"Backup cancelado.", "Backup Realizado com Sucesso."}, Dialogs.Shown)
        Dim dump = File.ReadAllText(arquivo)
        Assert.Contains("CREATE DATABASE /*!32312 IF NOT EXISTS*/ `midalin`", dump)
        Assert.Contains("'000777'", dump)
        Assert.Contains("Cliente Do Backup", dump)
        Assert.Contains("-- Dump completed", dump)

        ' Without the dump tool no file is written, and the backup says so.
        Dim ferramenta = "c:/Program Files (x86)/MySQL/MySQL Server 5.0/bin/mysqldump.exe"
        File.Delete(arquivo)
        File.Move(ferramenta, ferramenta & ".fora")
        Try
            Na_Tela(Of Form)(AddressOf menu.FazerBackupToolStripMenuItem.PerformClick, Sub(dialogo) Escolher_Arquivo(dialogo, arquivo))
        Finally
            File.Move(ferramenta & ".fora", ferramenta)
        End Try
        Assert.Equal("Erro ao fazer o backup da base de dados.", Dialogs.Shown.Last())
        Assert.False(File.Exists(arquivo))
    End Sub

    <Fact>
    Public Sub Sobre_e_barra_abrem_os_programas_e_paginas_que_o_codigo_nomeia()
        ' Stand-ins at the places the code names record that they were started.
        Dim registro = Path.Combine(Environment.CurrentDirectory, "iniciados.txt")
        File.Delete(registro)
        Dim nomeados = {"c:/MidaLin/suporte.exe", "c:/MidaLin/PDV Evrevo.exe", "www.midalinfood.example/downloads/setup.exe", "c:/MidaLin/contrato.pdf"}
        For Each nome In nomeados
            Directory.CreateDirectory(Path.GetDirectoryName(nome))
            File.WriteAllText(nome, "#!/bin/sh" & vbLf & "echo '" & nome & "' >> '" & registro & "'" & vbLf)
            Executar("chmod", "+x """ & nome & """")
        Next
        ' The print manager is the real one the run folder holds (c:\MidaLin\IxnoTor.exe): each tick of
        ' its timer first gives the queued items with no "viagem" its default, "Nao".
        Env.Sql("insert into comanda_b_temp (id_referencia, descricao_produto, impresso, viagem) values ('0012', 'SUCO', 'Sim', null)")
        Try
            Dim menu = Menu_do_Master()
            menu.AcessoRemotoToolStripMenuItem.PerformClick()
            menu.ToolStripButton4.PerformClick()
            menu.AtualizarSistemaToolStripMenuItem.PerformClick()
            menu.IbossToolStripMenuItem.PerformClick()
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.frm_informacao.Label2, {EventArgs.Empty})
            menu.AbrirGerenciadoDeImpressãoToolStripMenuItem.PerformClick()

            Dim limite = Date.Now.AddSeconds(60)
            Do Until (File.Exists(registro) AndAlso File.ReadAllLines(registro).Length = 4 AndAlso Env.Sql("select viagem from comanda_b_temp") = "Nao") OrElse Date.Now > limite
                Thread.Sleep(100)
            Loop
            ' Each program starts on its own, so they may write in any order.
            Assert.Equal(nomeados.OrderBy(Function(n) n), File.ReadAllLines(registro).OrderBy(Function(n) n))
            Assert.Single(Iniciados("IxnoTor.exe"))
            Assert.Equal("Nao", Env.Sql("select viagem from comanda_b_temp"))
        Finally
            For Each nome In nomeados
                File.Delete(nome)
            Next
            For Each gerenciador In Iniciados("IxnoTor.exe")
                gerenciador.Kill()
                gerenciador.WaitForExit()
            Next
        End Try
    End Sub

    ' The processes this test process started that run the named program (read from /proc).
    Private Shared Function Iniciados(ByVal programa As String) As List(Of Process)
        Dim eu = Process.GetCurrentProcess().Id.ToString()
        Return Directory.GetDirectories("/proc").Where(
            Function(d)
                Try
                    Return IsNumeric(Path.GetFileName(d)) AndAlso File.ReadAllText(d & "/stat").Split(")"c).Last().Split(" "c)(2) = eu AndAlso
                           File.ReadAllText(d & "/cmdline").Contains(programa)
                Catch ex As IOException
                    Return False
                End Try
            End Function).Select(Function(d) Process.GetProcessById(CInt(Path.GetFileName(d)))).ToList()
    End Function
End Class
