Imports IxnoTor
Imports Xunit

' The print manager as the program runs it: the form loads (run folder files, database), each timer tick
' prints the items 002 queued in comanda_b_temp to the installed printer named for their output, and the
' printed tickets are read back from the CUPS PDF stand-in.
Public Class GerenciadorImpressaoTests
    Implements IDisposable

    ''' <summary>
    ''' This note has 95 characters. Cut at 40, it gives characters 1–40, then 41–80 (ending
    ''' mid-word with "p"), then 81–95 ("arte, por favor").
    ''' </summary>
    Private Const Nota = "sem cebola e sem alho, bem passado, com arroz branco e feijao preto servidos a parte, por favor"
    ''' <summary>
    ''' Set by Abrir and disposed by Dispose after each test.
    ''' </summary>
    Private Form As frm_gerenciado_impressao

    ''' <summary>
    ''' Each test starts from a fresh database and dialog log, with queues for COZINHA and BAR only.
    ''' Empresa's ref_01 MESA and ref_02 COMANDA are the labels the tickets print.
    ''' </summary>
    Public Sub New()
        Env.Prepare()
        Env.FreshDatabase()
        Dialogs.Reset()
        Impressoras.Preparar("COZINHA", "BAR")
        Env.Sql("delete from empresa")
        Env.Sql("insert into empresa (id_empresa, razao_social, espaco_itens_coz, marca_impressora, juntar_itens, salto_final_impressao, tamanho_bobina, " &
                "imprimir_separacao_de_produto, imprimir_controle_cozinheiro, ref_01, ref_02) values (1, 'Restaurante', '0', '', '0', 30, '80mm', 'Nao', 'Nao', 'MESA', 'COMANDA')")
        ' Printer names registered in the database. A name here without a queue from
        ' Impressoras.Preparar is the missing-printer case.
        Env.Sql("insert into impressora (porta_saida) values ('COZINHA'), ('BAR')")
        Env.Sql("insert into familia (id_familia, descricao_familia) values (1, 'Pratos'), (2, 'Bebidas')")
        Env.Sql("insert into usuario (id_usuario, nome) values (7, 'Joao')")
        Env.Sql("insert into produto (id_produto, descricao) values (1, 'File a parmegiana'), (2, 'Cerveja'), (3, 'Suco de laranja')")
        ' Table 0012 is open, not a pickup and has no customer name; the pickup test changes
        ' retira and nome_cliente.
        Env.Sql("insert into mesa (id_mesa, mesa_aberta, comanda_bloqueada, retira, nome_cliente) values ('0012', 'Sim', 'Nao', 'Nao', '')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The Sair test may already have disposed the form, so it is checked before disposing.
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Dispose()
    End Sub

    ' An item queued as the cashier queues it: for table 0012 (or a delivery's phone), not printed yet.
    Private Shared Sub Item(ByVal saida As String, ByVal familia As Integer, ByVal produto As Integer, ByVal descricao As String,
                            Optional ByVal observacao As String = "", Optional ByVal referencia As String = "0012",
                            Optional ByVal usuario As String = "7")
        ' Values are concatenated into the SQL. Impresso starts as Nao, and id_mesa is 33, which
        ' tickets print as the COMANDA number.
        Env.Sql("insert into comanda_b_temp (id_referencia, id_usuario, quantidade, id_produto, observacao, impresso, descricao_produto, porta_saida, pedido_app, id_mesa, id_familia) " &
                "values ('" & referencia & "', '" & usuario & "', 1, '" & produto & "', '" & observacao & "', 'Nao', '" & descricao & "', '" & saida & "', 'N', '33', '" & familia & "')")
    End Sub

    ' The form as the program starts it: Load reads the run folder's files and empresa.
    Private Sub Abrir()
        ' Show runs Load, which reads the run folder files and the empresa row, so empresa must be
        ' set before Abrir.
        Form = New frm_gerenciado_impressao()
        Form.Show()
    End Sub

    Private Sub Tick()
        ' Runs the timer's tick handler directly, so each test decides how many ticks happen
        ' without waiting on the interval.
        Evento(Form.Timer1, "OnTick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub TickPrintsEachOutputsTicketOnceAndMarksItsItemsPrinted()
        Item("COZINHA", 1, 1, "File a parmegiana")
        Item("BAR", 2, 2, "Cerveja")
        Item("BAR", 2, 3, "Suco de laranja")
        Abrir()
        Tick()
        ' COZINHA gets one ticket with its one item, and BAR one ticket with both drinks, so items
        ' are grouped by output.
        Dim cozinha = Impressoras.Impressos("COZINHA"), bar = Impressoras.Impressos("BAR")
        Assert.Single(cozinha)
        Assert.Contains("MESA-0012", cozinha(0))
        Assert.Contains("File a parmegiana", cozinha(0))
        Assert.Single(bar)
        Assert.Contains("Cerveja", bar(0))
        Assert.Contains("Suco de laranja", bar(0))
        Assert.DoesNotContain("File a parmegiana", bar(0))
        ' Every item ends marked Sim, in insertion order, and gets a horario_lcto.
        Assert.Equal("Sim Sim Sim", Env.Sql("select group_concat(impresso order by id_interno separator ' ') from comanda_b_temp"))
        Assert.Equal("0", Env.Sql("select count(*) from comanda_b_temp where coalesce(horario_lcto, '') = ''"))
        ' A second tick finds nothing left with impresso Nao and prints nothing new.
        Tick()
        Assert.Single(Impressoras.Impressos("COZINHA"))
        Assert.Single(Impressoras.Impressos("BAR"))
    End Sub

    <Theory>
    <InlineData("0")>
    <InlineData("1")>
    Public Sub NarrowPaperPrintsThe58mmLayoutWithThePickupCustomer(ByVal juntar As String)
        ' 58mm paper is tested in both joining modes. The pickup table puts the customer name in
        ' the header, the CLIENTE line and the CLIENTE RETIRA mark.
        Env.Sql("update empresa set juntar_itens = '" & juntar & "', tamanho_bobina = '58mm'")
        Env.Sql("update mesa set retira = 'Sim', nome_cliente = 'Maria'")
        Item("BAR", 2, 2, "Cerveja")
        Abrir()
        Tick()
        Dim bar = Impressoras.Impressos("BAR")
        Assert.Single(bar)
        Assert.Contains("MESA: 0012 - Maria", bar(0))
        Assert.Contains("COMANDA : 33", bar(0))
        Assert.Contains("CLIENTE: Maria", bar(0))
        Assert.Contains("Cerveja", bar(0))
        Assert.Contains("CLIENTE RETIRA", bar(0))
    End Sub

    <Fact>
    Public Sub JoinedItemsPrintOneTicketPerFamily()
        Env.Sql("update empresa set juntar_itens = '1'")
        Item("BAR", 2, 2, "Cerveja")
        Item("BAR", 1, 1, "File a parmegiana")
        Item("BAR", 2, 3, "Suco de laranja")
        Abrir()
        ' A tick prints one family's ticket per table and printer: the ticket's product look-up reuses
        ' the family loop's recordset (TB2), which ends that loop.
        Tick()
        ' The second tick prints the remaining family. The first tick printed family 1, although
        ' its item was queued second.
        Tick()
        Dim bar = Impressoras.Impressos("BAR")
        Assert.Equal(2, bar.Count)
        Assert.Contains("File a parmegiana", bar(0))
        Assert.DoesNotContain("Cerveja", bar(0))
        Assert.Contains("Cerveja", bar(1))
        Assert.Contains("Suco de laranja", bar(1))
        Assert.DoesNotContain("File a parmegiana", bar(1))
    End Sub

    <Theory>
    <InlineData("0", "80mm")>
    <InlineData("0", "58mm")>
    <InlineData("1", "80mm")>
    <InlineData("1", "58mm")>
    Public Sub NotesAreWrappedIntoFortyCharacterLines(ByVal juntar As String, ByVal bobina As String)
        Env.Sql("update empresa set juntar_itens = '" & juntar & "', tamanho_bobina = '" & bobina & "'")
        Item("COZINHA", 1, 1, "File a parmegiana", Nota)
        Abrir()
        Tick()
        Dim linhas = Impressoras.Impressos("COZINHA").Single().Split(CChar(vbLf))
        ' Lines are matched whole, so each printed line must equal its 40-character chunk without
        ' surrounding spaces, for every paper width and joining mode.
        Assert.Contains(Mid(Nota, 1, 40).Trim(), linhas)
        Assert.Contains(Mid(Nota, 41, 40).Trim(), linhas)
        Assert.Contains(Mid(Nota, 81).Trim(), linhas)
    End Sub

    <Fact>
    Public Sub OpenDeliveryPrintsItsTicketAndItsPickupTimeStaysOffTableTickets()
        ' An open delivery keyed by phone number, with pickup time 20:30.
        Env.Sql("insert into delivery (telefone, status_acompanhamento, horario_entrega) values ('11999990000', 'Aberto', '20:30')")
        Item("BAR", 2, 2, "Cerveja", referencia:="11999990000")
        Abrir()
        Tick()
        Dim bar = Impressoras.Impressos("BAR")
        Assert.Single(bar)
        ' A delivery ticket shows the phone number after F: in place of the table label.
        Assert.Contains("F:11999990000", bar(0))
        Assert.Contains("CLIENTE RETIRA AS 20:30", bar(0))
        Item("BAR", 2, 3, "Suco de laranja")
        Tick()
        bar = Impressoras.Impressos("BAR")
        Assert.Equal(2, bar.Count)
        Assert.Contains("MESA-0012", bar(1))
        ' The next table ticket printed by the same form does not carry the delivery's pickup
        ' time.
        Assert.DoesNotContain("CLIENTE RETIRA AS", bar(1))
    End Sub

    <Fact>
    Public Sub ProductWithItsOwnPrinterGetsASlipThere()
        ' Produto_imprimir_1 sends an extra slip under that name to another printer, here BAR.
        Env.Sql("update produto set produto_imprimir_1 = 'FILE (CHAPA)', impressora_produto_imprimir_1 = 'BAR' where id_produto = 1")
        Item("COZINHA", 1, 1, "File a parmegiana", "bem passado")
        Abrir()
        Tick()
        ' The item's own ticket still prints at its output. The BAR slip adds the table, the slip
        ' name and the note.
        Assert.Single(Impressoras.Impressos("COZINHA"))
        Dim bar = Impressoras.Impressos("BAR")
        Assert.Single(bar)
        Assert.Contains("MESA: 0012", bar(0))
        Assert.Contains("FILE (CHAPA)", bar(0))
        Assert.Contains("bem passado", bar(0))
    End Sub

    <Theory>
    <InlineData("0")>
    <InlineData("1")>
    Public Sub DeliveryFromAnUnknownUserDoesNotPrintTheTableTicketsWaiter(ByVal juntar As String)
        Env.Sql("update empresa set juntar_itens = '" & juntar & "'")
        Env.Sql("insert into delivery (telefone, status_acompanhamento, horario_entrega) values ('11999990000', 'Aberto', '20:30')")
        Item("BAR", 2, 2, "Cerveja")
        ' Queued by user 99, who has no usuario row, and printed in the same tick as Joao's table
        ' ticket.
        Item("BAR", 2, 3, "Suco de laranja", referencia:="11999990000", usuario:="99")
        Abrir()
        Tick()
        Dim entrega = Impressoras.Impressos("BAR").Single(Function(t) t.Contains("Suco de laranja"))
        Assert.DoesNotContain("Joao", entrega)
        ' The delivery slip shows the fallback waiter code, not Joao from the table ticket printed
        ' before it.
        Assert.Contains("COD.GARCOM: NE - CGE", entrega)
    End Sub

    <Fact>
    Public Sub ProductSlipCarriesALongNameOnWithoutLosingCharacters()
        ' This name has 36 characters. The slip prints "1 - " with the first 25, FILE A PARMEGIANA
        ' COM FRI, then TAS E ARROZ on its own line.
        Const nome = "FILE A PARMEGIANA COM FRITAS E ARROZ"
        Env.Sql("update produto set produto_imprimir_1 = '" & nome & "', impressora_produto_imprimir_1 = 'BAR' where id_produto = 1")
        Item("COZINHA", 1, 1, "File a parmegiana")
        Abrir()
        Tick()
        Dim linhas = Impressoras.Impressos("BAR").Single().Split(CChar(vbLf))
        Assert.Contains("1 - " & Mid(nome, 1, 25), linhas)
        Assert.Contains(Mid(nome, 26), linhas)
    End Sub

    <Theory>
    <InlineData("0", "80mm")>
    <InlineData("0", "58mm")>
    <InlineData("1", "80mm")>
    <InlineData("1", "58mm")>
    Public Sub ProductSlipForAPrinterWithNoQueueIsListedAndTheTicketStillPrints(ByVal juntar As String, ByVal bobina As String)
        Env.Sql("update empresa set juntar_itens = '" & juntar & "', tamanho_bobina = '" & bobina & "'")
        ' SEM FILA9 names no installed queue.
        Env.Sql("update produto set produto_imprimir_1 = 'FILE (CHAPA)', impressora_produto_imprimir_1 = 'SEM FILA9' where id_produto = 1")
        Item("COZINHA", 1, 1, "File a parmegiana")
        Item("COZINHA", 1, 3, "Suco de laranja")
        Abrir()
        Tick()
        Dim cozinha = Impressoras.Impressos("COZINHA").Single()
        Assert.Contains("File a parmegiana", cozinha)
        Assert.Contains("Suco de laranja", cozinha)
        ' There is one error row for the unreachable slip printer, while the kitchen ticket with
        ' both items prints anyway.
        Assert.Equal(1, Form.DbgErro.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
    End Sub

    <Fact>
    Public Sub CookControlSlipFollowsEachItemWhenEmpresaAsks()
        ' Sim in imprimir_controle_cozinheiro adds a control slip for each item besides the
        ' ticket.
        Env.Sql("update empresa set imprimir_controle_cozinheiro = 'Sim'")
        Item("COZINHA", 1, 1, "File a parmegiana")
        Item("COZINHA", 1, 3, "Suco de laranja")
        Abrir()
        Tick()
        Dim cozinha = Impressoras.Impressos("COZINHA")
        Dim controles = cozinha.Where(Function(t) t.Contains("Guarde para conferência.")).ToList()
        ' One ticket plus one control slip for each of the two items.
        Assert.Equal(3, cozinha.Count)
        Assert.Equal(2, controles.Count)
        Assert.Contains(controles, Function(t) t.Contains("Mesa:0012") AndAlso t.Contains("File a parmegiana"))
        Assert.Contains(controles, Function(t) t.Contains("Suco de laranja"))
    End Sub

    <Fact>
    Public Sub ItemForAPrinterNotFoundStaysPendingAndIsListed()
        ' Registered in the database but given no queue by Impressoras.Preparar.
        Env.Sql("insert into impressora (porta_saida) values ('CHURRASQUEIRA')")
        Item("CHURRASQUEIRA", 1, 1, "File a parmegiana")
        Item("BAR", 2, 2, "Cerveja")
        Abrir()
        Tick()
        Assert.Single(Impressoras.Impressos("BAR"))
        Dim erros = Form.DbgErro.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
        Assert.Single(erros)
        Assert.Equal("CHURRASQUEIRA", erros(0).Cells(0).Value)
        ' The item whose printer is missing stays Nao, so it is tried again on each tick.
        Assert.Equal("Nao", Env.Sql("select impresso from comanda_b_temp where porta_saida = 'CHURRASQUEIRA'"))
        Tick()
        ' The retry on the second tick adds another error row, so rows accumulate rather than
        ' being replaced.
        Assert.Equal(2, Form.DbgErro.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
    End Sub

    <Fact>
    Public Sub TrayIconShowsTheWindowAndSairClosesItOnlyWhenConfirmed()
        Abrir()
        ' After Load, the window is reached through the tray icon.
        Assert.True(Form.NotifyIcon1.Visible)
        ' Clicking the icon shows the window and hides the icon.
        Evento(Form.NotifyIcon1, "OnClick", EventArgs.Empty)
        Assert.True(Form.Visible)
        Assert.False(Form.NotifyIcon1.Visible)
        ' Answers are queued before each click: No keeps the form open, and Yes below closes and
        ' disposes it.
        Dialogs.Answers.Enqueue(DialogResult.No)
        Form.Button1.PerformClick()
        Assert.False(Form.IsDisposed)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        Form.Button1.PerformClick()
        Assert.True(Form.IsDisposed)
        ' The confirmation is shown on both clicks.
        Assert.Equal(2, Dialogs.Shown.Where(Function(m) m.StartsWith("Se fechar esta aplicação")).Count())
    End Sub
End Class
