Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing
Imports System.Drawing.Printing
''' <summary>
''' Main MDI menu window. On load it copies the first empresa row into global settings and may show
''' backup and contract notices. It then enables or disables each menu entry from the user's
''' permissao row, may open a second remote MySQL connection, and colours labels by the days counted
''' from the system's expiry date. Most handlers just open a child form under this window or a modal
''' dialog. Several routines reopen the module-level TB recordset, so TB holds the row of whichever
''' routine opened it last; Montar_Menu and the complement printing both need that row to stay put
''' while they read it.
''' </summary>
Public Class frm_menu

    ''' <summary>
    ''' Reassigned once for each pending complement in ToolStripButton10_Click_1. Because it is
    ''' declared WithEvents, each new PrintDocument stored here is wired to Imp_Compl_PrintPage
    ''' automatically.
    ''' </summary>
    Private WithEvents Imp_Compl As Printing.PrintDocument

    ''' <summary>
    ''' Order matters here. The empresa fields are read first, then Montar_Menu reopens TB for the
    ''' permission row, then the optional remote connection is set up, and last
    ''' Prazo_Validade_do_Sistema queries the remote server to colour the expiry label. Any dialog
    ''' opened with ShowDialog along the way pauses the load until the user closes it.
    ''' </summary>
    Private Sub frm_menu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount a real count, which the test below relies on; a
        ' server-side cursor may report -1 instead.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        ' With no empresa row none of the globals below are assigned, so they keep whatever values
        ' they already had, and the title uses that vNome_Empresa.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' An empty local_backup opens the warning as a non-modal child, so loading carries on
            ' behind it.
            If TB.Fields("local_backup").Value = "" Then
                frm_x_aviso_backup.MdiParent = Me
                frm_x_aviso_backup.Show()
            End If

            ' Each value is copied as-is into a global read by other forms. No conversion or
            ' default is applied, so each global takes the column's content unchanged.
            vPct = TB.Fields("pct").Value
            ' Left-padded with zeros to nine characters. A stored 1234 becomes "000001234"; a
            ' value already nine or more characters long is left as it is.
            vCodigoEmpresa = TB.Fields("codigo_cliente_vali").Value.ToString.PadLeft(9, "0")
            vAdicionarTaxaPreco = TB.Fields("adicionar_taxa_preco").Value
            vGerarExcel = TB.Fields("gerar_excel").Value
            vWelrizaHabilitado = TB.Fields("welriza_habilitado").Value
            VImp_Duas_Linhas_Produto = TB.Fields("imp_duas_linhas_produto").Value
            vCad_Cliente_Comanda = TB.Fields("cad_cliente_comanda").Value
            vEmailContador = TB.Fields("email_contador").Value
            wEmail_Baixa_Manual_Estoque = TB.Fields("email_baixa_manual_estoque").Value
            wAliquota_Imposto = TB.Fields("aliquota_imposto").Value
            wTaxa_Cartao = TB.Fields("taxa_cartao").Value
            wUsa_Welriza = TB.Fields("usa_welriza").Value
            wEmail_Proprietario = TB.Fields("email_proprietario").Value
            ' Only the exact value "N" forces the contract dialog. It is modal, so the menu
            ' finishes loading only after it closes; nothing here writes contrato_lido back.
            If TB.Fields("contrato_lido").Value = "N" Then
                frm_rel_contrato.ShowDialog()
            End If

            vNome_Empresa = TB.Fields("razao_social").Value

        End If

        Text = "Menu do sistema - USUÁRIO: " & vUsuario & " - EMPRESA: " & vNome_Empresa

        ' Must run after the empresa fields above are read, because it replaces TB with the
        ' permission query.
        Montar_Menu()

        ' Only the exact string "Sim" shows the menu entry and opens the extra connection; any
        ' other value just hides the entry.
        If wUsa_Welriza = "Sim" Then
            'definir a conexão para local ou internet
            vLocal_Acesso = "evrevo.example"
            ' These K-suffixed settings are separate from the 1-suffixed ones filled by
            ' Verificar_Debito, Prazo_Validade_do_Sistema and Verificar_Bloqueio, so the two
            ' remote connections are configured independently.
            MyConex.DriverK = "{MySQL ODBC 3.51 Driver}"
            MyConex.NameK = "Conexão com Mysql"
            MyConex.HostK = "www.evrevo.example"
            MyConex.UserK = "USUARIO_AQUI"
            MyConex.SenhaK = "SENHA_AQUI"
            MyConex.PortaK = 3306
            MyConex.BancoK = "evrevo_evrevo"

            Conexao_MysqlK()
            ' Shows whatever message the connection routine left. Prazo_Validade_do_Sistema may
            ' later recolour this label.
            Me.Label1.Text = MyConexK.MensConex
            WelrizaToolStripMenuItem.Visible = True
        Else
            WelrizaToolStripMenuItem.Visible = False

        End If

        'lê o prazo de validade do sistema
        Prazo_Validade_do_Sistema()

    End Sub
    ''' <summary>
    ''' Looks up open receivables for vCodigo_Cliente_Vali on the remote server and may warn about
    ''' an open title; only the first returned row is checked. DateDiff gives today minus the due
    ''' date in days, and the warning opens when that is 0 or above 1. For a due date on the 10th:
    ''' today the 10th gives 0 (warn), the 11th gives 1 (no warning), the 12th gives 2 (warn), the
    ''' 9th gives -1 (no warning).
    ''' </summary>
    Private Sub Verificar_Debito()
        'VERIFICAR NO WEB#################################################


        On Error Resume Next
        ' Under On Error Resume Next, any failure below, such as no network or a missing field,
        ' skips to the next statement instead of raising. The routine then ends quietly without a
        ' warning.
        vLocal_Acesso = "galteno.example"

        'conexao com mysql s/bd
        MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name1 = "Conexão com Mysql"
        MyConex.Host1 = vLocal_Acesso
        MyConex.User1 = "USUARIO_AQUI"
        MyConex.Senha1 = "SENHA_AQUI"
        MyConex.Porta1 = 3306
        MyConex.Banco1 = "v8sistem_commerce"

        ' Called only after all six connection settings above are assigned; the query below runs
        ' on Conexao1.
        Conexao_Mysql1()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim CmdDebito As New ADODB.Command
        CmdDebito.ActiveConnection = Conexao1
        CmdDebito.CommandText = "Select * from ct_rec where id_cliente = ? and status = 'Aberto'"
        ' The client code is passed as a 255-character varchar parameter, so its text is never
        ' spliced into the SQL.
        CmdDebito.Parameters.Append(CmdDebito.CreateParameter("id_cliente", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vCodigo_Cliente_Vali))
        TB.Open(CmdDebito, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            vData_Vencimento_Titulo = TB.Fields("data_vencimento").Value
            vData_Hoje = Now.Date
            vDias = DateDiff(DateInterval.Day, CDate(vData_Vencimento_Titulo), CDate(vData_Hoje))
            If vDias = 0 Or vDias > 1 Then frm_x_aviso_titulo_aberto.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Reads the remote cliente row for vCodigo_Cliente_Vali and shows today minus
    ''' vencimento_sistema, in days. A positive count means the expiry date has passed and turns
    ''' both labels red; zero or negative turns them green. For example, an expiry on the 20th
    ''' viewed on the 15th shows "-5 dias" in green, and viewed on the 22nd shows "2 dias" in red.
    ''' With no row, or on any error, the label text and colours stay as they were.
    ''' </summary>
    Private Sub Prazo_Validade_do_Sistema()

        'VERIFICAR NO WEB#################################################


        On Error Resume Next
        ' Same remote settings as Verificar_Debito; any failure from here on is skipped by On
        ' Error Resume Next.
        vLocal_Acesso = "galteno.example"

        'conexao com mysql s/bd
        MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name1 = "Conexão com Mysql"
        MyConex.Host1 = vLocal_Acesso
        MyConex.User1 = "USUARIO_AQUI"
        MyConex.Senha1 = "SENHA_AQUI"
        MyConex.Porta1 = 3306
        MyConex.Banco1 = "v8sistem_commerce"

        Conexao_Mysql1()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim CmdPrazo As New ADODB.Command
        CmdPrazo.ActiveConnection = Conexao1
        CmdPrazo.CommandText = "Select * from cliente where id_cliente = ?"
        CmdPrazo.Parameters.Append(CmdPrazo.CreateParameter("id_cliente", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vCodigo_Cliente_Vali))
        TB.Open(CmdPrazo, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            ' Written to the same date globals Verificar_Debito uses, overwriting anything left
            ' there.
            vData_Vencimento_Titulo = TB.Fields("vencimento_sistema").Value
            vData_Hoje = Now.Date
            vDias = DateDiff(DateInterval.Day, CDate(vData_Vencimento_Titulo), CDate(vData_Hoje))

            lbl_vencimento_sistema.Text = vDias & " dias"
            If vDias > 0 Then
                ' Label1 is recoloured too, so the connection message set during load takes the
                ' same colour as the day count.
                Label1.ForeColor = Color.Red
                lbl_vencimento_sistema.ForeColor = Color.Red
            Else
                Label1.ForeColor = Color.Green
                lbl_vencimento_sistema.ForeColor = Color.Green
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the permissao row for vUsuario on the local connection and enables each menu entry or
    ''' button whose column holds "1". With no row it reports an unregistered user and closes the
    ''' form. TB must stay on this row for every Permissao_Liberada call, which is why the dashboard
    ''' opening further down saves and restores it.
    ''' </summary>
    Private Sub Montar_Menu()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim CmdPermissao As New ADODB.Command
        CmdPermissao.ActiveConnection = Conexao
        ' The user name is sent as a parameter value rather than concatenated into the SQL.
        CmdPermissao.CommandText = "Select * from permissao where id_usuario = ?"
        CmdPermissao.Parameters.Append(CmdPermissao.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vUsuario))
        TB.Open(CmdPermissao, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Read before On Error Resume Next takes effect, so a missing or unreadable column
            ' here raises to the caller instead of being skipped.
            vPermite_Cancelar_Mesa = TB.Fields("permite_cancelar_mesa").Value


            ' From here on every runtime error resumes at the next statement, so one bad line
            ' cannot stop the remaining entries from being set.
            On Error Resume Next
            ' Every block below follows the same rule: the item is enabled only when
            ' Permissao_Liberada sees exactly "1", and disabled for any other value or for a
            ' column that does not exist.
            If Permissao_Liberada("cad_bairro") Then
                CadBairroToolStripMenuItem.Enabled = True
            Else
                CadBairroToolStripMenuItem.Enabled = False
            End If

            ' This result is overwritten further down, where pesq_cliente or cad_cliente decides
            ' the same item.
            If Permissao_Liberada("cad_cliente") Then
                CadClienteToolStripMenuItem.Enabled = True
            Else
                CadClienteToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("cad_ct_pagar") Then
                CadManContasÀPagarToolStripMenuItem.Enabled = True
            Else
                CadManContasÀPagarToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("cad_ct_rec") Then
                CadManContasÀReceberToolStripMenuItem.Enabled = True
            Else
                CadManContasÀReceberToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("cad_empresa") Then
                CadEmpresaToolStripMenuItem.Enabled = True
            Else
                CadEmpresaToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("cad_estoque") Then
                CadAvulsoEstoqueToolStripMenuItem.Enabled = True
            Else
                CadAvulsoEstoqueToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("cad_familia") Then
                CadFamiliaToolStripMenuItem.Enabled = True
            Else
                CadFamiliaToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("cad_fornecedor") Then
                CadFornecedorToolStripMenuItem.Enabled = True
            Else
                CadFornecedorToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("cad_mesa") Then
                CadMesaToolStripMenuItem.Enabled = True
            Else
                CadMesaToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("cad_produto") Then
                CadProdutoToolStripMenuItem.Enabled = True
            Else
                CadProdutoToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("cad_usuario") Then
                CadUsuarioToolStripMenuItem.Enabled = True
            Else
                CadUsuarioToolStripMenuItem.Enabled = False
            End If


            ' This block has the final say on the client entry. Either column at "1" enables it,
            ' so pesq_cliente "1" with cad_cliente "0" still leaves it enabled, despite the
            ' earlier block.
            If Permissao_Liberada("pesq_cliente") Or Permissao_Liberada("cad_cliente") Then
                CadClienteToolStripMenuItem.Enabled = True
            Else
                CadClienteToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("rel_clientes") Then
                RelClienteToolStripMenuItem.Enabled = True
            Else
                RelClienteToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("rel_contas_pagar_1") Then
                RelTítulosÀVencerEVencidosToolStripMenuItem.Enabled = True
            Else
                RelTítulosÀVencerEVencidosToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("rel_contas_receber_1") Then
                RelTitulosVencerEVencidosToolStripMenuItem.Enabled = True
            Else
                RelTitulosVencerEVencidosToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("rel_estoque_minimo_maximo") Then
                RelEstoqueMinXMáxToolStripMenuItem.Enabled = True
            Else
                RelEstoqueMinXMáxToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("rel_fornecedores") Then
                RelFornecedorToolStripMenuItem.Enabled = True
            Else
                RelFornecedorToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("rel_lista_estoque") Then
                RelEstoqueToolStripMenuItem.Enabled = True
            Else
                RelEstoqueToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("rel_lista_preco") Then
                RelPreçoToolStripMenuItem.Enabled = True
            Else
                RelPreçoToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("pesquisa_apuracao_caixa") Then
                ApuraçãoCaixaToolStripMenuItem.Enabled = True
            Else
                ApuraçãoCaixaToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("rel_vendas") Then
                RelVendasToolStripMenuItem.Enabled = True
            Else
                RelVendasToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("rel_produtos_vendidos") Then
                RelProdutosVendidosToolStripMenuItem.Enabled = True
            Else
                RelProdutosVendidosToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("rel_atend_garcom") Then
                RelAtendGarçomToolStripMenuItem.Enabled = True
            Else
                RelAtendGarçomToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("pesq_itens_excluidos") Then
                PesqItensExcluidosToolStripMenuItem.Enabled = True
            Else
                PesqItensExcluidosToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("pesq_resumo_produtos_vendidos") Then
                PesqResumoEProdutosVendidosToolStripMenuItem.Enabled = True
            Else
                PesqResumoEProdutosVendidosToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("pesq_gerencia") Then
                PesqGerencialToolStripMenuItem.Enabled = True
            Else
                PesqGerencialToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("controle_entrega") Then
                ' This one is a toolbar button, not a menu entry, and it gates the delivery
                ' control form.
                bt_entrega.Enabled = True
            Else
                bt_entrega.Enabled = False
            End If


            If Permissao_Liberada("pesq_LOG") Then
                PesqLogToolStripMenuItem1.Enabled = True
            Else
                PesqLogToolStripMenuItem1.Enabled = False
            End If


            If Permissao_Liberada("pesq_cupom") Then
                PesqRelCupomFiscal.Enabled = True
            Else
                PesqRelCupomFiscal.Enabled = False
            End If


            If Permissao_Liberada("pesq_kardex") Then
                PesquisaKardexToolStripMenuItem.Enabled = True
            Else
                PesquisaKardexToolStripMenuItem.Enabled = False
            End If

            If Permissao_Liberada("pesq_cartao") Then
                menu_pesq_cartao.Enabled = True
            Else
                menu_pesq_cartao.Enabled = False
            End If

            If Permissao_Liberada("compara_periodo") Then
                PesquisaComparaçãoDePeríodoToolStripMenuItem.Enabled = True
            Else
                PesquisaComparaçãoDePeríodoToolStripMenuItem.Enabled = False
            End If

            If Permissao_Liberada("pesq_entrega") Then
                PesquisaEntregasToolStripMenuItem.Enabled = True
            Else
                PesquisaEntregasToolStripMenuItem.Enabled = False
            End If

            If Permissao_Liberada("cad_baixa_varios_titulos_cp") Then
                SM_Baixa_Varios_Titulos_CP.Enabled = True
            Else
                SM_Baixa_Varios_Titulos_CP.Enabled = False
            End If

            If Permissao_Liberada("baixa_ct_rec") Then
                cad_baixa_contas_receber.Enabled = True
            Else
                cad_baixa_contas_receber.Enabled = False
            End If

            If Permissao_Liberada("produto_cliente") Then
                PesquisaProdutosCompradosPorClienteToolStripMenuItem.Enabled = True
            Else
                PesquisaProdutosCompradosPorClienteToolStripMenuItem.Enabled = False
            End If


            If Permissao_Liberada("cad_nf_entrada") Then
                NotaFiscalEletronicaENTRADAToolStripMenuItem.Enabled = True
            Else
                NotaFiscalEletronicaENTRADAToolStripMenuItem.Enabled = False
            End If

            If Permissao_Liberada("pesq_nf_entrada") Then
                PesquisaNotaFiscalEntradaToolStripMenuItem.Enabled = True
            Else
                PesquisaNotaFiscalEntradaToolStripMenuItem.Enabled = False
            End If

            ' Unlike the other columns, this one opens the management dashboard at once as a
            ' child, instead of enabling an entry.
            If Permissao_Liberada("carregar_pesquisa_gerencial") Then
                ' The dashboard's Load opens its queries in the shared TB, which still holds this permission row.
                Dim vPermissao = TB
                frm_pesq_gerencia.MdiParent = Me
                frm_pesq_gerencia.Show()
                ' Without this restore, the remaining checks and the diminuir_estoque read would
                ' look at the dashboard's recordset. Any column missing there would make
                ' Permissao_Liberada return False.
                TB = vPermissao
            End If

            If Permissao_Liberada("config_welriza") Then
                cadConfigWelriza.Enabled = True
            Else
                cadConfigWelriza.Enabled = False

            End If

            If Permissao_Liberada("excluir_venda_finalizada") Then
                CancelarVendaEfetuadaToolStripMenuItem.Enabled = True
            Else
                CancelarVendaEfetuadaToolStripMenuItem.Enabled = False
            End If
            If Permissao_Liberada("pesq_venda_welriza") Then
                PesqVendaWelriza.Enabled = True
            Else
                PesqVendaWelriza.Enabled = False
            End If

            If Permissao_Liberada("pesq_avaliacao") Then
                submenu_pesq_avaliacao_welriza.Enabled = True
            Else
                submenu_pesq_avaliacao_welriza.Enabled = False
            End If

            If Permissao_Liberada("pesq_mov_produto") Then
                PesquisaMovimentoProdutoToolStripMenuItem.Enabled = True
            Else
                PesquisaMovimentoProdutoToolStripMenuItem.Enabled = False
            End If

            If Permissao_Liberada("imp_ficha_tecnica") Then
                RelaçãoDeFichaTécnicaToolStripMenuItem.Enabled = True
            Else
                RelaçãoDeFichaTécnicaToolStripMenuItem.Enabled = False
            End If

            If Permissao_Liberada("pesq_ult_pedido") Then
                Mnu_Pesq_Ult_Pedido.Enabled = True
            Else
                Mnu_Pesq_Ult_Pedido.Enabled = False
            End If

            ' Read last from the same permission row; if the read fails under On Error Resume
            ' Next, the global keeps its previous value.
            vDIMINUIR_ESTOQUE = TB.Fields("diminuir_estoque").Value
        Else
            ' Reached only when the permissao query returns no row for vUsuario.
            MsgBox("Usuário não cadastrado. Entre em contato com o Administrador.", MsgBoxStyle.Critical, "ERRO")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reads the named column from whatever row TB currently holds and returns True only for the
    ''' text "1". The value "0", any other text, and a failed read such as an unknown column all
    ''' give False, because the exception is caught here. Callers must keep TB on the permission row
    ''' while calling it.
    ''' </summary>
    Private Function Permissao_Liberada(campo As String) As Boolean
        Try
            Return TB.Fields(campo).Value = "1"
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens the form's default instance as a child of this MDI window; most handlers below follow
    ''' the same two steps.
    ''' </summary>
    Private Sub CadEmpresaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadEmpresaToolStripMenuItem.Click
        frm_cad_empresa.MdiParent = Me
        frm_cad_empresa.Show()
    End Sub

    Private Sub CadUsuarioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadUsuarioToolStripMenuItem.Click
        frm_cad_usuario.MdiParent = Me
        frm_cad_usuario.Show()

    End Sub

    Private Sub CadMesaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadMesaToolStripMenuItem.Click
        frm_cad_mesa.MdiParent = Me
        frm_cad_mesa.Show()
    End Sub

    Private Sub CadBairroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadBairroToolStripMenuItem.Click
        frm_cad_bairro.MdiParent = Me
        frm_cad_bairro.Show()
    End Sub


    Private Sub CadFamiliaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadFamiliaToolStripMenuItem.Click
        frm_cad_familia.MdiParent = Me
        frm_cad_familia.Show()

    End Sub

    Private Sub CadProdutoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadProdutoToolStripMenuItem.Click
        frm_cad_produto.MdiParent = Me
        frm_cad_produto.Show()

    End Sub

    Private Sub CadAvulsoEstoqueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadAvulsoEstoqueToolStripMenuItem.Click
        frm_cad_estoque.MdiParent = Me
        frm_cad_estoque.Show()
    End Sub

    Private Sub RelPreçoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelPreçoToolStripMenuItem.Click
        frm_rel_lista_preco.MdiParent = Me
        frm_rel_lista_preco.Show()

    End Sub

    Private Sub RelEstoqueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelEstoqueToolStripMenuItem.Click
        frm_rel_lista_estoque.MdiParent = Me
        frm_rel_lista_estoque.Show()
    End Sub

    Private Sub RelEstoqueMinXMáxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelEstoqueMinXMáxToolStripMenuItem.Click
        frm_rel_estoque_minimo_maximo.MdiParent = Me
        frm_rel_estoque_minimo_maximo.Show()
    End Sub

    Private Sub CadFornecedorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadFornecedorToolStripMenuItem.Click
        frm_cad_fornecedor.MdiParent = Me
        frm_cad_fornecedor.Show()

    End Sub


    Private Sub CadManContasÀPagarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadManContasÀPagarToolStripMenuItem.Click
        frm_cad_ct_pagar.MdiParent = Me
        frm_cad_ct_pagar.Show()

    End Sub

    Private Sub RelFornecedorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelFornecedorToolStripMenuItem.Click
        frm_rel_fornecedores.MdiParent = Me
        frm_rel_fornecedores.Show()

    End Sub

    Private Sub RelTítulosÀVencerEVencidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelTítulosÀVencerEVencidosToolStripMenuItem.Click
        frm_rel_contas_pagar_1.MdiParent = Me
        frm_rel_contas_pagar_1.Show()

    End Sub

    Private Sub CadClienteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadClienteToolStripMenuItem.Click
        frm_cad_cliente.MdiParent = Me
        frm_cad_cliente.Show()
    End Sub

    Private Sub CadManContasÀReceberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadManContasÀReceberToolStripMenuItem.Click
        frm_cad_ct_receber.MdiParent = Me
        frm_cad_ct_receber.Show()
    End Sub

    Private Sub RelClienteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelClienteToolStripMenuItem.Click
        frm_rel_clientes.MdiParent = Me
        frm_rel_clientes.Show()
    End Sub

    Private Sub RelTitulosVencerEVencidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelTitulosVencerEVencidosToolStripMenuItem.Click
        frm_rel_contas_receber_1.MdiParent = Me
        frm_rel_contas_receber_1.Show()
    End Sub

    ''' <summary>
    ''' Places the product search at a fixed point inside the MDI area. Location is set after Show,
    ''' so the form moves once it is displayed.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs)
        frm_pesq_produto.MdiParent = Me
        frm_pesq_produto.Show()
        frm_pesq_produto.Location = New Point(125, 50)
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        ' End stops the whole program at once, without closing the open forms in the normal way.
        vPesquisa = MsgBox("Deseja realmente sair do sistema?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Pergunta")
        If vPesquisa = vbYes Then
            End
        End If
    End Sub

    ''' <summary>
    ''' Opens the same default client form as the client menu entry.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        frm_cad_cliente.MdiParent = Me
        frm_cad_cliente.Show()
    End Sub

    ''' <summary>
    ''' Launches an external executable from a fixed path; a missing file or a failed start is
    ''' ignored.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        On Error Resume Next
        Process.Start("c:\MidaLin\PDV Evrevo.exe")
    End Sub

    Private Sub LçtoCaixaToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frm_cad_caixa.MdiParent = Me
        frm_cad_caixa.Show()
    End Sub

    Private Sub ApuraçãoCaixaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApuraçãoCaixaToolStripMenuItem.Click
        frm_pesq_apuracao_caixa.MdiParent = Me
        frm_pesq_apuracao_caixa.Show()
    End Sub

    Private Sub RelVendasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelVendasToolStripMenuItem.Click
        frm_pesq_relacao_comandas.MdiParent = Me
        frm_pesq_relacao_comandas.Show()
    End Sub

    Private Sub RelProdutosVendidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelProdutosVendidosToolStripMenuItem.Click
        frm_rel_produtos_vendidos.MdiParent = Me
        frm_rel_produtos_vendidos.Show()
    End Sub

    Private Sub RelAtendGarçomToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelAtendGarçomToolStripMenuItem.Click
        frm_pesq_atend_garcom.MdiParent = Me
        frm_pesq_atend_garcom.Show()
    End Sub

    Private Sub PesqItensExcluidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesqItensExcluidosToolStripMenuItem.Click
        frm_pesq_itens_excluidos.MdiParent = Me
        frm_pesq_itens_excluidos.Show()
    End Sub

    Private Sub PesqResumoEProdutosVendidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesqResumoEProdutosVendidosToolStripMenuItem.Click
        frm_pesq_resumo_produtos_vendidos.MdiParent = Me
        frm_pesq_resumo_produtos_vendidos.Show()
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        ' Opened as a modal dialog rather than a child, so the menu is blocked until it closes.
        frm_pesq_comanda_por_nome.ShowDialog()
    End Sub

    Private Sub bt_entrega_Click(sender As Object, e As EventArgs) Handles bt_entrega.Click
        frm_cad_controle_entrega.MdiParent = Me
        frm_cad_controle_entrega.Show()
    End Sub

    ''' <summary>
    ''' Runs the remote block check first. That check may itself open the cash form, open the
    ''' release-code dialog or close this window; once it returns, the cash form is shown here.
    ''' </summary>
    Private Sub bt_caixa_Click(sender As Object, e As EventArgs) Handles bt_caixa.Click
        Call Verificar_Bloqueio()

        frm_cad_caixa.MdiParent = Me
        frm_cad_caixa.Show()

    End Sub

    ''' <summary>
    ''' Decides what opens from the local empresa row and the remote cliente row with the same cnpj.
    ''' If verificar_ped is not "Sim", the cash form opens. If verificar_ped is "Sim" and ved is
    ''' "Sim", the release-code dialog opens when cliente_devedor is "Sim", and the cash form
    ''' otherwise. If ved is not "Sim", the release-code dialog opens. A blank cnpj or no empresa
    ''' row does nothing; no matching cliente reports an error and closes the menu.
    ''' </summary>
    Private Sub Verificar_Bloqueio()




        'VERIFICAR NO WEB#################################################


        On Error Resume Next
        ' Any failure below, including an unreachable server, resumes at the next line, so the
        ' routine can fall through without opening anything itself.
        vLocal_Acesso = "galteno.example"

        'conexao com mysql s/bd
        MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name1 = "Conexão com Mysql"
        MyConex.Host1 = vLocal_Acesso
        MyConex.User1 = "USUARIO_AQUI"
        MyConex.Senha1 = "SENHA_AQUI"
        MyConex.Porta1 = 3306
        MyConex.Banco1 = "v8sistem_commerce"

        Conexao_Mysql1()
        ' Sets ved to 'Sim' on every local empresa row before that row is read below.
        Conexao.Execute("update empresa set ved = 'Sim'")

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa",
       Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPESQ.RecordCount > 0 Then


            ' The cnpj test runs before MoveFirst; a freshly opened client-side recordset already
            ' sits on its first row.
            If TBPESQ.Fields("cnpj").Value <> "" Then
                TBPESQ.MoveFirst()
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Dim CmdCliente As New ADODB.Command
                CmdCliente.ActiveConnection = Conexao1
                CmdCliente.CommandText = "Select * from cliente where cnpj = ?"
                ' The cnpj is taken from the local row and sent as a parameter to the remote
                ' cliente table on Conexao1.
                CmdCliente.Parameters.Append(CmdCliente.CreateParameter("cnpj", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TBPESQ.Fields("cnpj").Value))
                TB.Open(CmdCliente, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    If TBPESQ.Fields("verificar_ped").Value = "Sim" Then
                        If TBPESQ.Fields("ved").Value = "Sim" Then
                            If TB.Fields("cliente_devedor").Value = "Sim" Then
                                Conexao.Execute("update empresa set ved = 'Sim'")
                                ' The release-code dialog is modal, so the routine waits for it to
                                ' close before leaving.
                                frm_x_codigo_liberacao.ShowDialog()
                                Exit Sub
                            Else
                                frm_cad_caixa.MdiParent = Me
                                frm_cad_caixa.Show()
                                Exit Sub
                            End If
                        Else
                            Conexao.Execute("update empresa set ved = 'Sim'")
                            frm_x_codigo_liberacao.ShowDialog()
                            Exit Sub
                        End If
                    Else
                        frm_cad_caixa.MdiParent = Me
                        frm_cad_caixa.Show()
                        Exit Sub
                    End If

                Else
                    ' A cnpj unknown to the remote table closes the main menu.
                    MsgBox("Cadastro do cliente não encontrado. Entre em contato com o suporte técnico.", MsgBoxStyle.Critical, "Erro")
                    Me.Close()
                    Exit Sub
                End If

            End If

        End If

    End Sub

    Private Sub PesqGerencialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesqGerencialToolStripMenuItem.Click
        frm_pesq_gerencia.MdiParent = Me
        frm_pesq_gerencia.Show()
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        ' Answering No leaves the counter alone; Yes sets prox_entrega to 1 on every empresa row.
        vPesquisa = MsgBox("Deseja zerar numeração da entrega?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Zerando entrega")
        If vPesquisa = vbNo Then
            Exit Sub
        End If
        Conexao.Execute("update empresa set prox_entrega = 1")
        MsgBox("Atualizado próxima entrega para número 1", MsgBoxStyle.Information, "informação")
    End Sub

    ''' <summary>
    ''' Feeds a chosen .sql file to the MySQL command-line client through Shell, aimed at the
    ''' MidaLin database. Cancelling the file dialog only shows a message.
    ''' </summary>
    Private Sub ToolStripButton9_Click(sender As Object, e As EventArgs)
        Dim ArquivoSql As String
        Dim PesqSQL As New OpenFileDialog()
        PesqSQL.Filter = "Ficheiros sql (*.sql)|*.sql"
        If PesqSQL.ShowDialog = Windows.Forms.DialogResult.OK Then
            ArquivoSql = PesqSQL.FileName

            Try
                ' The file path is wrapped in double quotes so that a path containing spaces stays
                ' one argument.
                Dim cmd As String = "C:\Program Files (x86)\MySQL\MySQL Server 5.0\bin\mysql --user=root --password=root --database MidaLin < """ & ArquivoSql & """ "
                ' Shell is called without its wait argument, so it returns as soon as the process
                ' starts and the message below follows right away.
                Shell(cmd, AppWinStyle.MinimizedFocus)
                MsgBox("Restauro Realizado com Sucesso.", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox("Erro ao restaurar a base de dados.", vbCritical, "Erro")
            End Try
        Else
            MsgBox("Restauro cancelado.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub NotaFiscalEletrônicaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NotaFiscalEletrônicaToolStripMenuItem.Click
        ' No MdiParent is set, so this form opens as a separate top-level window.
        Frm_cad_nfe.Show()
    End Sub

    Private Sub bt_liberar_comanda_diaria_Click(sender As Object, e As EventArgs) Handles bt_liberar_comanda_diaria.Click
        frm_cad_bloq_lib_comanda.ShowDialog()
    End Sub

    Private Sub PesqLogToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PesqLogToolStripMenuItem1.Click
        frm_pesq_log.MdiParent = Me
        frm_pesq_log.Show()
    End Sub

    Private Sub PesqRelCupomFiscal_Click(sender As Object, e As EventArgs) Handles PesqRelCupomFiscal.Click
        frm_pesq_cupom.MdiParent = Me
        frm_pesq_cupom.Show()

    End Sub

    Private Sub PesquisaKardexToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesquisaKardexToolStripMenuItem.Click
        frm_pesq_kardex.MdiParent = Me
        frm_pesq_kardex.Show()
    End Sub

    Private Sub IbossToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IbossToolStripMenuItem.Click
        frm_informacao.MdiParent = Me
        frm_informacao.Show()
    End Sub

    Private Sub menu_pesq_cartao_Click(sender As Object, e As EventArgs) Handles menu_pesq_cartao.Click
        frm_pesq_cartao.MdiParent = Me
        frm_pesq_cartao.Show()
    End Sub

    ''' <summary>
    ''' Prints one ticket for each pending complement, meaning rows with a non-empty imp_compl and
    ''' status_compl 'Nao'. For each row it prints, then marks that row 'Sim' by id_interno before
    ''' moving on. Print raises the PrintPage handler before returning, and that handler reads the
    ''' current TB row, so TB must not move until Print is done.
    ''' </summary>
    Private Sub ToolStripButton10_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton10.Click ' iMPRESSÃO DO COMPLEMENTO USADA
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from comanda_b where imp_compl <> '' and status_compl = 'Nao'",
Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' A fresh PrintDocument for each row. Assigning it to the WithEvents field
                ' attaches Imp_Compl_PrintPage, and Print raises that handler for a single page.
                Imp_Compl = New Printing.PrintDocument
                Imp_Compl.Print()
                ' Each printed complement is marked alone, so one added while these print waits for the next round.
                Dim CmdCompl As New ADODB.Command
                CmdCompl.ActiveConnection = Conexao
                CmdCompl.CommandText = "update comanda_b set status_compl = 'Sim' where id_interno = ?"
                ' id_interno is passed as an integer parameter; no size is given because integers
                ' have a fixed size.
                CmdCompl.Parameters.Append(CmdCompl.CreateParameter("id_interno", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, , TB.Fields("id_interno").Value))
                CmdCompl.Execute()
                ' Advances only after the update, so each row is marked right after its own ticket
                ' prints.
                TB.MoveNext()
            Loop
        End If
    End Sub
    ''' <summary>
    ''' EVENTO DE IMPRESSÃO - EVENTO USADO NO SISTEMA PARA A IMPRESSÃO DO COMPLEMENTO
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Public Sub Imp_Compl_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles Imp_Compl.PrintPage
        ' Draws one complement ticket from the current TB row at fixed positions: table number at
        ' y 0, date and time at 50, column header at 105, item line at 130 and a lone dot at 160.
        ' Bold 11-point Arial is used for the table, date and item lines; regular 9-point is used
        ' for the header and the dot.
        Dim myFont As New Font("Arial", 11, FontStyle.Bold)
        Dim myFont2 As New Font("Arial", 9, FontStyle.Regular)
        Dim rowXPosition As Single = e.MarginBounds.Left
        Dim rowYPosition As Integer
        Dim WperLine As Integer = 25
        e.Graphics.DrawString("MESA:  " & TB.Fields("id_referencia").Value, myFont, Brushes.Black, 0, 0,
                       New StringFormat)
        ' Prints the moment of printing, not the time the item was entered.
        e.Graphics.DrawString("Data:" & Format(Now(), "dd/MM/yyyy") & " - " &
                              Format(Now(), "HH:mm"), myFont, Brushes.Black, 0, 50, New StringFormat)

        rowYPosition = 105

        e.Graphics.DrawString("Qtde   Produto", myFont2, Brushes.Black, 0, rowYPosition, New StringFormat)


        ' The item line sits one line step of 25 below the header: 105 + 25 = 130.
        rowYPosition = rowYPosition + (WperLine)

        vPESQUISA_USUARIO = ""

        ' A non-empty observacao is appended in parentheses. Quantity 2, complement "Bacon" and
        ' observacao "extra" print as "2 - Bacon (extra)".
        If TB.Fields("observacao").Value <> "" Then
            e.Graphics.DrawString(TB.Fields("quantidade").Value & " - " & TB.Fields("imp_compl").Value & " (" &
            TB.Fields("observacao").Value & ")", myFont, Brushes.Black, 0, rowYPosition, New StringFormat)
        Else
            e.Graphics.DrawString(TB.Fields("quantidade").Value & " - " & TB.Fields("imp_compl").Value,
            myFont, Brushes.Black, 0, rowYPosition, New StringFormat)
        End If
        ' 130 + 30 = 160 for the closing dot.
        rowYPosition = rowYPosition + 30
        e.Graphics.DrawString(".", myFont2, Brushes.Black, 0, rowYPosition, New StringFormat)

        ' One page per complement; the next row gets its own print job.
        e.HasMorePages = False
    End Sub

    Private Sub AtualizarSistemaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AtualizarSistemaToolStripMenuItem.Click
        On Error Resume Next
        ' Hands the download address to the shell to open; any failure to start it is ignored.
        Process.Start("www.midalinfood.example/downloads/setup.exe")
    End Sub

    Private Sub AcessoRemotoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcessoRemotoToolStripMenuItem.Click
        On Error Resume Next
        Process.Start("c:\MidaLin\suporte.exe")
    End Sub

    Private Sub AbrirGerenciadoDeImpressãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AbrirGerenciadoDeImpressãoToolStripMenuItem.Click
        On Error Resume Next
        Process.Start("c:\MidaLin\IxnoTor.exe")
    End Sub

    Private Sub PesquisaComparaçãoDePeríodoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesquisaComparaçãoDePeríodoToolStripMenuItem.Click
        frm_pesq_compara_periodo.MdiParent = Me
        frm_pesq_compara_periodo.Show()
    End Sub

    Private Sub PesquisaEntregasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesquisaEntregasToolStripMenuItem.Click
        frm_pesq_entrega.MdiParent = Me
        frm_pesq_entrega.Show()
    End Sub

    ''' <summary>
    ''' Chooses the fiscal tools form from empresa.impfiscal. Exactly "SAT" opens the SAT form;
    ''' anything else, including no empresa row, opens the NFC-e form. TB2 is used here, so the row
    ''' in TB that other routines depend on is left untouched.
    ''' </summary>
    Private Sub FerramentasDoCupomToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FerramentasDoCupomToolStripMenuItem.Click
        TB2 = New ADODB.Recordset
        TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB2.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB2.RecordCount > 0 Then TB2.MoveFirst()

        If TB2.RecordCount > 0 AndAlso TB2.Fields("impfiscal").Value = "SAT" Then
            frm_cad_cupom_sat.MdiParent = Me
            frm_cad_cupom_sat.Show()
        Else
            frm_cad_NFCe.MdiParent = Me
            frm_cad_NFCe.Show()
        End If
    End Sub

    Private Sub ToolStripButton2_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' No MdiParent is set, so the panel opens as its own window.
        Frm_Painel_Senha_Chamar.Show()
    End Sub

    Private Sub MovimentoDeDepesasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MovimentoDeDepesasToolStripMenuItem.Click
        frm_pesq_movimento_despesa.MdiParent = Me
        frm_pesq_movimento_despesa.Show()
    End Sub

    Private Sub SM_Baixa_Varios_Titulos_CP_Click(sender As Object, e As EventArgs) Handles SM_Baixa_Varios_Titulos_CP.Click
        frm_cad_ct_pagar_baixa_varios_titulos.MdiParent = Me
        frm_cad_ct_pagar_baixa_varios_titulos.Show()
    End Sub

    Private Sub cad_baixa_contas_receber_Click(sender As Object, e As EventArgs) Handles cad_baixa_contas_receber.Click
        frm_cad_ct_receber_baixa.MdiParent = Me
        frm_cad_ct_receber_baixa.Show()
    End Sub

    Private Sub PesquisaProdutosCompradosPorClienteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesquisaProdutosCompradosPorClienteToolStripMenuItem.Click
        frm_pesquisa_produto_cliente.MdiParent = Me
        frm_pesquisa_produto_cliente.Show()

    End Sub

    Private Sub NotaFiscalEletronicaENTRADAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NotaFiscalEletronicaENTRADAToolStripMenuItem.Click
        frm_cad_nf_entrada.MdiParent = Me
        frm_cad_nf_entrada.Show()

    End Sub

    Private Sub PesquisaNotaFiscalEntradaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesquisaNotaFiscalEntradaToolStripMenuItem.Click
        frm_pesq_nf_entrada.MdiParent = Me
        frm_pesq_nf_entrada.Show()
    End Sub

    Private Sub CancelarVendaEfetuadaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CancelarVendaEfetuadaToolStripMenuItem.Click
        frm_cad_excluir_venda_finalizada.MdiParent = Me
        frm_cad_excluir_venda_finalizada.Show()
    End Sub

    Private Sub cadConfigWelriza_Click(sender As Object, e As EventArgs) Handles cadConfigWelriza.Click
        ' Uses the value read from welriza_habilitado when the menu loaded, and only 1 opens the
        ' configuration. A later change to the column is not seen until the menu loads again.
        If vWelrizaHabilitado = 1 Then
            frm_cad_config_welriza.MdiParent = Me
            frm_cad_config_welriza.Show()
        Else
            MsgBox("Evrevo ainda se encontra bloqueado. Por favor, entre em contato com a Nexo Informática", MsgBoxStyle.Information, "Aviso")

        End If
    End Sub

    Private Sub PesqVendaWelriza_Click(sender As Object, e As EventArgs) Handles PesqVendaWelriza.Click
        frm_pesq_venda_welriza.MdiParent = Me
        frm_pesq_venda_welriza.Show()
    End Sub

    Private Sub submenu_pesq_avaliacao_welriza_Click(sender As Object, e As EventArgs) Handles submenu_pesq_avaliacao_welriza.Click
        frm_pesq_avaliacao.MdiParent = Me
        frm_pesq_avaliacao.Show()
    End Sub

    Private Sub tool_bilhete_Click(sender As Object, e As EventArgs) Handles tool_bilhete.Click
        frm_rel_bilhete.ShowDialog()
    End Sub

    Private Sub FiscalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FiscalToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Dumps the MySQL and MidaLin databases to a chosen .sql file with mysqldump. The third Shell
    ''' argument makes it wait for mysqldump to exit. Success is then judged by no error having been
    ''' raised and the output file existing afterwards.
    ''' </summary>
    Private Sub FazerBackupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FazerBackupToolStripMenuItem.Click

        Dim ArquivoSqlB As String
        Dim DialogSql As New SaveFileDialog()
        DialogSql.Filter = "Ficheiros sql (*.sql)|*.sql"
        If DialogSql.ShowDialog = Windows.Forms.DialogResult.OK Then
            ArquivoSqlB = DialogSql.FileName
            ' Placed after the file dialog, so only the dump and the checks below are covered by
            ' resume-next.
            On Error Resume Next
            ' -r writes the dump to the quoted path, and --databases makes the dump include the
            ' statements that create and select each listed database.
            Dim cmd As String = "C:\Program Files (x86)\MySQL\MySQL Server 5.0\bin\mysqldump.exe --user=root --password=root --host=localhost  --databases MySQL MidaLin -r """ & ArquivoSqlB & """ "
            Shell(cmd, AppWinStyle.MinimizedFocus, True)
            If Err.Number = 0 And IO.File.Exists(ArquivoSqlB) Then
                MsgBox("Backup Realizado com Sucesso.", MsgBoxStyle.Information)
            Else
                MsgBox("Erro ao fazer o backup da base de dados.", vbCritical, "Erro")
            End If
        Else
            MsgBox("Backup cancelado.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub ToolStripButton8_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        frm_cad_reserva.MdiParent = Me
        frm_cad_reserva.Show()
    End Sub

    Private Sub PesquisaMovimentoProdutoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesquisaMovimentoProdutoToolStripMenuItem.Click
        frm_pesq_mov_produto.MdiParent = Me
        frm_pesq_mov_produto.Show()
    End Sub

    Private Sub RelaçãoDeFichaTécnicaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelaçãoDeFichaTécnicaToolStripMenuItem.Click
        frm_rel_ficha_tecnica.MdiParent = Me
        frm_rel_ficha_tecnica.Show()

    End Sub


    Private Sub SairDoSistemaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SairDoSistemaToolStripMenuItem.Click
        ' Same confirmation as the toolbar exit button; End stops the program at once.
        vPesquisa = MsgBox("Deseja realmente sair do sistema?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Pergunta")
        If vPesquisa = vbYes Then
            End
        End If
    End Sub

    Private Sub ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContratoDeCessãoDeUsoDeSofttwareToolStripMenuItem.Click
        ' The same contract dialog that the load shows when contrato_lido is "N", opened here on
        ' demand.
        frm_rel_contrato.ShowDialog()
    End Sub

    Private Sub ToolStripButton6_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        frm_pesq_comanda_por_nome_indexar.ShowDialog()
    End Sub

    Private Sub Mnu_Pesq_Ult_Pedido_Click(sender As Object, e As EventArgs) Handles Mnu_Pesq_Ult_Pedido.Click
        ' Opened modally, so the menu waits until the dialog closes.
        frm_pesq_ult_pedido.ShowDialog()
    End Sub
End Class
