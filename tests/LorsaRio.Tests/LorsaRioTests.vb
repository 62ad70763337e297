Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports LorsaRio
Imports Xunit

' The waiter program's jobs, each through its own screens as the order-entry screen (frm_cad_pdv, the
' main form) opens them, on the MidaLin database loaded from the schema that ships with the code.
Public Class LorsaRioTests
    Implements IDisposable

    ''' <summary>
    ''' The main form of the current test, set by Abrir_Pdv; Produto, Pedido and every assertion on
    ''' the order screen read it, so each test calls Abrir_Pdv before them.
    ''' </summary>
    Private pdv As frm_cad_pdv

    ' Waiters, tables, families, products (the burger uses one bread as ingredient), customers with
    ' credit and the cashier opened in MidaLin.
    Private Const Dados As String =
        "update empresa set razao_social = 'RESTAURANTE TESTE', avisar_estoque_baixo = 'Sim', indexar_cliente_comanda = 'Nao';" &
        "insert into mesa (id_mesa, mesa_aberta, comanda_bloqueada) values ('0001','Nao','Nao'), ('0002','Nao','Nao'), ('0003','Nao','Nao'), ('0004','Nao','Sim');" &
        "insert into familia (id_familia, descricao_familia, aparecer_app) values ('01','LANCHES','Sim'), ('02','BEBIDAS','Sim'), ('03','INTERNO','Nao');" &
        "insert into produto (id_produto, descricao, valor_venda, um, porta_saida, id_familia, produto_ativo, quantidade_estoque, estoque_minimo, taxa_servico) values " &
        "('000001','X-BURGUER',18.50,'UN','COZINHA','01','Sim',50,5,'Sim'), ('000002','REFRIGERANTE',6.00,'UN','BAR','02','Sim',4,10,'Sim'), " &
        "('000003','PAO',0.50,'UN','COZINHA','01','Sim',100,0,'Nao'), ('000004','SUCO VELHO',5.00,'UN','BAR','02','Nao',10,0,'Sim');" &
        "insert into composicao_produto (id_produto, id_produto_comp, quantidade) values ('000001','000003',1);" &
        "insert into usuario (id_usuario, nome, funcionario_ativo, acesso_sistema) values ('000001','JOAO','Sim','Sim'), ('000002','MARIA','Sim','Sim'), ('000003','PEDRO','Nao','Sim');" &
        "insert into cliente (id_cliente, razao_social, telefone_1, endereco, numero, bairro, valor_credito) values ('000010','ANA SILVA','11999990000','RUA A','10','CENTRO',100), ('000011','BRUNO SILVA','11988880000','RUA B','20','CENTRO',5);" &
        "insert into caixa_af (id_caixa, id_usuario, hora_abertura, status, turno) values ('000000007','000001','08:00:00','Aberto','MANHA');"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts from a fresh database holding
    ''' only Dados, with the message-box log emptied.
    ''' </summary>
    Public Sub New()
        ' Quantities and prices are typed and asserted in pt-BR form: "1,00" is read as one, and
        ' sums show as "38,50", while the database returns "37.00".
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("pt-BR")
        Env.Prepare()
        ' The database is wiped before Dados is inserted; inserting first would leave the seed
        ' rows to be wiped.
        Env.FreshDatabase()
        Env.Sql(Dados)
        Dialogs.Reset()
        ' The printers, before anything prints (Mono keeps the list it first reads): the default "Padrao",
        ' as the start makes it, and the print manager's kitchen and bar.
        Impressoras.Preparar("Padrao", "COZINHA", "BAR")
        ' PRINTER names Padrao as the default queue, so the receipt of a paid sale lands in the
        ' Padrao folder that PaidSalePrintsItsReceiptAndItsKitchenAndBarTickets reads back.
        Environment.SetEnvironmentVariable("PRINTER", "Padrao")
        ' Reading the list here, once the three queues exist, makes it the list kept for the rest
        ' of the run.
        Dim filas = Drawing.Printing.PrinterSettings.InstalledPrinters
    End Sub

    ''' <summary>
    ''' Every form left open is disposed, so the My.Forms default instance is built again on its
    ''' next use and each test gets an order screen with empty fields.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the list first, because a disposed form leaves Application.OpenForms while
        ' the loop is still walking it.
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    ' The program's main form, loaded as at the start: it connects from the c:\MidaLin files.
    Private Function Abrir_Pdv() As frm_cad_pdv
        pdv = LorsaRio.My.MyProject.Forms.frm_cad_pdv
        ' Show runs the form's Load, which connects and fills its lists; DoEvents then lets the
        ' queued messages run before the test touches any field.
        pdv.Show()
        Application.DoEvents()
        Return pdv
    End Function

    ' Types into a field and leaves it for the next one, as the Tab key does (its LostFocus runs).
    Private Shared Sub Digitar(ByVal campo As Control, ByVal texto As String)
        ' Focus first, so that moving on with SelectNextControl makes the field lose focus and its
        ' LostFocus handler runs, which setting Text alone does not do.
        campo.Focus()
        campo.Text = texto
        ' The arguments are forward, tab stops only, nested controls and wrap around, as the Tab
        ' key moves.
        campo.FindForm().SelectNextControl(campo, True, True, True, True)
    End Sub

    ' A key pressed on a screen (the field with the focus gets it, the form first where its KeyPreview is
    ' on), through its own message handling.
    Private Shared ReadOnly WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Shared Sub Tecla(ByVal tela As Form, ByVal tecla As Keys)
        ' With no focused control the key goes to the form itself.
        Dim alvo As Control = If(tela.ActiveControl, tela)
        ' WndProc is protected, so it is invoked by reflection with a WM_KEYDOWN (&H100) message
        ' whose wParam is the key code; the key then takes the same path as a real key press,
        ' including the form's KeyPreview.
        WndProc.Invoke(alvo, {Message.Create(alvo.Handle, &H100, New IntPtr(tecla), IntPtr.Zero)})
    End Sub

    ' The next modal screen of the given type is handed to acao (a message box is answered by Dialogs);
    ' a failure there closes the screen and is raised again by Clicar.
    Private erro As Exception

    ' The screen's own message loop runs acao, so the message boxes it raises are answered too.
    Private Sub Na_Tela(Of T As Form)(ByVal acao As Action(Of T))
        ' Each screen Dialogs reports gets this handler; a form of another type is not passed to
        ' acao but is still closed below.
        Dialogs.OnForm = Sub(f)
                             ' BeginInvoke queues acao onto the screen's message loop, so it runs
                             ' after ShowDialog has started and the message boxes acao raises are
                             ' answered there.
                             f.BeginInvoke(New Action(
                                 Sub()
                                     Try
                                         If TypeOf f Is T Then acao(DirectCast(f, T))
                                     Catch ex As Exception
                                         ' An exception thrown inside the screen's loop would not
                                         ' reach the test, so it is kept in erro for Clicar to
                                         ' raise.
                                         erro = ex
                                     End Try
                                     ' The check skips screens that acao or their own save button
                                     ' already closed; closing a disposed form would throw.
                                     ' Closing ends ShowDialog, which lets the button's click in
                                     ' Clicar return.
                                     If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                 End Sub))
                         End Sub
    End Sub

    Private Sub Clicar(ByVal botao As Button)
        ' PerformClick runs the click handler to its end, including any modal screen it opens and
        ' the acao given to Na_Tela, so erro is set by the time the check below runs.
        botao.PerformClick()
        ' The screen's exception is wrapped with its message and kept as the inner exception, so
        ' the test fails with the failure that happened on the screen.
        If erro IsNot Nothing Then Throw New Exception("Na tela: " & erro.Message, erro)
    End Sub

    ''' <summary>
    ''' Adds one product to the order grid: the code is looked up before the quantity is set, as at
    ''' the screen, then the Incluir button adds the row.
    ''' </summary>
    Private Sub Produto(ByVal id As String, Optional ByVal quantidade As String = "1,00", Optional ByVal obs As String = "")
        pdv.txt_id_produto.Text = id
        pdv.Consultar_Produto_Geral()
        pdv.txt_quantidade.Text = quantidade
        ' An empty obs leaves the observation field as it is, instead of clearing it.
        If obs <> "" Then pdv.txt_observacao.Text = obs
        Clicar(pdv.bt_incluir)
    End Sub

    ''' <summary>
    ''' Sets both fields directly, without the LostFocus that Digitar triggers.
    ''' </summary>
    Private Sub Pedido(ByVal garcom As String, ByVal comanda As String)
        pdv.txt_id_garcom.Text = garcom
        pdv.txt_id_comanda.Text = comanda
    End Sub

    <Fact>
    Public Sub PickingTheWaiterListsActiveWaitersAndFillsTheOrder()
        Abrir_Pdv()
        Dim nomes As New List(Of String)
        Na_Tela(Of frm_pesq_escolhe_usuario)(
            Sub(f)
                ' Tile captions in their shown order; PEDRO is left out because funcionario_ativo
                ' is Nao for him.
                nomes.AddRange(f.flw_usuario.Controls.Cast(Of Control).Select(Function(c) c.Text))
                Clique_No_Controle(f.flw_usuario.Controls.Cast(Of Control).First(Function(c) c.Text = "MARIA"))
            End Sub)
        Clicar(pdv.bt_garcom)

        Assert.Equal({"JOAO", "MARIA"}, nomes)
        ' Picking MARIA writes her id, 000002, into the waiter field.
        Assert.Equal("000002", pdv.txt_id_garcom.Text)

        ' A product without a waiter is refused.
        pdv.txt_id_garcom.Text = ""
        pdv.txt_id_comanda.Text = "0001"
        Produto("1")
        Assert.Contains("Informe o garçom.", Dialogs.Shown)
        ' The refused product adds no row to the order grid.
        Assert.Equal(0, pdv.dbg_itens.RowCount)
    End Sub

    <Fact>
    Public Sub LaunchingProductsQueuesThemForThePrintManagerAndOpensTheTable()
        Abrir_Pdv()
        Pedido("000001", "0001")
        ' The burger from the family tiles, without its bread.
        Na_Tela(Of frm_pesq_escolhe_produto)(
            Sub(f)
                ' Tapping LANCHES shows that family's active products, X-BURGUER and PAO, hence 2
                ' tiles.
                Clique_No_Controle(f.flw_familia.Controls.Cast(Of Control).First(Function(c) c.Text = "LANCHES"))
                Assert.Equal(2, f.flw_produto.Controls.Count)
                DirectCast(f.flw_produto.Controls.Cast(Of Control).First(Function(c) c.Text = "X-BURGUER"), Button).PerformClick()
            End Sub)
        Clicar(pdv.bt_escolhe_produto)
        Assert.Equal("000001", pdv.txt_id_produto.Text)
        Assert.Equal("18,50", pdv.txt_valor_unitario.Text)
        Na_Tela(Of frm_remove_item)(
            Sub(f)
                ' Row 0 is PAO, the burger's only ingredient in composicao_produto; marking column
                ' 1 asks for it to be removed.
                f.dbg_remover.Rows(0).Cells(1).Value = "x"
                f.bt_salvar.PerformClick()
            End Sub)
        Clicar(pdv.bt_remove_item)
        Assert.Equal(" Remover: PAO,", pdv.txt_observacao.Text)
        ' 2 × 18,50 = 37,00 for the burgers, plus 3 × 0,50 = 1,50 for the breads from the next
        ' line, makes the 38,50 asserted.
        pdv.txt_quantidade.Text = "2"
        Clicar(pdv.bt_incluir)
        Produto("3", "3,00")
        Assert.Equal("38,50", pdv.txt_soma_total.Text)

        ' A product not for sale and an unknown code are refused with their messages.
        Produto("4")
        ' Refusals leave the grid at its two rows.
        Produto("99")
        Assert.Contains("Venda do produto não permitida.", Dialogs.Shown)
        Assert.Contains("Produto não encontrado.", Dialogs.Shown)
        Assert.Equal(2, pdv.dbg_itens.RowCount)

        Clicar(pdv.bt_lancar)

        ' The launch writes one comanda_b_temp row for each grid row. The short codes "1" and "3"
        ' are stored padded as 000001 and 000003. impresso is Nao, so the print manager will pick
        ' the rows up, and porta_saida comes from the product. PAO's empty observation shows as
        ' two tabs in a row.
        Assert.Equal("0001" & vbTab & "000001" & vbTab & "2.00" & vbTab & "000001" & vbTab & " Remover: PAO," & vbTab & "Nao" & vbTab & "Nao" & vbTab & "37.00" & vbTab & "COZINHA" & vbTab & "01" & vbLf &
                     "0001" & vbTab & "000001" & vbTab & "3.00" & vbTab & "000003" & vbTab & vbTab & "Nao" & vbTab & "Nao" & vbTab & "1.50" & vbTab & "COZINHA" & vbTab & "01",
                     Env.Sql("select id_referencia, id_usuario, quantidade, id_produto, observacao, pago, impresso, valor_total, porta_saida, id_familia from comanda_b_temp order by id_interno"))
        ' The same two items are also written to comanda_b as unpaid on table 0001.
        Assert.Equal("2", Env.Sql("select count(*) from comanda_b where id_referencia = '0001' and pago = 'Nao'"))
        Assert.Equal("Sim" & vbTab & "000001", Env.Sql("select mesa_aberta, garcom_abriu from mesa where id_mesa = '0001'"))
        ' After a launch the grid and the tab field are cleared for the next order.
        Assert.Equal(0, pdv.dbg_itens.RowCount)
        Assert.Equal("", pdv.txt_id_comanda.Text)
    End Sub

    <Fact>
    Public Sub LaunchingToAnUnknownTableIsRefused()
        Abrir_Pdv()
        Pedido("000001", "0099")
        Produto("1")
        Clicar(pdv.bt_lancar)
        Assert.Contains("Comanda/Mesa não encontrada", Dialogs.Shown)
        ' Nothing reaches comanda_b_temp, and the item stays in the grid so it can be launched
        ' again.
        Assert.Equal("0", Env.Sql("select count(*) from comanda_b_temp"))
        Assert.Equal(1, pdv.dbg_itens.RowCount)
    End Sub

    <Fact>
    Public Sub AFamilyWithoutActiveProductsShowsNoneOfTheFamilyTappedBefore()
        ' Every BEBIDAS product is made inactive, so that family has no tiles to show.
        Env.Sql("update produto set produto_ativo = 'Nao' where id_familia = '02'")
        Abrir_Pdv()
        ' Starts at -1 so a screen that never ran acao cannot pass as 0 tiles.
        Dim tiles = -1
        Na_Tela(Of frm_pesq_escolhe_produto)(
            Sub(f)
                Clique_No_Controle(f.flw_familia.Controls.Cast(Of Control).First(Function(c) c.Text = "LANCHES"))
                ' LANCHES filled two tiles first; the 0 asserted shows that BEBIDAS cleared them
                ' instead of keeping them.
                Clique_No_Controle(f.flw_familia.Controls.Cast(Of Control).First(Function(c) c.Text = "BEBIDAS"))
                tiles = f.flw_produto.Controls.Count
            End Sub)
        Clicar(pdv.bt_escolhe_produto)
        Assert.Equal(0, tiles)
    End Sub

    <Fact>
    Public Sub TableMapAndTableListShowWhatIsOpenAndOwed()
        Abrir_Pdv()
        Pedido("000001", "0002")
        Produto("1")
        Produto("2", "2,00")
        Clicar(pdv.bt_lancar)

        Dim cores As New Dictionary(Of String, Color)
        Na_Tela(Of frm_pesq_mapa_mesa)(
            Sub(f)
                For Each c As Control In f.flow_mesas.Controls
                    cores(c.Text) = c.BackColor
                Next
                ' Closed here, so the screen's loop ends with the colours read; the Na_Tela
                ' handler then sees it already closed.
                f.Close()
            End Sub)
        Clicar(pdv.bt_mapa_mesa)
        ' All four tables are on the map, the blocked 0004 among them.
        Assert.Equal(4, cores.Count)
        Assert.Equal(Color.Red, cores("0002"))
        Assert.Equal(Color.Green, cores("0001"))

        Dim linhas As New List(Of String)
        Dim livre As Color
        Na_Tela(Of frm_pesq_mesa)(
            Sub(f)
                ' The search finds table 0002 from the short code "2".
                f.txt_mesa.Text = "2"
                f.bt_pesquisar.PerformClick()
                For Each r As DataGridViewRow In f.dbg_itens.Rows
                    ' Only rows with a description in column 2 are kept; the last is the total
                    ' row, 18,50 + 2 × 6,00 = 30,50.
                    If r.Cells(2).Value IsNot Nothing Then linhas.Add(r.Cells(2).Value & "=" & r.Cells(4).Value)
                Next
                Assert.Equal(Color.Red, f.Panel1.BackColor)
                f.txt_mesa.Text = "3"
                f.bt_pesquisar.PerformClick()
                ' The free table in this list turns DarkGreen, unlike the map's Green.
                livre = f.Panel1.BackColor
                f.Close()
            End Sub)
        Clicar(pdv.bt_pesq_mesa)
        Assert.Equal({"X-BURGUER=18,5000", "REFRIGERANTE=12,0000", "Valor total=30,50"}, linhas)
        Assert.Equal(Color.DarkGreen, livre)
    End Sub

    <Fact>
    Public Sub OpeningATabOpensTheTableAndHandsItToTheOrder()
        Abrir_Pdv()
        Na_Tela(Of frm_abrir_comanda)(
            Sub(f)
                ' Digitar, so the field's LostFocus runs on "3"; the order screen then receives
                ' 0003.
                Digitar(f.txt_id_mesa, "3")
                f.txt_nome.Text = "JOSE"
                ' F2 saves the tab, as the screen's key shortcut.
                Tecla(f, Keys.F2)
            End Sub)
        Clicar(pdv.bt_abrir_comanda)
        Assert.Equal("0003", pdv.txt_id_comanda.Text)
        Assert.Equal("Sim" & vbTab & "JOSE", Env.Sql("select mesa_aberta, nome_cliente from mesa where id_mesa = '0003'"))

        ' The same table again is refused; a blocked one raises the banner.
        Dim bloqueada As String = ""
        Na_Tela(Of frm_abrir_comanda)(
            Sub(f)
                ' Set directly, without LostFocus; F2 then refuses the table already opened above.
                f.txt_id_mesa.Text = "0003"
                Tecla(f, Keys.F2)
                ' Table 4 has comanda_bloqueada = 'Sim'; leaving the field raises the banner, read
                ' from frm_mensagem's default instance.
                Digitar(f.txt_id_mesa, "4")
                bloqueada = LorsaRio.My.MyProject.Forms.frm_mensagem.lbl_mensagem.Text
                f.Close()
            End Sub)
        Clicar(pdv.bt_abrir_comanda)
        Assert.Contains("Mesa encontra-se em aberta. Verifique", Dialogs.Shown)
        Assert.Equal("Comanda bloqueada. Verifique.", bloqueada)
    End Sub

    <Fact>
    Public Sub PaymentWritesCashierTabAndStock()
        Abrir_Pdv()
        Pedido("000002", "0002")
        Produto("1")
        Produto("3", "3,00")
        Na_Tela(Of frm_cad_recebimento)(
            Sub(f)
                ' One burger at 18,50 plus 3 × 0,50 of bread makes 20,00.
                Assert.Equal("20,00", f.txt_total.Text)
                Digitar(f.txt_dinheiro, "50")
                f.Button1.PerformClick()
            End Sub)
        Clicar(pdv.bt_receber)

        ' The sale goes into caixa with the id, opening time and shift of the caixa_af row that is
        ' Aberto; the change is stored as 20 - 50 = -30.00.
        Assert.Equal("000000007" & vbTab & "000002" & vbTab & "08:00:00" & vbTab & "20.00" & vbTab & "50.00" & vbTab & "-30.00" & vbTab & "Pago" & vbTab & "MANHA" & vbTab & "0002",
                     Env.Sql("select id_caixa, id_usuario, hora_abertura, valor_total, valor_dinheiro, valor_troco, status, turno, id_referencia from caixa"))
        Assert.Equal("000000001" & vbTab & "20.00" & vbTab & "000000007" & vbTab & "0002" & vbTab & "Sim",
                     Env.Sql("select id_comanda, valor, id_caixa, id_referencia, pago from comanda_a"))
        ' One burger (and its bread) and three breads.
        Assert.Equal("000001" & vbTab & "49" & vbLf & "000003" & vbTab & "96", Env.Sql("select id_produto, quantidade_estoque from produto where id_produto in ('000001','000003') order by id_produto"))
        ' The tab just written is 000000001 and the next number is 2.
        Assert.Equal("2", Env.Sql("select proxima_comanda from empresa"))
        Assert.Equal(0, pdv.dbg_itens.RowCount)
        ' The order screen is emptied after the payment.
        Assert.Equal("0,00", pdv.txt_soma_total.Text)
    End Sub

    ' The receipt goes to the default printer; the items go, as a launched tab's do, to the kitchen and
    ' the bar at the print manager's next tick.
    <Fact>
    Public Sub PaidSalePrintsItsReceiptAndItsKitchenAndBarTickets()
        ' The print manager needs these ports in impressora to send the kitchen and bar tickets.
        Env.Sql("insert into impressora (porta_saida) values ('COZINHA'), ('BAR')")
        Abrir_Pdv()
        Pedido("000002", "0002")
        Produto("2")
        Produto("1", "1,00", "sem cebola")
        Na_Tela(Of frm_cad_recebimento)(
            Sub(f)
                ' Cash 20 + debit 15 = 35 against 6,00 + 18,50 = 24,50.
                Digitar(f.txt_dinheiro, "20")
                Digitar(f.txt_debito, "15")
                f.Button1.PerformClick()
            End Sub)
        Clicar(pdv.bt_receber)
        ' The print manager form's timer prints the pending items once the form is shown.
        Dim gerenciador As New IxnoTor.frm_gerenciado_impressao()
        gerenciador.Show()

        ' Its timer prints at its next tick; a queue may be empty a moment before cups-pdf has written the page.
        Dim limite = Date.Now.AddSeconds(30)
        ' DoEvents lets the form timer tick on this thread while the test waits; the loop ends
        ' once each queue has a PDF, or after 30 seconds.
        Do While {"Padrao", "COZINHA", "BAR"}.Any(Function(fila) Directory.GetFiles(Path.Combine(Impressoras.Pasta, fila), "*.pdf").Length = 0) AndAlso Date.Now < limite
            Application.DoEvents()
            Thread.Sleep(200)
        Loop
        ' Single, so a second receipt for the sale fails the test.
        Dim recibo = Impressoras.Impressos("Padrao").Single()
        For Each linha In {"RESTAURANTE TESTE", "COMANDA N.: 000000001", "GARÇOM: 000002", "1,00 - REFRIGERANTE 6,00", "1,00 - X-BURGUER 18,50", "sem cebola", "TOTAL: 24,50"}
            Assert.Contains(linha, recibo)
        Next
        Dim cozinha = Impressoras.Impressos("COZINHA").Single(), bar = Impressoras.Impressos("BAR").Single()
        ' The kitchen ticket names the table (-0002) and the waiter's id and name.
        For Each linha In {"-0002", "COD.GARCOM: 000002 - MARIA", "1 - X-BURGUER", "sem cebola"}
            Assert.Contains(linha, cozinha)
        Next
        Assert.Contains("1 - REFRIGERANTE", bar)
        ' The ticket is chosen by the product's porta_saida: only the soft drink, whose port is
        ' BAR, goes to the bar.
        Assert.DoesNotContain("X-BURGUER", bar)
        ' Both paid rows, the burger and the drink, are marked printed.
        Assert.Equal("Sim Sim", Env.Sql("select group_concat(impresso separator ' ') from comanda_b_temp where pago = 'Sim'"))
    End Sub

    <Fact>
    Public Sub ASecondPaymentOfTheSameTabLowersOnlyItsOwnStock()
        Abrir_Pdv()
        For Each quantidade In {"1,00", "2,00"}
            Pedido("000001", "0001")
            ' The same tab 0001 is paid twice, once for 1 bread and once for 2 breads, each with
            ' exactly its total in cash.
            Produto("3", quantidade)
            Na_Tela(Of frm_cad_recebimento)(
                Sub(f)
                    Digitar(f.txt_dinheiro, f.txt_total.Text)
                    f.Button1.PerformClick()
                End Sub)
            Clicar(pdv.bt_receber)
        Next
        ' 100 - 1 - 2 = 97: the second payment lowers only its own 2 breads, not the first
        ' payment's bread again.
        Assert.Equal("97", Env.Sql("select quantidade_estoque from produto where id_produto = '000003'"))
        Assert.Equal("2", Env.Sql("select count(*) from comanda_a"))
    End Sub

    <Fact>
    Public Sub PaymentRulesShowWhatIsStillDueAndRefuseToCloseUntilPaid()
        Abrir_Pdv()
        Pedido("000001", "0001")
        Produto("1", "4,00")
        Produto("2", "4,00")
        Dim estados As New List(Of String)
        Na_Tela(Of frm_cad_recebimento)(
            Sub(f)
                ' Every way of paying counts against the total: 98,00 - 30 - 20 - 10,5 - 12,5.
                For Each campo In {f.txt_dinheiro, f.txt_cheque, f.txt_debito, f.txt_credito}
                    ' estados grows by one each pass, so its count picks the value for the current
                    ' field: 30, then 20, 10,5 and 12,5.
                    Digitar(campo, {"30", "20", "10,5", "12,5"}(estados.Count))
                    estados.Add(f.Label7.Text & " " & f.txt_falta.Text)
                Next
                ' Confirming with 25,00 still due raises "Falta valor à receber." and saves
                ' nothing.
                f.Button1.PerformClick()
                ' Cash 30 becomes 55: 55 + 20 + 10,5 + 12,5 = 98, so the label turns to TROCO
                ' 0,00.
                Digitar(f.txt_dinheiro, "55,00")
                estados.Add(f.Label7.Text & " " & f.txt_falta.Text)
                ' Closed without confirming, so caixa stays empty.
                f.Close()
            End Sub)
        Clicar(pdv.bt_receber)

        Assert.Equal({"FALTA 68,00", "FALTA 48,00", "FALTA 37,50", "FALTA 25,00", "TROCO 0,00"}, estados)
        Assert.Contains("Falta valor à receber.", Dialogs.Shown)
        Assert.Equal("0", Env.Sql("select count(*) from caixa"))
    End Sub

    <Fact>
    Public Sub PaymentNeedsAnOpenCashier()
        ' With no caixa_af row Aberto, payment is refused before the payment screen opens.
        Env.Sql("update caixa_af set status = 'Fechado'")
        Abrir_Pdv()
        Pedido("000001", "0001")
        Produto("1")
        Clicar(pdv.bt_receber)
        Assert.Contains("Nenhum caixa aberto. Abra o caixa para receber.", Dialogs.Shown)
        Assert.Equal("0", Env.Sql("select count(*) from caixa"))
    End Sub

    <Fact>
    Public Sub PayingWithCustomerCreditLowersTheCreditAndRecordsTheSale()
        Abrir_Pdv()
        Pedido("000001", "0003")
        ' Burger plus drink: 18,50 + 6,00 = 24,50.
        Produto("1")
        Produto("2")
        Dim nome As String = ""
        Na_Tela(Of frm_cad_caixa_informar_cliente)(
            Sub(f)
                ' Too little credit first, then enough.
                Digitar(f.txt_id_cliente, "11")
                f.bt_salvar.PerformClick()
                ' Customer 000010 has 100: 100 - 24,50 leaves the 75.50 asserted.
                Digitar(f.txt_id_cliente, "10")
                nome = f.lbl_nome_cliente.Text
                f.bt_salvar.PerformClick()
            End Sub)
        Clicar(pdv.bt_credito_cliente)

        Assert.Contains("Crédito insuficiente para fazer a compra.", Dialogs.Shown)
        Assert.Equal("ANA SILVA", nome)
        Assert.Equal("000010" & vbTab & "75.50" & vbLf & "000011" & vbTab & "5.00", Env.Sql("select id_cliente, valor_credito from cliente order by id_cliente"))
        ' A credit sale records no cash and names the customer in the observation.
        Assert.Equal("24.50" & vbTab & "0.00" & vbTab & "CREDITO CLIENTE 000010", Env.Sql("select valor_total, valor_dinheiro, observacao from caixa"))
        Assert.Equal("000010" & vbTab & "24.50", Env.Sql("select id_cliente, valor from comanda_a"))
        ' Burger 49, drink 4 - 1 = 3, bread 100 - 1 = 99 (the burger's bread).
        Assert.Equal("000001" & vbTab & "49" & vbLf & "000002" & vbTab & "3" & vbLf & "000003" & vbTab & "99", Env.Sql("select id_produto, quantidade_estoque from produto where id_produto < '000004' order by id_produto"))
        Assert.Equal(0, pdv.dbg_itens.RowCount)
    End Sub

    <Fact>
    Public Sub FindingACustomerPutsThePhoneOrTheCardIntoTheOrder()
        Abrir_Pdv()
        Dim achados As New List(Of String)
        Na_Tela(Of frm_pesq_cliente)(
            Sub(f)
                ' The lowercase term still finds both SILVA customers.
                f.txt_pesquisa.Text = "silva"
                f.Button1.PerformClick()
                For Each r As DataGridViewRow In f.dbg_pesquisa.Rows
                    If r.Cells(1).Value IsNot Nothing Then achados.Add(r.Cells(1).Value)
                Next
                ' Row 0 is selected before the double-click, so that row's customer is the one
                ' handed over.
                f.dbg_pesquisa.CurrentCell = f.dbg_pesquisa.Rows(0).Cells(0)
                Clique_Duplo(f.dbg_pesquisa, 0, 0)
            End Sub)
        Clicar(pdv.bt_pesq_cliente)
        Assert.Equal({"ANA SILVA", "BRUNO SILVA"}, achados)
        ' With indexar_cliente_comanda Nao, the customer's phone goes into the tab field.
        Assert.Equal("11999990000", pdv.txt_id_comanda.Text)

        ' Customers indexed by tab: the card is characters 3 to 6 of the customer's id.
        vIndexar_Cliente_Comanda = "Sim"
        Na_Tela(Of frm_pesq_cliente)(
            Sub(f)
                f.txt_pesquisa.Text = "BRUNO"
                f.Button1.PerformClick()
                f.dbg_pesquisa.CurrentCell = f.dbg_pesquisa.Rows(0).Cells(0)
                Clique_Duplo(f.dbg_pesquisa, 0, 0)
            End Sub)
        Clicar(pdv.bt_pesq_cliente)
        ' Id 000011, characters 3 to 6: 0011.
        Assert.Equal("0011", pdv.txt_id_comanda.Text)
    End Sub

    <Fact>
    Public Sub ItemsBoughtListTheTabsLaunchedItems()
        Abrir_Pdv()
        Pedido("000001", "0001")
        Produto("1")
        Produto("2", "3,00")
        Clicar(pdv.bt_lancar)

        Dim itens As New List(Of String)
        ' The launch cleared the tab field, so it is filled again for the search to know the tab.
        pdv.txt_id_comanda.Text = "0001"
        Na_Tela(Of frm_pesq_produtos_comprados)(
            Sub(f)
                For Each r As DataGridViewRow In f.dbg_pesq_prod_comprados.Rows
                    ' Quantity and description of each row; rows without a description are
                    ' skipped.
                    If r.Cells(1).Value IsNot Nothing Then itens.Add(r.Cells(0).Value & " " & r.Cells(1).Value)
                Next
                f.Close()
            End Sub)
        Clicar(pdv.bt_produtos_comprados)
        Assert.Equal({"1 X-BURGUER", "3 REFRIGERANTE"}, itens)
    End Sub

    <Fact>
    Public Sub LowStockRaisesTheBannerOnlyBelowTheMinimum()
        Abrir_Pdv()
        Dim avisos As New List(Of String)
        Na_Tela(Of frm_x_estoque_abaixo_minimo)(
            Sub(f)
                avisos.Add(f.lbl_mensagem.Text)
                f.Close()
            End Sub)
        pdv.txt_id_produto.Text = "1"
        ' Burger stock 50 is not below its minimum of 5, so no banner.
        pdv.Consultar_Produto_Geral()
        pdv.txt_id_produto.Text = "2"
        pdv.Consultar_Produto_Geral()
        ' The drink has 4 with a minimum of 10, so this is the only banner.
        Assert.Equal({"Seu produto encontra-se com estoque baixo. Verifique"}, avisos)
        ' After the banner is closed, the lookup still fills the product name.
        Assert.Equal("REFRIGERANTE", pdv.lbl_nome_produto.Text)
    End Sub

    ' F2, as the Salvar [F2] button, notes the marked ingredients and closes the screen.
    <Fact>
    Public Sub F2OnTheRemoveScreenNotesTheMarkedIngredientsAndCloses()
        Abrir_Pdv()
        pdv.txt_id_produto.Text = "1"
        pdv.Consultar_Produto_Geral()
        Dim fechou As Boolean
        Na_Tela(Of frm_remove_item)(
            Sub(f)
                Dim fechando As Boolean
                ' Records whether the screen starts closing while acao is still running.
                AddHandler f.FormClosing, Sub() fechando = True
                Digitar_Na_Celula(f.dbg_remover, 1, 0, "x")
                Tecla(f, Keys.F2)
                ' Read inside acao, before the Na_Tela handler would close the screen itself, so
                ' true means F2 closed it.
                fechou = fechando
            End Sub)
        Clicar(pdv.bt_remove_item)
        Assert.Equal(" Remover: PAO,", pdv.txt_observacao.Text)
        Assert.True(fechou)
    End Sub
End Class
