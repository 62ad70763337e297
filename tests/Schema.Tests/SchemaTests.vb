Imports System.IO
Imports ADODB
Imports Xunit

' The schema that ships with the code (002_MidaLin/db/MidaLin.sql) and the online-ordering stand-in
' (stubs/OnlineOrdering/OnlineOrdering.sql), tried with the programs' own statements, copied as the
' code sends them through the ADODB replacement.
Public Class SchemaTests
    ''' <summary>
    ''' Connection string for the local MidaLin database, used by every test here except the
    ''' online-ordering one, which opens its own two logins.
    ''' </summary>
    Private Const Local = "DRIVER= {MySQL ODBC 3.51 Driver};SERVER=127.0.0.1;PORT=3306;DATABASE=MidaLin;UID=root;PWD=root; OPTION=35"

    ' The empresa columns that login (frm_cad_acesso), menu load (frm_menu), cashier load (frm_cad_caixa)
    ' and the print manager read into String variables with no NULL check.
    Private Shared ReadOnly EmpresaLida As String() = (
        "id_empresa,razao_social,imprimir_itens_cancelados,codigo_uf,cnpj,codigo_cliente_vali," &
        "local_backup,pct,adicionar_taxa_preco,gerar_excel,welriza_habilitado,imp_duas_linhas_produto,cad_cliente_comanda," &
        "email_contador,email_baixa_manual_estoque,usa_welriza,email_proprietario,contrato_lido," &
        "ImpFiscal,aceita_pgto_parcial,agrupar_produto_fechamento_conta,alt_vlr_prod_cx,alterar_taxa_servico,avisar_estoque_baixo," &
        "bairro,baixa_delivery,chave_pix,cidade,codigo_municipio,colocar_credito,comanda_diaria,conta_resumida," &
        "controlar_tempo_preparo,dados_cliente_conta,descricao_produto_fiscal,email_cancelamento_produto,email_fechamento_de_caixa," &
        "endereco,entregador_no_caixa,fechar_conta_emissao_cupom,formato_mesa,id_produto_fiscal,imp_acima_de,imp_como_foi_recebido," &
        "imp_cupom_aut,imp_obs_prod_conta,imp_resumo_caixa,impressora_sat,imprimir_cancelamento,imprimir_comanda_do_caixa," &
        "imprimir_divisao_conta,imprimir_fechamento_caixa,imprimir_ficha_consumo,imprimir_fp_via_cliente,imprimir_liberacao_comanda," &
        "imprimir_pagamento_parcial,imprimir_resumo_garcom,indexar_cliente_comanda,itoken,marca_impressora,mesa_isenta,modelo_gaveta," &
        "mostra_cartao_credito,mostra_cartao_debito,mostra_cheque,mostra_dinheiro,mostra_entrada,mostra_fiado,mostra_sangria,mostra_ticket," &
        "nome_fantasia,numeracao_sequencial,observacao,pergunta_imprimir_cancelamento_cozinha,perguntar_imprimir_via_cliente,porta_gaveta," &
        "regime_tributario,separar_cartao,separar_prod_fam_fecha_caixa,serie_nf,solicita_senha_cancelamento_item,solicitar_mesa," &
        "solicitar_motivo_cancelamento,solicitar_valor_fechamento_caixa,status_nfce,tamanho_bobina,touch,tp_imp_caixa," &
        "unificar_comanda_cozinha,verificar_comanda_por_mesa,verificar_qtde_pessoa,espaco_itens_coz,imprimir_controle_cozinheiro," &
        "imprimir_separacao_de_produto,juntar_itens,ref_01,ref_02").Split(","c)

    ' The empresa numbers the menu and cashier use in arithmetic.
    Private Shared ReadOnly EmpresaNumeros As String() =
        "aliquota_imposto,taxa_cartao,percentual_garcom,mesa_acima_de,qtde_vias_assina,taxa_consumacao,salto_final_impressao".Split(","c)

    ' Every permission frm_menu's Montar_Menu checks with Permissao_Liberada (value "1" enables it).
    Private Shared ReadOnly Permissoes As String() = (
        "cad_bairro,cad_cliente,cad_ct_pagar,cad_ct_rec,cad_empresa,cad_estoque,cad_familia,cad_fornecedor,cad_mesa,cad_produto," &
        "cad_usuario,pesq_cliente,rel_clientes,rel_contas_pagar_1,rel_contas_receber_1,rel_estoque_minimo_maximo,rel_fornecedores," &
        "rel_lista_estoque,rel_lista_preco,pesquisa_apuracao_caixa,rel_vendas,rel_produtos_vendidos,rel_atend_garcom,pesq_itens_excluidos," &
        "pesq_resumo_produtos_vendidos,pesq_gerencia,controle_entrega,pesq_entrega,cad_baixa_varios_titulos_cp,baixa_ct_rec,produto_cliente," &
        "cad_nf_entrada,pesq_nf_entrada,carregar_pesquisa_gerencial,config_welriza,excluir_venda_finalizada,pesq_venda_welriza,pesq_avaliacao," &
        "pesq_mov_produto,imp_ficha_tecnica,pesq_ult_pedido").Split(","c)

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test and for each InlineData row. Each of
    ''' them therefore starts from a dropped and reloaded MidaLin, so a theory row cannot see what
    ''' an earlier row inserted.
    ''' </summary>
    Public Sub New()
        Env.FreshDatabase()
    End Sub

    ''' <summary>
    ''' Feeds a whole SQL script to the mariadb client through bash. The file arrives on standard
    ''' input, so the script itself chooses or creates its databases.
    ''' </summary>
    Private Shared Sub Carregar(ByVal arquivo As String)
        Dim p = Process.Start(New ProcessStartInfo("bash", "-c ""mariadb -uroot -proot < '" & arquivo & "'""") With {
            .UseShellExecute = False, .RedirectStandardError = True})
        ' Standard error is read to the end before waiting. A child that fills the redirected pipe
        ' would otherwise block, and WaitForExit would never return.
        Dim erros = p.StandardError.ReadToEnd()
        p.WaitForExit()
        ' A non-zero exit fails the test, with the client's error text as the assertion message.
        Assert.True(p.ExitCode = 0, erros)
    End Sub

    ''' <summary>
    ''' Opens an ADODB connection and insists it is open before handing it back. State 1 is ADO's
    ''' adStateOpen.
    ''' </summary>
    Private Shared Function Abrir(ByVal conexao As String) As Connection
        Dim c As New Connection
        c.Open(conexao)
        Assert.Equal(1, c.State)
        Return c
    End Function

    ' A Command with "?" values, the way the code's Criar_Comando/Comando helpers build one.
    Private Shared Function Comando(ByVal c As Connection, ByVal sql As String, ByVal valores As String()) As Command
        ' Values are bound by position to the "?" markers in the order given. Each one is an
        ' unnamed input of type adVarChar and size 255, so numbers and dates travel as text and
        ' the server converts them.
        Dim cmd As New Command With {.ActiveConnection = c, .CommandText = sql}
        For Each v In valores
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, v))
        Next
        Return cmd
    End Function

    ' Runs a statement; a query must hold every field the code reads from it.
    Private Shared Sub Executar(ByVal c As Connection, ByVal sql As String, ByVal campos As String, ByVal valores As String)
        ' An empty valores string must give no parameters, because splitting "" would yield one
        ' empty value. Otherwise "|" separates them, so "13:10:02|1" binds "13:10:02" to the first
        ' marker and "1" to the second.
        Dim cmd = Comando(c, sql, If(valores = "", {}, valores.Split("|"c)))
        ' Queries are told apart by their first word, ignoring case, so both "select" and "Select"
        ' are opened as recordsets. Every other statement goes through Execute.
        If sql.TrimStart().StartsWith("select", StringComparison.OrdinalIgnoreCase) Then
            Dim tb As New Recordset With {.CursorLocation = CursorLocationEnum.adUseClient}
            ' Opened with the client cursor, dynamic and optimistic settings that the programs
            ' use, so the statement is tried the way they run it.
            tb.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' The check concerns the columns, not the rows. A query that matches nothing still
            ' passes, provided every named field can be looked up.
            For Each campo In campos.Split(","c)
                Assert.NotNull(tb.Fields(campo))
            Next
            tb.Close()
        Else
            cmd.Execute()
        End If
    End Sub

    <Fact>
    Public Sub FirstRunDataLetsLoginMenuCashierAndPrintManagerStart()
        ' Loading again over a loaded database changes nothing.
        Carregar(Path.Combine(Env.RepoRoot, "002_MidaLin", "db", "MidaLin.sql"))
        ' Opened after the second load, so the checks below see the state a repeated install
        ' leaves.
        Dim c = Abrir(Local)

        Dim tb As New Recordset With {.CursorLocation = CursorLocationEnum.adUseClient}
        tb.Open("Select * from empresa", c, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' The first-run data must hold exactly one company row. The screens read that single row.
        Assert.Equal(1, tb.RecordCount)
        tb.MoveFirst()
        ' Blank razão social and CNPJ: the first login opens the company setup.
        Assert.True(tb.Fields!razao_social.Value = "" And tb.Fields!cnpj.Value = "")
        ' Assigning Value to a String makes VB convert it, and DBNull does not convert to String.
        ' A NULL in any listed column therefore fails here, as it would in the programs that read
        ' it without a check.
        For Each campo In EmpresaLida
            Dim texto As String = tb.Fields(campo).Value
        Next
        For Each campo In EmpresaNumeros
            ' Same test with Double: a NULL, or text that is not a number, fails the conversion.
            Dim numero As Double = tb.Fields(campo).Value
        Next
        ' The cashier numbers the register from proximo_caixa + 1; the print manager prints only with "0" or "1".
        Assert.Equal(2, tb.Fields("proximo_caixa").Value + 1)
        ' Compared as text, because the print manager tests the string "0" or "1".
        Assert.Equal("0", tb.Fields("juntar_itens").Value)

        Dim permissao As New Recordset With {.CursorLocation = CursorLocationEnum.adUseClient}
        ' Looks up the master user's permission row with a bound parameter, the way the menu does.
        permissao.Open(Comando(c, "Select * from permissao where id_usuario = ?", {"MASTER10"}), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Exactly one row is expected. The loop below reads only the first.
        Assert.Equal(1, permissao.RecordCount)
        permissao.MoveFirst()
        For Each campo In Permissoes
            ' Each permission is compared with the text "1", the value that enables it in the
            ' menu.
            Assert.Equal("1", permissao.Fields(campo).Value)
        Next
        c.Close()
    End Sub

    ' Statements of each program, in the order a day runs: the cashier opens its register and queues an
    ' item, the print manager polls and marks it printed, the waiter screens read and open a table.
    <Theory>
    <InlineData("select * from usuario where id_usuario = ?", "senha,acesso_sistema,funcao", "MASTER10")>
    <InlineData("insert into caixa_AF(id_caixa,id_usuario,hora_abertura,data_abertura,valor_total,valor_desconto,valor_dinheiro,valor_cheque,valor_cartao_debito, valor_cartao_credito, valor_ticket,status,valor_abertura,valor_garcom,valor_fiado,valor_pagamento_parcial,turno,valor_app_delivery, debito_mastercard,debito_visa,debito_elo,debito_outros,credito_mastercard,credito_visa,credito_elo,credito_outros) values('000000001','MASTER10','13:05:00', '2024/03/05' ,'0','0','0','0','0','0', '0','Aberto','150.50','0','0','0','Noite','0', '0','0','0','0','0','0','0','0')", "", "")>
    <InlineData("Select * from caixa_AF where id_caixa = ?", "valor_abertura,hora_abertura,data_abertura,turno,status", "000000001")>
    <InlineData("insert into comanda_b_temp(id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque,um,id_caixa, descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,imp_compl,status_compl,id_fornecedor,razao_social,taxa_servico,pra_ja, aguardar_impressao) values ('0012','MASTER10','1.5','000001','sem cebola','2024/03/05','Nao','Nao', '32.90','49.35','Nao','UN', '','File a parmegiana','','','COZINHA','N','','13:10:00','Nao','000001','', '','','','Sim','0','')", "", "")>
    <InlineData("insert into contas_Receber (id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto,valor_total, data_vencimento,observacao,data_lancamento,status,id_comanda) values (?, '999', ?, ?, ?,'0','0', '0', ?, ?, 'Lançado pelo ASSINA do caixa. ', ?,'Aberto', ?)", "", "1|000001|Maria|49.35|49.35|2024-03-05|2024-03-05|000000042")>
    <InlineData("update comanda_b_temp set viagem = 'Nao'  where (viagem is null)", "", "")>
    <InlineData("Select * from comanda_b_temp where impresso = 'Nao'", "porta_saida,id_referencia,id_interno,id_mesa,id_familia,quantidade,descricao_produto,observacao,ID_USUARIO,viagem,pra_ja,aguardar_impressao,horario_lcto", "")>
    <InlineData("update comanda_b_temp set impresso = 'Sim',horario_lcto = ? where id_interno = ?", "", "13:10:02|1")>
    <InlineData("Select * from mesa", "id_mesa,mesa_aberta,comanda_bloqueada,nome_cliente,retira", "")>
    <InlineData("update mesa set mesa_aberta = 'Sim', nome_cliente = ?, retira = 'Nao' where id_mesa = ?", "", "Maria|0012")>
    Public Sub ProgramStatementsRunOnTheSchema(ByVal sql As String, ByVal campos As String, ByVal valores As String)
        ' Each row gets its own connection on a freshly loaded database. An update or select that
        ' matches no row still passes, since Executar checks only that the statement runs and the
        ' columns exist.
        Dim c = Abrir(Local)
        Executar(c, sql, campos, valores)
        c.Close()
    End Sub

    ' The online-ordering stand-in takes the two logins the code makes (menu: evrevo_evrevo; cashier:
    ' welriza_welriza), each under the host name the code gives, and runs the code's statements there.
    <Fact>
    Public Sub OnlineOrderingReplacementTakesTheCodesLoginsAndStatements()
        Env.Sql("DROP DATABASE IF EXISTS evrevo_evrevo")
        Env.Sql("DROP DATABASE IF EXISTS welriza_welriza")
        Carregar(Path.Combine(Env.RepoRoot, "stubs", "OnlineOrdering", "OnlineOrdering.sql"))

        Dim menu = Abrir("DRIVER= {MySQL ODBC 3.51 Driver};SERVER=www.evrevo.example;PORT=3306;DATABASE=evrevo_evrevo;UID=USUARIO_AQUI;PWD=SENHA_AQUI; OPTION=35")
        ' Run directly on the connection, with no parameters, the way the menu writes a card type.
        menu.Execute("insert into tp_cartao (id_restaurante,descricao_tp_cartao) values ('000000000','Visa')")
        Executar(menu, "Select * from tp_cartao where id_restaurante = ?", "descricao_tp_cartao", "000000000")
        ' No product is inserted first, so this query may return no rows. It passes as long as the
        ' four columns exist.
        Executar(menu, "Select * from produto where id_produto = '000001' and id_restaurante = '000000000'", "id_produto,nome_produto,valor_produto,venda_pausada_produto", "")
        menu.Close()

        Dim caixa = Abrir("DRIVER= {MySQL ODBC 3.51 Driver};SERVER=www.portal-remoto.example;PORT=3306;DATABASE=welriza_welriza;UID=usuario_banco;PWD=SENHA_PLACEHOLDER; OPTION=35")
        ' The cashier's login and its calls on delivery_a, with "abc" as the order key.
        Executar(caixa, "select * from delivery_a where chave_unica = ?", "origem_pedido", "abc")
        Executar(caixa, "update delivery_a set status_pedido = '5', pedido_baixado = 'Sim' where chave_unica = ?", "", "abc")
        ' Three values fill the three markers in order: the credit balance, the accumulated credit
        ' and the phone that selects the customer.
        Executar(caixa, "update cliente set meus_creditos = ?, credito_acumulado = ?, primeiro_pedido =  'Nao' where telefone_cliente = ?", "", "2.50|10.00|11999990000")
        caixa.Close()
    End Sub
End Class
