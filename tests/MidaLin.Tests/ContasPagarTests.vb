Imports Xunit
Imports MidaLin

' Contas à Pagar: suppliers, payable titles and settling several at once.
Public Class ContasPagarTests
    Inherits TelaDeContas

    ' A supplier as the supplier form writes it.
    Private Shared Sub Fornecedor(ByVal id As String, ByVal nome As String)
        ' Ids are passed already zero-padded to six digits, e.g. '000001', the same form the tests
        ' later query by.
        Env.Sql("insert into fornecedor (id_fornecedor,razao_social,telefone_01) values ('" & id & "','" & nome & "','1133330000')")
    End Sub

    ' An open payable as the payables form writes it.
    Private Shared Sub Titulo(ByVal titulo As String, ByVal parcela As String, ByVal fornecedor As String, ByVal nome As String, ByVal valor As String, ByVal vencimento As String)
        ' Principal and total are the same string, and interest, fine and discount are zero, so a
        ' title made here is worth exactly the value given; each one is launched on 2025-03-01
        ' with status Aberto.
        Env.Sql("insert into contas_pagar (id_titulo,id_parcela,id_fornecedor,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto,valor_total,data_vencimento,observacao,data_lancamento,status) values ('" & titulo & "','" & parcela & "','" & fornecedor & "','" & nome & "','" & valor & "','0','0','0','" & valor & "','" & vencimento & "','','2025-03-01','Aberto')")
    End Sub

    ''' <summary>
    ''' The supplier form end to end: a refused save, two saves, a search that reloads a record, an
    ''' edit and a delete, each checked in the database.
    ''' </summary>
    <Fact>
    Public Sub Cadastro_de_fornecedor_grava_recusa_sem_nome_acha_altera_e_exclui()
        Menu_do_Master().CadFornecedorToolStripMenuItem.PerformClick()
        Dim cad = Forms.frm_cad_fornecedor

        ' Saving with every field empty must be refused; its message is the one checked first
        ' below.
        cad.bt_salvar.PerformClick()
        Digitar(cad.txt_razao_social, "DISTRIBUIDORA BEBIDAS")
        Digitar(cad.txt_cnpj, "11444777000161")
        ' The first saved supplier gets code 000001, with the CNPJ typed alongside it.
        cad.bt_salvar.PerformClick()
        ' Only the name is typed now; the second row's empty CNPJ below shows the fields were
        ' cleared after the first save.
        Digitar(cad.txt_razao_social, "HORTIFRUTI SOL")
        cad.bt_salvar.PerformClick()

        Assert.Equal({"Informe a descrição da familia."}, Dialogs.Shown)
        ' Rows are tab-separated columns joined by line feeds; the two tabs in a row on the second
        ' line are its empty CNPJ.
        Assert.Equal("000001" & vbTab & "11444777000161" & vbTab & "DISTRIBUIDORA BEBIDAS" & vbLf & "000002" & vbTab & vbTab & "HORTIFRUTI SOL",
                     Env.Sql("select id_fornecedor, cnpj, razao_social from fornecedor order by id_fornecedor"))

        cad.bt_pesquisar.PerformClick()
        Dim pesquisa = Forms.frm_pesq_fornecedor
        ' Typing H leaves only HORTIFRUTI SOL in the results.
        Digitar(pesquisa.txt_pesquisa, "H")
        Assert.Equal({"HORTIFRUTI SOL"}, Coluna(pesquisa.dbg_pesq_fornecedor, 1))
        ' Double-clicking the name cell of the first result loads that supplier back into the form
        ' behind the search.
        Clicar(pesquisa.dbg_pesq_fornecedor, 1, 0, duasVezes:=True)
        Assert.Equal("HORTIFRUTI SOL", cad.txt_razao_social.Text)
        Digitar(cad.txt_nome_vendedor, "PEDRO")
        ' Saving a loaded supplier updates its row: the delete check later finds only 000002 left,
        ' so no third row was made.
        cad.bt_salvar.PerformClick()
        Assert.Equal("PEDRO", Env.Sql("select vendedor from fornecedor where id_fornecedor = '000002'"))

        ' Typing 1 in the code field brings up supplier 000001, the one to delete.
        Digitar(cad.txt_id_fornecedor, "1")
        ' The Yes is queued before the click, because the delete asks for confirmation while the
        ' click runs.
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        cad.bt_excluir.PerformClick()
        Assert.Equal("000002", Env.Sql("select id_fornecedor from fornecedor"))
    End Sub

    ''' <summary>
    ''' Payables: a save refused for lack of a supplier, a title split into monthly installments, a
    ''' single title, then settling, reversing and deleting.
    ''' </summary>
    <Fact>
    Public Sub Titulos_a_pagar_sao_lancados_em_parcelas_mensais_baixados_estornados_e_excluidos()
        Fornecedor("000001", "DISTRIBUIDORA BEBIDAS")
        Fornecedor("000002", "HORTIFRUTI SOL")
        Menu_do_Master().CadManContasÀPagarToolStripMenuItem.PerformClick()
        Dim ct = Forms.frm_cad_ct_pagar

        Digitar(ct.txt_titulo, "10")
        Digitar(ct.txt_parcela, "1")
        ' No supplier is chosen yet, so this save is refused with Informe o fornecedor., the first
        ' message checked at the end.
        ct.bt_salvar.PerformClick()
        Digitar(ct.cmb_nome_fornecedor, "DISTRIBUIDORA BEBIDAS")
        ' Installments run from the typed 1 to 3, so title 10 becomes three rows of the same
        ' value.
        Digitar(ct.txt_parcela_final, "3")
        Digitar(ct.txt_valor_principal, "200")
        ' Each installment totals principal plus fine: 200 + 4 = 204.00.
        Digitar(ct.txt_valor_multa, "4")
        ' A due date on the 31st: February clips it to the 28th, and the later months stay on the
        ' 28th, as the expected dates show.
        ct.dt_data_vencimento.Value = New Date(2025, 1, 31)
        ct.bt_salvar.PerformClick()
        ' Title 11 is saved without touching the due date; the test expects it one month after the
        ' last installment of title 10, on 2025-04-28.
        Digitar(ct.txt_titulo, "11")
        Digitar(ct.txt_parcela, "1")
        Digitar(ct.cmb_nome_fornecedor, "HORTIFRUTI SOL")
        ' Typed with a decimal comma, 35,5 is stored as 35.50.
        Digitar(ct.txt_valor_principal, "35,5")
        ct.bt_salvar.PerformClick()

        ' Title and installment codes are zero-padded: 10 becomes 000000010 and 1 becomes 001.
        Assert.Equal("000000010" & vbTab & "001" & vbTab & "204.00" & vbTab & "2025-01-31" & vbLf &
                     "000000010" & vbTab & "002" & vbTab & "204.00" & vbTab & "2025-02-28" & vbLf &
                     "000000010" & vbTab & "003" & vbTab & "204.00" & vbTab & "2025-03-28" & vbLf &
                     "000000011" & vbTab & "001" & vbTab & "35.50" & vbTab & "2025-04-28",
                     Env.Sql("select id_titulo, id_parcela, valor_total, data_vencimento from contas_pagar order by id_titulo, id_parcela"))

        Digitar(ct.txt_titulo, "10")
        Digitar(ct.txt_parcela, "2")
        Digitar(ct.cmb_nome_fornecedor, "DISTRIBUIDORA BEBIDAS")
        ' The stored 204.00 shows with a decimal comma.
        Assert.Equal("204,00", ct.txt_valor_total.Text)
        ct.dt_data_pagamento.Value = New Date(2025, 2, 27)
        ' Settling marks installment 002 paid on the date in the payment picker.
        ct.bt_baixar.PerformClick()
        Assert.Equal("Pago" & vbTab & "2025-02-27", Env.Sql("select status, data_pagamento from contas_pagar where id_parcela = '002'"))
        Digitar(ct.txt_titulo, "10")
        Digitar(ct.txt_parcela, "2")
        Digitar(ct.cmb_nome_fornecedor, "DISTRIBUIDORA BEBIDAS")
        ' A paid installment loaded again has its settle button turned off.
        Assert.False(ct.bt_baixar.Enabled)
        ' Reversal puts the installment back to Aberto.
        ct.bt_extorno.PerformClick()
        Assert.Equal("Aberto", Env.Sql("select status from contas_pagar where id_parcela = '002'"))

        Digitar(ct.txt_titulo, "11")
        Digitar(ct.txt_parcela, "1")
        Digitar(ct.cmb_nome_fornecedor, "HORTIFRUTI SOL")
        ' Answers the delete confirmation, whose question is the last of the messages checked
        ' next.
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        ct.bt_excluir.PerformClick()
        Assert.Equal({"Informe o fornecedor.", "Processo finalizado com sucesso", "Extorno efetuado.", "Deseja realmente excluir?"}, Dialogs.Shown)
        Assert.Equal("0", Env.Sql("select count(*) from contas_pagar where id_titulo = '000000011'"))
    End Sub

    ' F4 on a title already paid, whose Baixar button is off, settles nothing again.
    <Fact>
    Public Sub F4_nao_baixa_de_novo_um_titulo_ja_pago()
        Fornecedor("000001", "DISTRIBUIDORA BEBIDAS")
        Titulo("000000010", "001", "000001", "DISTRIBUIDORA BEBIDAS", "204.00", "2025-03-05")
        ' The title is made paid on 2025-03-04, the date the final check requires to survive.
        Env.Sql("update contas_pagar set status = 'Pago', data_pagamento = '2025-03-04'")
        Menu_do_Master().CadManContasÀPagarToolStripMenuItem.PerformClick()
        Dim ct = Forms.frm_cad_ct_pagar

        Digitar(ct.txt_titulo, "10")
        Digitar(ct.txt_parcela, "1")
        Digitar(ct.cmb_nome_fornecedor, "DISTRIBUIDORA BEBIDAS")
        Assert.False(ct.bt_baixar.Enabled)
        ' A different payment date, so that a second settlement would show up in the data.
        ct.dt_data_pagamento.Value = New Date(2025, 6, 2)
        Tecla(ct, Keys.F4)

        ' Status and original date are unchanged: F4 did not settle while the button was off.
        Assert.Equal("Pago" & vbTab & "2025-03-04", Env.Sql("select status, data_pagamento from contas_pagar"))
    End Sub

    ''' <summary>
    ''' Settling several payables: only open titles due in the chosen period are listed, and
    ''' clicking a row's baixa cell pays that title.
    ''' </summary>
    <Fact>
    Public Sub Baixa_de_varios_titulos_paga_cada_um_clicado_entre_os_abertos_do_periodo()
        Fornecedor("000001", "DISTRIBUIDORA BEBIDAS")
        Fornecedor("000002", "HORTIFRUTI SOL")
        Titulo("000000010", "001", "000001", "DISTRIBUIDORA BEBIDAS", "204.00", "2025-03-05")
        Titulo("000000010", "002", "000001", "DISTRIBUIDORA BEBIDAS", "204.00", "2025-04-05")
        ' Titles 10/001 and 11/001 fall in March; 10/002 is due in April and stays out of the
        ' search.
        Titulo("000000011", "001", "000002", "HORTIFRUTI SOL", "35.50", "2025-03-20")
        Menu_do_Master().SM_Baixa_Varios_Titulos_CP.PerformClick()
        Dim baixa = Forms.frm_cad_ct_pagar_baixa_varios_titulos

        baixa.dt_data_inicial.Value = New Date(2025, 3, 1)
        baixa.dt_data_final.Value = New Date(2025, 3, 31)
        baixa.bt_pesquisar.PerformClick()
        ' Both lists are sorted, so the check doesn't depend on the grid's row order.
        Assert.Equal({"HORTIFRUTI SOL", "DISTRIBUIDORA BEBIDAS"}.OrderBy(Function(n) n), Coluna(baixa.dbg_cp, 3).OrderBy(Function(n) n))
        ' The row is found by its title code in column 0, for the same reason.
        Dim linha = Array.IndexOf(Coluna(baixa.dbg_cp, 0), "000000011")
        Clicar(baixa.dbg_cp, baixa.baixa.Index, linha)
        ' The paid row leaves the grid, and only the other supplier remains.
        Assert.Equal({"DISTRIBUIDORA BEBIDAS"}, Coluna(baixa.dbg_cp, 3))
        ' What was the other row is now row 0.
        Clicar(baixa.dbg_cp, baixa.baixa.Index, 0)

        Assert.Empty(Coluna(baixa.dbg_cp, 0))
        ' The paid titles get today's date, not a picker value; the April installment stays Aberto
        ' with no payment date, shown as NULL.
        Assert.Equal("001" & vbTab & "Pago" & vbTab & Format(Today, "yyyy-MM-dd") & vbLf & "002" & vbTab & "Aberto" & vbTab & "NULL" & vbLf & "001" & vbTab & "Pago" & vbTab & Format(Today, "yyyy-MM-dd"),
                     Env.Sql("select id_parcela, status, data_pagamento from contas_pagar order by id_titulo, id_parcela"))
    End Sub

    ''' <summary>
    ''' Turning off the bulk-settle permission must not touch the single payable screen.
    ''' </summary>
    <Fact>
    Public Sub Baixa_de_varios_titulos_fica_fechada_no_menu_de_quem_nao_tem_a_permissao()
        ' The permission is cleared on every row before the menu is built, so the menu sees it.
        Env.Sql("update permissao set cad_baixa_varios_titulos_cp = '0'")

        Dim menu = Menu_do_Master()

        Assert.False(menu.SM_Baixa_Varios_Titulos_CP.Enabled)
        ' The single payable screen stays reachable.
        Assert.True(menu.CadManContasÀPagarToolStripMenuItem.Enabled)
    End Sub

End Class
