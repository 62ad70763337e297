' Sets up the cash-register form: on load it reads the first row of the empresa table into many
' shared configuration variables, adjusts controls to those settings, fills the table, cashier,
' fiscal-code, signature and delivery lists, and builds the SAT folder paths. The recordsets TB,
' TB2 and TBPESQ are shared fields, reopened by each routine before use. It also prints a
' single-page kitchen cancellation slip from values the caller leaves in wIdProdutoExcluir,
' wQuantidadeExcluir and wDescricaoProdutoExcluir, and re-queries the order once the order-number
' box loses focus.
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports Spire.Pdf.HtmlConverter
Imports GALNEVO

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    '**************************************************************************************
    'CONTEXT MENU PRODUTOS QUE JÁ ESTÃO COM A CONTA FECHADA!
    '**************************************************************************************

    Private Sub CancelamentoNaCozinha_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles CancelamentoNacozinha.PrintPage
        ' Draws the cancellation slip; as a side effect it also sets wPortaSaida from the product
        ' record, so the caller must set the three "Excluir" variables before starting the print
        ' job.
        Dim Fonte As Font = New Font("Arial", 16, FontStyle.Bold)
        Dim fonte1 As Font = New Font("Arial", 11, FontStyle.Regular)
        Dim X As Single = e.MarginBounds.Left

        ' The product id is passed as a 255-character string parameter; appending "" turns a
        ' Nothing id into an empty string, so no row matches and wPortaSaida keeps its previous
        ' value.
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmdProduto As New ADODB.Command
        cmdProduto.ActiveConnection = mod_abrir_mysql.Conexao
        cmdProduto.CommandText = "Select * from produto where id_produto = ?"
        cmdProduto.Parameters.Append(cmdProduto.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, wIdProdutoExcluir & ""))
        TBPESQ.Open(cmdProduto, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        ' With a client-side cursor RecordCount is exact, so the output port is read only when the
        ' product exists.
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            wPortaSaida = TBPESQ.Fields("porta_saida").Value
        End If
        TBPESQ.Close()

        ' Lines are drawn at fixed offsets from the top of the page (3, 30, 55 … 155) at x = 0, so
        ' the slip ignores the page margins.
        e.Graphics.DrawString("CANCELAR PRODUÇÃO", Fonte, Brushes.Black, 0, 3, New StringFormat())
        ' Date and time come from the form's labels as already shown, not from the system clock at
        ' print time.
        e.Graphics.DrawString("Data/Hora:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""), fonte1, Brushes.Black, 0, 30, New StringFormat())
        e.Graphics.DrawString("Mesa:" & txt_comanda.Text, fonte1, Brushes.Black, 0, 55, New StringFormat())
        e.Graphics.DrawString("Produto ", fonte1, Brushes.Black, 0, 80, New StringFormat())
        e.Graphics.DrawString("Quantidade " & wQuantidadeExcluir, fonte1, Brushes.Black, 0, 105, New StringFormat())
        e.Graphics.DrawString("Descrição  " & wDescricaoProdutoExcluir, fonte1, Brushes.Black, 0, 130, New StringFormat())
        e.Graphics.DrawString("Fim", fonte1, Brushes.Black, 0, 155, New StringFormat())

        ' The slip is always exactly one page.
        e.HasMorePages = False
        ' Clearing these after drawing means a second print without setting them again prints the
        ' slip with an empty quantity and description.
        wQuantidadeExcluir = ""
        wDescricaoProdutoExcluir = ""
    End Sub

    '********************************************************************************************
    'FIM DA AREA DO CONTEXT MENU!
    '********************************************************************************************

    Private Sub Carregar_Reimpressao_Caixa()
        ' Fills the reprint grid with every row of caixa_af: id, opening date and file path, in
        ' that column order.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from caixa_af", mod_abrir_mysql.Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' When caixa_af is empty the grid is left unchanged; rows are added to whatever the grid
        ' already holds, so calling this twice duplicates them.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                On Error Resume Next
                Dim r As New DataGridViewRow()
                ' CreateCells builds the row from the grid's columns, so the grid must have at
                ' least three columns for indexes 0–2.
                r.CreateCells(dbg_caixa_af)
                r.Cells(0).Value = TB.Fields("id_caixa").Value
                r.Cells(1).Value = TB.Fields("data_abertura").Value
                r.Cells(2).Value = TB.Fields("caminho_arquivo").Value
                dbg_caixa_af.Rows.Add(r)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub frm_cad_caixa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'Define Enter como Tab
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking the key handled suppresses the Enter character, and sending TAB moves focus
            ' to the next control in tab order.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_caixa_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The MySQL connection object is only created here from the shared connection string; it
        ' is not opened.
        WConexao = New MySqlConnection(caminho)
        vQuantidadeMesaAberta = 0
        TB2 = New ADODB.Recordset
        TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB2.Open("Select * from empresa", mod_abrir_mysql.Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Load assumes empresa has at least one row; only the first row is read, and MoveFirst on
        ' an empty recordset raises an error.
        TB2.MoveFirst() 'MOVER O COMANDO DO REG  

        vDados_Cliente_Conta = TB2.Fields("dados_cliente_conta").Value
        vComissao_Garcom = TB2.Fields("percentual_garcom").Value
        vIMPRIMIR_FP_VIA_CLIENTE = TB2.Fields("imprimir_fp_via_cliente").Value
        vMOSTRA_DINHEIRO = TB2.Fields("mostra_dinheiro").Value
        VMOSTRA_CHEQUE = TB2.Fields("mostra_cheque").Value
        VMOSTRA_CARTAO_DEBITO = TB2.Fields("mostra_cartao_debito").Value
        VMOSTRA_CARTAO_CREDITO = TB2.Fields("mostra_cartao_credito").Value
        VMOSTRA_TICKET = TB2.Fields("mostra_ticket").Value
        VMOSTRA_SANGRIA = TB2.Fields("mostra_sangria").Value
        VMOSTRA_ENTRADA = TB2.Fields("mostra_entrada").Value
        VMOSTRA_FIADO = TB2.Fields("mostra_fiado").Value
        vCONTA_RESUMIDA = TB2.Fields("conta_resumida").Value
        vUNIFICAR_COMANDA_COZINHA = TB2.Fields("unificar_comanda_cozinha").Value
        vBaixaDelivery = TB2.Fields("baixa_delivery").Value
        vImprimirCancelamento = TB2.Fields("imprimir_cancelamento").Value
        vCodigoUF = TB2.Fields("codigo_uf").Value
        vCNPJEmitente = TB2.Fields("cnpj").Value
        vSerieNF = TB2.Fields("serie_nf").Value
        vCodigoMunicipio = TB2.Fields("codigo_municipio").Value
        vMarcaImpressora = TB2.Fields("marca_impressora").Value
        vMesaAcimaDe = TB2.Fields("mesa_acima_de").Value
        vImprimirResumoGarcom = TB2.Fields("imprimir_resumo_garcom").Value
        vImpFiscal = TB2.Fields("ImpFiscal").Value
        vImpressoraSAT = TB2.Fields("impressora_sat").Value
        viToken = TB2.Fields("itoken").Value
        vImprimir_Divisao_Conta = TB2.Fields("imprimir_divisao_conta").Value
        vSolicita_Senha_Cancelamento_Item = TB2.Fields("solicita_senha_cancelamento_item").Value
        vImp_Cupom_Aut = TB2.Fields("imp_cupom_aut").Value
        vStatusNFCe = TB2.Fields("status_nfce").Value
        vChavePix = TB2.Fields("chave_pix").Value
        vNumeracaoSequencial = TB2.Fields("numeracao_sequencial").Value
        vUsa_Welriza = TB2.Fields("usa_welriza").Value
        vEnderecoDoCliente = TB2.Fields("endereco").Value
        vBairroDoCliente = TB2.Fields("bairro").Value
        vCidadeDoCliente = TB2.Fields("cidade").Value
        vNomeDoRestaurante = TB2.Fields("nome_fantasia").Value
        vImp_Obs_Prod_Conta = TB2.Fields("imp_obs_prod_conta").Value
        vImp_Resumo_Caixa = TB2.Fields("imp_resumo_caixa").Value
        vRegime_Tributario = TB2.Fields("regime_tributario").Value
        vAvisar_Estoque_Baixo = TB2.Fields("avisar_estoque_baixo").Value
        vIndexar_Cliente_Comanda = TB2.Fields("indexar_cliente_comanda").Value
        vQTde_Vias_Assina = TB2.Fields("qtde_vias_assina").Value
        wTaxa_Consumacao = TB2.Fields("taxa_consumacao").Value
        wControlar_Tempo_Preparo = TB2.Fields("controlar_tempo_preparo").Value
        ' Any positive consumption fee renames the label to "Consumação"; zero or less keeps the
        ' designer text.
        If wTaxa_Consumacao > 0 Then
            Label22.Text = "Consumação"
        End If

        ' When "Sim", the order box shrinks from 213 to 139 pixels wide to make room for the
        ' separator and a second box; txt_comanda_LostFocus checks that second box's visibility.
        If TB2.Fields("solicitar_mesa").Value = "Sim" Then
            txt_comanda.Size = New Size(139, 36)
            lbl_barra.Visible = True
            txt_comanda1.Visible = True
        Else
            txt_comanda.Size = New Size(213, 36)
            lbl_barra.Visible = False
            txt_comanda1.Visible = False
        End If


        ' Only "Sim" and "Nao" resize the table panel; any other value keeps its designer size.
        If TB2.Fields("touch").Value = "Sim" Then
            flow_mesas.Size = New Size(168, 496)
        ElseIf TB2.Fields("touch").Value = "Nao" Then
            flow_mesas.Size = New Size(465, 496)
        End If
        'VERIFICAR SE O USUARIO PODE ALTERAR O PERCENTUAL DE TAXA DA CASA
        If TB2.Fields("alterar_taxa_servico").Value = "Nao" Then
            txt_valor_garcom.Enabled = False
        Else
            txt_valor_garcom.Enabled = True
        End If

        ' The layout picks which loader runs: "Lista" fills the grid, any other value fills the
        ' flow panel of tables. Both run before the remaining settings below are read.
        If TB2.Fields("formato_mesa").Value = "Lista" Then
            dbg_mesas.Visible = True
            flow_mesas.Visible = False
            Carregar_Mesa_Aberta()
        Else
            dbg_mesas.Visible = False
            flow_mesas.Visible = True
            Carregar_Mesa_Aberta_1()
        End If
        vFormatoMesa = TB2.Fields("formato_mesa").Value
        vComandaDiaria = TB2.Fields("comanda_diaria").Value
        vImpAcimaDe = TB2.Fields("imp_acima_de").Value
        vImprimir_Fechamento_Caixa = TB2.Fields("imprimir_fechamento_caixa").Value
        vVerificarComandaMesa = TB2.Fields("verificar_comanda_por_mesa").Value
        vImprimir_Liberacao_Comanda = TB2.Fields("imprimir_liberacao_comanda").Value
        vModelo_Gaveta = TB2.Fields("modelo_gaveta").Value
        vPorta_Gaveta = TB2.Fields("porta_gaveta").Value
        vSeparar_Cartao = TB2.Fields("separar_cartao").Value
        vObservacao = TB2.Fields("observacao").Value
        vImprimir_Pagamento_Parcial = TB2.Fields("imprimir_pagamento_parcial").Value
        vSolicitar_Motivo_Cancelamento = TB2.Fields("solicitar_motivo_cancelamento").Value
        vID_Produto_Fiscal = TB2.Fields("id_produto_fiscal").Value
        vDescricao_Produto_Fiscal = TB2.Fields("descricao_produto_fiscal").Value
        vLocal_Backup = TB2.Fields("local_backup").Value
        vSepara_Prod_Fam_Fecha_Caixa = TB2.Fields("separar_prod_fam_fecha_caixa").Value
        vAgrupar_Produto_Fechamento_Conta = TB2.Fields("agrupar_produto_fechamento_conta").Value
        vSolicitar_Valor_Fechamento_Caixa = TB2.Fields("solicitar_valor_fechamento_caixa").Value
        vSalto_Final_Impressao = TB2.Fields("salto_final_impressao").Value
        ' The stored flag holds the opposite of the column: "Nao" gives
        ' vImprimir_Comandas_do_Caixa = "Sim" and wAguardar_Impressao = "S"; any other value gives
        ' "Nao" and an empty wait flag.
        If TB2.Fields("imprimir_comanda_do_caixa").Value = "Nao" Then
            vImprimir_Comandas_do_Caixa = "Sim"
            wAguardar_Impressao = "S"
        Else
            vImprimir_Comandas_do_Caixa = "Nao"
            wAguardar_Impressao = ""
        End If

        vImp_Como_Foi_Recebido = TB2.Fields("imp_como_foi_recebido").Value
        vFechar_Conta_Emissao_Cupom = TB2.Fields("fechar_conta_emissao_cupom").Value

        vVerificar_Qtde_Pessoa = TB2.Fields("verificar_qtde_pessoa").Value
        vImprimir_Ficha_Resumo = TB2.Fields("imprimir_ficha_consumo").Value
        vEntregador_No_Caixa = TB2.Fields("entregador_no_caixa").Value
        vTamanho_Bobina = TB2.Fields("tamanho_bobina").Value
        vEmail_Proprietario = TB2.Fields("email_proprietario").Value
        ' Every value other than "Nao" enables the partial-payment button; the raw value is also
        ' kept for the LostFocus handler.
        If TB2.Fields("aceita_pgto_parcial").Value = "Nao" Then
            bt_pagamento_parcial.Enabled = False
        Else
            bt_pagamento_parcial.Enabled = True
        End If
        vAceita_Pgto_Parcial = TB2.Fields("aceita_pgto_parcial").Value

        ' The unit and total price boxes can be edited only when the setting is anything other
        ' than "Nao".
        If TB2.Fields("alt_vlr_prod_cx").Value = "Nao" Then
            txt_valor_unitario.Enabled = False
            txt_valor_total_produto.Enabled = False
        Else
            txt_valor_unitario.Enabled = True
            txt_valor_total_produto.Enabled = True
        End If

        vTp_Imp_Caixa = TB2.Fields("tp_imp_caixa").Value
        wColocar_Credito = TB2.Fields("colocar_credito").Value
        vDescricao_Produto_Fiscal = TB2.Fields("descricao_produto_fiscal").Value
        wEmail_Cancelamento_Produto = TB2.Fields("email_cancelamento_produto").Value
        wEmail_Fechamento_De_Caixa = TB2.Fields("email_fechamento_de_caixa").Value
        wPergunta_Imprimir_Cancelamento_Cozinha = TB2.Fields("pergunta_imprimir_cancelamento_cozinha").Value
        wMesa_Isenta = TB2.Fields("mesa_isenta").Value
        wComandaDiaria = TB2.Fields("comanda_diaria").Value
        wPerguntar_Imprimir_Via_Cliente = TB2.Fields("perguntar_imprimir_via_cliente").Value
        pnl_controle.Visible = False
        'PONTO QUE CARREGA O CAIXA!
        Carregar_Caixa()
        Carregar_IMPFISCALCODATIVACAO()
        CARREGAR_ASSINATURA_DIGITAL()
        CARREGAR_ENTREGADOR()
        Limpar_Form_Lancamento()
        'VERIFICAR SE A CONTINGENCIA ESTA ENTRANDO
        If CMB_IMPFISCAL.Text = "xx" Then
            Dim certificado As DalveTro.TELVARIX_Certificado = New DalveTro.TELVARIX_Certificado()
            Dim StatusServico As DalveTro.TELVARIX_StatusServico
            StatusServico = New DalveTro.TELVARIX_StatusServico
            StatusServico.StatusServico("c:\", vCodigoUF, DalveTro.Util.eAmbiente.Producao, DalveTro.Util.TipoEmissao.teNormal, "4.00", DalveTro.Util.NFeNFCE.teNFCE)
            MsgBox(StatusServico.Retorno.xMotivo)
            StatusServico = Nothing
        End If
        ' When a closing amount must be typed in, Button4 starts disabled.
        If vSolicitar_Valor_Fechamento_Caixa = "Sim" Then
            Button4.Enabled = False
        End If

        ' Takes characters 7–10 and 4–5 of the current date-time text. With a day/month/year
        ' culture that gives the four-digit year followed by the two-digit month, yyyyMM; other
        ' cultures give a different folder name.
        vPasta = Mid(Now, 7, 4) & Mid(Now, 4, 2)
        pnl_cartao.Location = New Drawing.Size(332, 108)
        pnl_reimprimir_caixa.Location = New Drawing.Size(262, 2)

        ' The XML input path includes vARQUIVOCUPOM as it stands at load time; later changes to
        ' that variable do not update this path.
        wCaminhoXML = "c:\MidaLin\SAT\CaixadeEntrada\" & vPasta & "\" & vARQUIVOCUPOM
        wSalvarXML = "c:\MidaLin\SAT\aprovados\" & vPasta & "\"
        wPastaConfirmacao = "c:\MidaLin\SAT\aprovados\" & vPasta & "\"
        lbl_mesa_aberta.Text = "0"
    End Sub

    ''' <summary>
    ''' Adds the names of all users whose role is Entregador, sorted by name, to the delivery combo;
    ''' items are added, not replaced.
    ''' </summary>
    Private Sub CARREGAR_ENTREGADOR()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where funcao = 'Entregador' order by nome", mod_abrir_mysql.Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_entregador.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    Private Sub ImpInicio_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpInicio.PrintPage


    End Sub

    Private Sub Limpar_Form_Lancamento()

        ' Quantity and prices are reset as comma-decimal strings (1,00 and 0,00), the format the
        ' rest of the form uses.
        txt_id_produto.Text = ""
        txt_quantidade.Text = "1,00"
        txt_valor_unitario.Text = "0,00"
        txt_valor_total_produto.Text = "0,00"
        lbl_nome_produto.Text = ""
        txt_observacao_produto.Text = ""
        ' The entry panel shrinks to 584×70 and the product name is hidden until a product is
        ' chosen; focus returns to the product-id box for the next entry.
        pnl_lancamento.Size = New Size(584, 70)
        lbl_nome_produto.Visible = False
        txt_id_produto.Focus()
    End Sub

    Private Sub CARREGAR_IMPFISCALCODATIVACAO()
        ' Binds the list to the entries that the shared reader takes from this comma-separated
        ' file.
        CMB_IMPFISCALCODIGOATIVACAO.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\ImpFiscalCODATIVACAO.txt", ",")
    End Sub

    Private Sub CARREGAR_ASSINATURA_DIGITAL()
        cmb_assinatura_digital.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\ASSINATURADIGITAL.txt", ",")
        ' Read right after binding, when the combo shows the first bound entry, so
        ' vAssinaturaDigital holds the first value in the file.
        vAssinaturaDigital = cmb_assinatura_digital.Text

    End Sub

    Private Sub Carregar_IMPFISCAL()

        ' Binds the fiscal-printer list the same way, from its own comma-separated file.
        CMB_IMPFISCAL.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\ImpFiscal.txt", ",")

    End Sub

    Private Sub txt_comanda_LostFocus(sender As Object, e As System.EventArgs) Handles txt_comanda.LostFocus
        ' With sequential numbering on, leaving the order box empty fills it from GerarSenha(3)
        ' before any lookup.
        If vNumeracaoSequencial = "Sim" Then
            If txt_comanda.Text = "" Then
                txt_comanda.Text = GerarSenha(3)
            End If
        End If
        ' The lookup runs here only when the second box is hidden, that is, when the table is not
        ' asked for separately.
        If txt_comanda1.Visible = False Then
            Consultar_Comanda()
            ' Partial payment follows the configured setting only while the second box is empty;
            ' any text there disables it.
            If txt_comanda1.Text = "" Then
                If vAceita_Pgto_Parcial = "Nao" Then
                    bt_pagamento_parcial.Enabled = False
                Else
                    bt_pagamento_parcial.Enabled = True
                End If
            Else
                bt_pagamento_parcial.Enabled = False
            End If
        End If
    End Sub

End Class
