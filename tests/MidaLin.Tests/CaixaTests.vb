Imports System.IO
Imports Xunit
Imports MidaLin

' The cashier: the toolbar's Caixa button (its licence check refuses, as its server is out
' of reach, and the release-code screen it then shows is closed without a code), then the cashier's
' own buttons, keys and dialogs, as the cashier uses them. Printed pages are read back from the
' printer stand-ins; the e-mail from the mail stand-in.
Public Class CaixaTests
    Inherits TesteDoPrograma

    ' What the input boxes are answered, in order, and the program's own modal forms met so far;
    ' Acoes says what is done in a modal form of a given name (else it is closed).
    Private ReadOnly Respostas As New Queue(Of String)
    ''' <summary>
    ''' Names of every form Responder meets, in the order met. When an action throws, the exception
    ''' text is appended right after the form's name, so a failed assertion inside a dialog still
    ''' makes the next Telas assertion fail.
    ''' </summary>
    Private ReadOnly Telas As New List(Of String)
    ''' <summary>
    ''' Keyed by Form.Name. Tests replace an entry before the click that shows that form, and
    ''' lambdas read captured locals, so one entry can answer differently on each pass.
    ''' </summary>
    Private ReadOnly Acoes As New Dictionary(Of String, Action(Of Form))

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every fact starts from these settings and rows
    ''' and from empty output folders. Queues come first because Preparar_Filas also clears the PDFs
    ''' of earlier tests.
    ''' </summary>
    Public Sub New()
        Preparar_Filas()
        Usar_Impressora_Padrao()
        ' Empties the plain-text printer folder and the closing-file folder, so caixa.txt and the
        ' closing file read later can only come from the current test.
        For Each f In Directory.GetFiles("c:/MidaLin/impressoras").Concat(Directory.GetFiles("c:/MidaLin/Caixa"))
            File.Delete(f)
        Next
        ' percentual_garcom 10 is the base of the fee figures in the tests. With two X-Burguers at
        ' 12.50 the fee is 2.50, and the bill is 25.00 + 6.00 + 2.50 = 33.50.
        Env.Sql("update empresa set usa_welriza = 'Nao', percentual_garcom = 10, perguntar_imprimir_via_cliente = 'Nao', " &
                "email_proprietario = 'dono@restaurante.example'")
        ' ANA (password 123) opens the register in every test. GERENTE (password 999) is the login
        ' given on the cancellation-password screen.
        Env.Sql("insert into usuario(id_usuario, nome, senha, acesso_sistema) values ('ANA', 'Ana', '123', 'Sim'), ('GERENTE', 'Gerente', '999', 'Sim')")
        ' Only GERENTE has permite_cancelar_item '1'. The cancel test logs in as GERENTE and
        ' expects password 111 to be refused.
        Env.Sql("insert into permissao(id_usuario, abre_caixa, permite_cancelar_item) values ('ANA', '1', '0'), ('GERENTE', '1', '1')")
        ' Four closed tables, numbered with four digits. A table typed as "1" is stored as "0001".
        Env.Sql("insert into mesa(id_mesa, mesa_aberta) values ('0001', 'Nao'), ('0002', 'Nao'), ('0003', 'Nao'), ('0004', 'Nao')")
        ' Only X-Burguer takes the service fee and prints on CX_Cozinha, so every fee is 10% of
        ' the X-Burguer lines. Carne is sold by KG for the fractional return. Suco is inactive, to
        ' be refused.
        Env.Sql("insert into produto(id_produto, descricao, valor_venda, produto_ativo, taxa_servico, um, quantidade_estoque, porta_saida) values " &
                "('000001', 'X-Burguer', 12.50, 'Sim', 'Sim', 'UN', 20, 'CX_Cozinha'), ('000002', 'Refrigerante', 6.00, 'Sim', 'Nao', 'UN', 30, ''), " &
                "('000003', 'Pao', 1.00, 'Sim', 'Nao', 'UN', 100, ''), ('000004', 'Carne', 30.00, 'Sim', 'Nao', 'KG', 10, ''), " &
                "('000005', 'Suco de caixa', 5.00, 'Nao', 'Nao', 'UN', 10, '')")
    End Sub

    ' ---- how a user drives the screens ----

    Private Sub Responder(ByVal f As Form)
        ' Recorded before any action runs, so forms that are only closed are still counted, such
        ' as the release-code screen.
        Telas.Add(f.Name)
        Dim acao As Action(Of Form) = Nothing
        ' Forms with a registered action get that action instead of any queued answer.
        If Acoes.TryGetValue(f.Name, acao) Then
            Try
                ' The action runs inside the modal loop of ShowDialog, so its assertions throw
                ' there and not in the test.
                acao(f)
            Catch ex As Exception
                ' Thrown inside the dialog's message loop it would be lost; it is kept with the forms met.
                Telas.Add(ex.ToString())
            End Try
            ' A form the code left open (after its own message) is left by its user.
            If f.Visible Then f.Close()
            ' Without this return, the input-box branch below would also run on an actioned form.
            Return
        End If
        ' An input box (the Visual Basic runtime's own form): its text box gets the answer.
        Dim caixa = Todos(f).OfType(Of TextBox)().FirstOrDefault()
        ' Answers only a form from outside the program's assembly that has a text box, and only
        ' while answers are queued. Setting DialogResult to OK makes InputBox return the typed
        ' text. Every other form is closed with no answer.
        If f.GetType().Assembly IsNot GetType(frm_menu).Assembly AndAlso caixa IsNot Nothing AndAlso Respostas.Count > 0 Then
            caixa.Text = Respostas.Dequeue()
            f.DialogResult = DialogResult.OK
        End If
        ' Any form not handled above is closed unanswered, so a test that queues nothing gets an
        ' empty reply.
        f.Close()
    End Sub

    ''' <summary>
    ''' Flattens the control tree depth-first, each control before its own children. Form Name
    ''' lookups and label scraping need it because Controls lists only direct children.
    ''' </summary>
    Private Shared Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    ' Leaving a field: the cursor goes into it (the field left before loses the focus) and on with Tab.
    Private Shared Sub Sair(ByVal c As Control)
        ' Focus fails on a hidden or disabled control. When it succeeds, SelectNextControl moves
        ' on the way Tab does, wrapping within the form and entering nested containers.
        If c.Focus() Then
            c.FindForm().SelectNextControl(c, True, True, True, True)
        End If
        ' When the focus did not move away, for example with no other tab stop, LostFocus is
        ' raised by hand. The screen's LostFocus handler then still runs once for the value just
        ' typed.
        If c.Focused Then Evento(c, "OnLostFocus", EventArgs.Empty)
    End Sub

    Private Shared Sub Clicar(ByVal c As Control)
        ' Calls OnClick directly rather than PerformClick. Labels and panels have no PerformClick,
        ' and many payment choices here are labels (Label7, Label9 and the like).
        Evento(c, "OnClick", EventArgs.Empty)
    End Sub

    ' A click where the user sees the control: the visible control in front at that point of the screen
    ' gets it, whichever control that is.
    Private Shared Sub Clicar_Na_Tela(ByVal alvo As Control)
        ' The centre of the target in screen coordinates. A 80×30 button gives client point
        ' (40,15).
        Dim ponto = alvo.PointToScreen(New Drawing.Point(alvo.Width \ 2, alvo.Height \ 2))
        Dim c As Control = alvo.FindForm()
        Do
            ' Descends one container level per pass, skipping invisible children. The deepest
            ' visible control under the point wins, even when it is not the target, so a panel
            ' lying over the button takes the click.
            Dim filho = c.GetChildAtPoint(c.PointToClient(ponto), GetChildAtPointSkip.Invisible)
            If filho Is Nothing Then Exit Do
            c = filho
        Loop
        Clicar(c)
    End Sub

    Private Shared Sub Tecla(ByVal f As Form, ByVal k As Keys)
        ' Sends the key to the form itself, not to the focused control. In the product list, Enter
        ' then picks the highlighted row.
        Evento(f, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    Private Shared Sub Duplo_Clique(ByVal grade As DataGridView, ByVal coluna As Integer, ByVal linha As Integer)
        ' Delegates to Clique_Duplo with the same column and row.
        Clique_Duplo(grade, coluna, linha)
    End Sub

    Private Shared Sub Clique_Celula(ByVal grade As DataGridView, ByVal coluna As Integer, ByVal linha As Integer)
        ' CurrentCell is set before the event, so handlers that read the grid's current row see
        ' the clicked row.
        grade.CurrentCell = grade.Rows(linha).Cells(coluna)
        Evento(grade, "OnCellContentClick", New DataGridViewCellEventArgs(coluna, linha))
    End Sub

    ' Menu, Caixa button, then the register opened with shift, user, password and float.
    Private Function Abrir_Caixa(Optional ByVal troco As String = "50,00") As frm_cad_caixa
        ' Each test that opens the register through this helper starts from the master menu. The
        ' Caixa button's licence check then shows the release-code screen, which Responder closes.
        Dim menu = Menu_do_Master()
        ' Must be set before the click, because the release-code screen appears during it.
        Dialogs.OnForm = AddressOf Responder
        menu.bt_caixa.PerformClick()
        ' After the click the cashier form is already shown.
        Dim caixa = Forms.frm_cad_caixa
        ' Turno, user and password must all be valid, or bt_abrir shows a message and opens
        ' nothing, as the first fact checks.
        caixa.cmb_turno.Text = "NOITE"
        caixa.txt_usuario.Text = "ANA"
        caixa.txt_senha.Text = "123"
        ' Queued before the click because the float is asked for inside it. The confirmation
        ' "Confirma o valor de R$ …" that follows becomes the first entry of Dialogs.Shown, which
        ' is why many tests skip one entry.
        Respostas.Enqueue(troco)
        caixa.bt_abrir.PerformClick()
        Return caixa
    End Function

    ' A product launched on a table: its code, the quantity, then "Lançar Produto".
    Private Shared Sub Lancar(ByVal caixa As frm_cad_caixa, ByVal mesa As String, ByVal produto As String, ByVal quantidade As String)
        ' Order matters. Leaving the bill field opens the bill and may raise its own screens
        ' (couvert, table note). Leaving the product fills its name and price. Leaving the
        ' quantity may open the add-ons. Only then does save launch the item.
        caixa.txt_comanda.Text = mesa
        Sair(caixa.txt_comanda)
        caixa.txt_id_produto.Text = produto
        Sair(caixa.txt_id_produto)
        caixa.txt_quantidade.Text = quantidade
        Sair(caixa.txt_quantidade)
        caixa.bt_salvar_item.PerformClick()
    End Sub

    ' A bill opened by its table (or phone) number typed in and left.
    Private Shared Sub Abrir_Mesa(ByVal caixa As frm_cad_caixa, ByVal mesa As String)
        ' Leaving the field loads the bill's items and totals and shows any table note.
        caixa.txt_comanda.Text = mesa
        Sair(caixa.txt_comanda)
    End Sub

    ' ---- the printer stand-ins ----

    Private Shared ReadOnly Impressos As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "printed")
    ''' <summary>
    ''' Shared across test instances so the queue script runs once per test process. The PDF cleanup
    ''' below still runs for every test.
    ''' </summary>
    Private Shared filasProntas As Boolean

    Private Shared Sub Preparar_Filas()
        If Not filasProntas Then
            ' Runs the repository's printers script with the output folder and three queue names:
            ' the default queue, CX_SAT for fiscal extracts and CX_Cozinha, the porta_saida of
            ' X-Burguer.
            Executar("bash", """" & Path.Combine(Env.RepoRoot, "stubs", "Printers", "printers") & """ """ & Impressos & """ " & Fila_Padrao & " CX_SAT CX_Cozinha")
            filasProntas = True
        End If
        ' Clears the PDFs of earlier tests, so Impresso(…).Single() sees only this test's pages.
        For Each f In Directory.GetFiles(Impressos, "*.pdf", SearchOption.AllDirectories)
            File.Delete(f)
        Next
    End Sub

    ' The pages the queue printed (as many as are expected), as text, in print order.
    Private Shared Function Impresso(ByVal fila As String, Optional ByVal quantos As Integer = 1) As List(Of String)
        ' Each queue writes its PDFs under its own folder named after the queue.
        Dim pasta = Path.Combine(Impressos, fila)
        Dim limite = Date.Now.AddSeconds(30)
        ' Waits until at least quantos PDFs exist and lpstat -o lists no job left on the queue,
        ' polling every 200 ms. After 30 seconds it gives up and returns whatever is there, so a
        ' missing page fails in the caller's Single or Count.
        Do While (Directory.GetFiles(pasta, "*.pdf").Length < quantos OrElse Executar("lpstat", "-o " & fila) <> "") AndAlso Date.Now < limite
            Threading.Thread.Sleep(200)
        Loop
        ' Sorted by the number after "job_" as an integer, so job_10 comes after job_9, which a
        ' string sort would not give.
        Return Directory.GetFiles(pasta, "*.pdf").
            OrderBy(Function(f) CInt(Text.RegularExpressions.Regex.Match(Path.GetFileName(f), "job_(\d+)").Groups(1).Value)).
            Select(Function(f) Text.RegularExpressions.Regex.Replace(Executar("pdftotext", "-layout """ & f & """ -"), "[ \t]+", " ")).ToList()
    End Function

    Private Shared Function Executar(ByVal programa As String, ByVal argumentos As String) As String
        ' No shell, so arguments are passed as written. UTF-8 output keeps accented text such as
        ' "Descrição" intact for the assertions.
        Dim p = Process.Start(New ProcessStartInfo(programa, argumentos) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .StandardOutputEncoding = Text.Encoding.UTF8})
        ' Standard output is read to the end before waiting, so a long text dump cannot block the
        ' child on a full pipe.
        Dim saida = p.StandardOutput.ReadToEnd()
        ' Standard error is drained and dropped. Only standard output is returned.
        p.StandardError.ReadToEnd()
        p.WaitForExit()
        ' Trimmed, so an empty lpstat listing compares equal to "".
        Return saida.Trim()
    End Function

    ' ---- the mail stand-in (stubs/Smtp), on the port the code sends to ----

    Private Shared ReadOnly Emails As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "email-caixa")


    Private Shared Function Mensagens() As List(Of String)
        ' Messages are sorted by file name, and the assertions index them in that order.
        Return Directory.GetFiles(Emails, "*.eml").OrderBy(Function(f) f).Select(Function(f) File.ReadAllText(f)).ToList()
    End Function

    ' ---- the jobs ----

    <Fact>
    Public Sub Abrir_o_caixa_com_turno_usuario_senha_e_troco()
        ' Opens the cashier by hand rather than with Abrir_Caixa, so the release-code screen and
        ' each refused opening can be checked one by one.
        Dim menu = Menu_do_Master()
        Dialogs.OnForm = AddressOf Responder
        menu.bt_caixa.PerformClick()

        ' The licence server is out of reach: the release-code screen shows; it is closed without a
        ' code and the button goes on to the cashier.
        Assert.Equal({"frm_x_codigo_liberacao"}, Telas)
        Dim caixa = Forms.frm_cad_caixa
        Assert.True(caixa.Visible)
        ' After the refused licence check, empresa.ved reads 'Sim'.
        Assert.Equal("Sim", Env.Sql("select ved from empresa"))

        caixa.txt_usuario.Text = "ANA"
        caixa.txt_senha.Text = "123"
        ' First attempt: no turno is chosen yet, so the first message is the turno one.
        caixa.bt_abrir.PerformClick()
        caixa.cmb_turno.Text = "NOITE"
        caixa.txt_senha.Text = "321"
        ' Second attempt: turno set but password 321, so the second message is the login one. The
        ' panel stays hidden after both.
        caixa.bt_abrir.PerformClick()
        Assert.Equal({"Escolha um turno válido.", "Usuário ou senha incorretos."}, Dialogs.Shown)
        Assert.False(caixa.pnl_controle.Visible)

        Dialogs.Shown.Clear()
        caixa.txt_usuario.Text = "ANA"
        caixa.txt_senha.Text = "123"
        ' The float answer is queued only now, so neither refused attempt reached the float
        ' prompt.
        Respostas.Enqueue("50,00")
        caixa.bt_abrir.PerformClick()

        Assert.Equal({"Confirma o valor de R$ 50,00 para a abertura do caixa?"}, Dialogs.Shown)
        Assert.True(caixa.pnl_controle.Visible)
        Assert.Equal("000000001", caixa.lbl_prox_caixa.Text)
        ' The register number is proximo_caixa padded to nine digits. It takes 1 and proximo_caixa
        ' moves on to 2. The float "50,00" is stored as 50.00.
        Assert.Equal("000000001" & vbTab & "ANA" & vbTab & "NOITE" & vbTab & "50.00" & vbTab & "Aberto",
                     Env.Sql("select id_caixa, id_usuario, turno, valor_abertura, status from caixa_af"))
        Assert.Equal("2", Env.Sql("select proximo_caixa from empresa"))
        Assert.Equal("Abertura de caixa no valor de R$ 50,00", Env.Sql("select movimento from log"))

        ' The cashier screen opened again finds the register still open and takes it up.
        caixa.Close()
        Dialogs.Shown.Clear()
        ' A second open on the same menu. No float prompt and no confirmation appear because the
        ' open register row is taken up, and caixa_af still has one row.
        menu.bt_caixa.PerformClick()
        caixa = Forms.frm_cad_caixa
        caixa.cmb_turno.Text = "NOITE"
        caixa.txt_usuario.Text = "ANA"
        caixa.txt_senha.Text = "123"
        caixa.bt_abrir.PerformClick()
        Assert.Equal(New String() {}, Dialogs.Shown)
        Assert.Equal("000000001", caixa.lbl_prox_caixa.Text)
        Assert.Equal("1", Env.Sql("select count(*) from caixa_af"))
    End Sub
    <Fact>
    Public Sub Mesas_comanda_e_delivery_abrem_no_caixa()
        ' colocar_credito lets the bill number 0 (stored 0000) sell credit onto a customer's card.
        Env.Sql("update empresa set colocar_credito = 'Sim'")
        Env.Sql("insert into cliente(id_cliente, razao_social, telefone_1, endereco, numero, bairro, valor_credito) values " &
                "('000001', 'Maria', '11999990000', 'Rua B', '10', 'Centro', 5)")
        ' An unpaid delivery row is what makes the phone number show as a tile and accept items
        ' here.
        Env.Sql("insert into delivery(telefone, nome_cliente, pago, valor_taxa) values ('11999990000', 'Maria', 'Nao', 5)")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")
        Lancar(caixa, "1", "2", "1")
        Lancar(caixa, "2", "2", "3")

        ' One tile per open table and per unpaid delivery; a tile opens its bill.
        Assert.Equal({"0001", "0002", "11999990000"}, caixa.flow_mesas.Controls.Cast(Of Control).Select(Function(c) c.Name))
        Clicar(caixa.flow_mesas.Controls("0001"))
        Assert.Equal("0001", caixa.txt_comanda.Text)
        ' Column 1 of the item grid holds the product description.
        Assert.Equal({"X-Burguer", "Refrigerante"}, caixa.dbg_itens.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        Clicar(caixa.flow_mesas.Controls("0002"))
        ' Table 2 has three soft drinks at 6.00 with no fee: 3 × 6.00 = 18,00.
        Assert.Equal("18,00", caixa.txt_valor_total.Text)

        ' A delivery order is its phone: its items and its delivery fee; the customer by phone.
        Lancar(caixa, "11999990000", "2", "2")
        ' Two soft drinks = 12,00. The delivery's valor_taxa of 5 shows in the fee field, so the
        ' total is 12 + 5 = 17,00.
        Assert.Equal("12,00", caixa.txt_valor_sub_total.Text)
        Assert.Equal("5,00", caixa.txt_valor_garcom.Text)
        Assert.Equal("17,00", caixa.txt_valor_total.Text)
        ' A double-click on the bill field with a phone bill open shows the customer screen found
        ' by that phone.
        Evento(caixa.txt_comanda, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Dim cliente = Forms.frm_pesq_cad_cliente_caixa
        Assert.True(cliente.Visible)
        Assert.Equal("Maria", cliente.lbl_nome.Text)
        Assert.Equal("Rua B,10", cliente.lbl_endereco.Text)
        cliente.Close()

        ' A phone with no delivery order open takes no items here.
        Lancar(caixa, "11888880000", "1", "1")
        ' Skip(1) drops the opening confirmation. The unknown phone gets only the refusal, and no
        ' item row.
        Assert.Equal({"Tipo de lançamento não permitido. Na tela do caixa, são permitidos apenas lançamentos para mesas e comandas. Use o PDV para lançar delivery."}, Dialogs.Shown.Skip(1))
        Assert.Equal("0", Env.Sql("select count(*) from comanda_b_temp where id_referencia = '11888880000'"))

        ' Tab 0000 puts credit on a customer's card: the customer, then the amount, paid in cash.
        Acoes("frm_cad_caixa_informar_cliente") =
            Sub(f)
                Dim credito = DirectCast(f, frm_cad_caixa_informar_cliente)
                credito.txt_id_cliente.Text = "1"
                Sair(credito.txt_id_cliente)
                Assert.Equal("Maria", credito.lbl_nome_cliente.Text)
                credito.txt_valor_credito.Text = "20,00"
                credito.bt_salvar.PerformClick()
            End Sub
        ' "0" is padded to the credit bill 0000, which opens the customer-and-amount screen
        ' registered just above.
        caixa.txt_comanda.Text = "0"
        Sair(caixa.txt_comanda)
        ' The bill's total is the credit amount typed in that screen.
        Assert.Equal("20,00", caixa.txt_valor_total.Text)
        Clicar(caixa.Label7)
        caixa.bt_fechar_mesa.PerformClick()
        ' Maria's credit goes from 5 to 5 + 20 = 25.00. The till row records the 20.00 as cash,
        ' the effect of Label7 here.
        Assert.Equal("25.00", Env.Sql("select valor_credito from cliente"))
        Assert.Equal("0000" & vbTab & "20.00", Env.Sql("select id_referencia, valor_dinheiro from caixa"))
    End Sub
    ' A delivery paid at another station while the open tables stay the same: the next refresh drops its tile.
    <Fact>
    Public Sub Delivery_pago_em_outro_lugar_sai_dos_quadros_no_proximo_refresh()
        Env.Sql("insert into delivery(telefone, nome_cliente, pago, valor_taxa) values ('11999990000', 'Maria', 'Nao', 5)")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "1")
        ' Both the table and the unpaid delivery have tiles before the delivery is marked paid
        ' elsewhere.
        Assert.Equal({"0001", "11999990000"}, caixa.flow_mesas.Controls.Cast(Of Control).Select(Function(c) c.Name))

        Env.Sql("update delivery set pago = 'Sim'")
        ' Raising Timer1's tick runs the periodic refresh without waiting for the timer.
        Evento(caixa.Timer1, "OnTick", EventArgs.Empty)
        Assert.Equal({"0001"}, caixa.flow_mesas.Controls.Cast(Of Control).Select(Function(c) c.Name))
    End Sub
    <Fact>
    Public Sub Lancar_itens_com_adicionais_e_observacao_para_a_fila_de_impressao()
        ' Linking X-Burguer to category 1 is what makes its add-ons screen open.
        Env.Sql("insert into categoria_opcao_produto(id_produto, id_categoria) values ('000001', '1')")
        Env.Sql("insert into produto_adicional(id_categoria, descricao_adicional, valor_adicional) values ('1', 'Bacon', 3), ('1', 'Queijo', 2)")
        Dim caixa = Abrir_Caixa()

        ' The product's add-ons open on leaving the quantity: the ticked ones go to the note and
        ' their price onto the unit price; the note goes with the item on leaving it.
        Acoes("frm_cad_adicionar_item") =
            Sub(f)
                Dim adicionais = DirectCast(f, frm_cad_adicionar_item)
                ' Column 2 lists add-on descriptions and column 1 is the tick box. Only Bacon is
                ' ticked.
                Assert.Equal({"Bacon", "Queijo"}, adicionais.dbg_adicionar.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(2).Value)))
                adicionais.dbg_adicionar.Rows(0).Cells(1).Value = True
                adicionais.bt_salvar.PerformClick()
            End Sub
        caixa.txt_comanda.Text = "1"
        Sair(caixa.txt_comanda)
        caixa.txt_id_produto.Text = "1"
        Sair(caixa.txt_id_produto)
        Assert.Equal("X-Burguer", caixa.lbl_nome_produto.Text)
        caixa.txt_quantidade.Text = "2"
        Sair(caixa.txt_quantidade)
        ' Unit price 12.50 plus Bacon's 3.00 = 15,50. The line total stored later is 2 × 15.50 =
        ' 31.00.
        Assert.Equal("15,50", caixa.txt_valor_unitario.Text)
        ' Appended, not assigned, because the add-on text is already in the note. The stored note
        ' reads "   1-bacon/sem cebola" once CR is dropped and LF shown as '/'.
        caixa.txt_observacao_produto.Text &= "SEM CEBOLA"
        Sair(caixa.txt_observacao_produto)

        ' A product picked from the product list.
        Acoes("frm_cad_caixa_produto_escolha") =
            Sub(f)
                Dim lista = DirectCast(f, frm_cad_caixa_produto_escolha)
                lista.txt_pesquisa_produto.Text = "Ref"
                Assert.Equal(1, lista.dbg_produto.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                Tecla(lista, Keys.Enter)
            End Sub
        ' Button16 opens the product list. The filter "Ref" leaves one row, and Enter picks it.
        caixa.Button16.PerformClick()
        Assert.Equal("Refrigerante", caixa.lbl_nome_produto.Text)
        caixa.txt_quantidade.Text = "3"
        Sair(caixa.txt_quantidade)
        caixa.bt_salvar_item.PerformClick()

        ' A code that is no product's opens the search by description.
        caixa.txt_id_produto.Text = "Pa"
        Sair(caixa.txt_id_produto)
        Dim busca = Forms.frm_cad_caixa_produto
        Assert.True(busca.Visible)
        ' A double-click on row 0 closes the search. Leaving the field again then loads the
        ' product it chose.
        Duplo_Clique(busca.dbg_produto, 1, 0)
        Assert.False(busca.Visible)
        Sair(caixa.txt_id_produto)
        Assert.Equal("Pao", caixa.lbl_nome_produto.Text)
        caixa.bt_salvar_item.PerformClick()

        ' A product not for sale is refused.
        caixa.txt_id_produto.Text = "5"
        Sair(caixa.txt_id_produto)
        Assert.Equal("Venda do produto não permitida.", Dialogs.Shown.Last())

        ' The items wait, not printed, for the print manager, each with its printer.
        Assert.Equal("0001" & vbTab & "X-Burguer" & vbTab & "2.00" & vbTab & "15.50" & vbTab & "31.00" & vbTab & "   1-bacon/sem cebola" & vbTab & "Nao" & vbTab & "CX_Cozinha" & vbLf &
                     "0001" & vbTab & "Refrigerante" & vbTab & "3.00" & vbTab & "6.00" & vbTab & "18.00" & vbTab & "" & vbTab & "Nao" & vbTab & "" & vbLf &
                     "0001" & vbTab & "Pao" & vbTab & "1.00" & vbTab & "1.00" & vbTab & "1.00" & vbTab & "" & vbTab & "Nao",
                     Env.Sql("select id_referencia, descricao_produto, quantidade, valor_unitario, valor_total, replace(replace(observacao, char(13), ''), char(10), '/'), impresso, porta_saida from comanda_b_temp order by id_interno"))
        ' comanda_b holds the same three items, all unpaid.
        Assert.Equal("3", Env.Sql("select count(*) from comanda_b where pago = 'Nao'"))

        ' The table's note, kept on the table and shown when its bill is opened again.
        Acoes("frm_cad_caixa_observacao_mesa") =
            Sub(f)
                Dim nota = DirectCast(f, frm_cad_caixa_observacao_mesa)
                nota.txt_observacao.Text = "Aniversario da Maria"
                nota.bt_salvar.PerformClick()
            End Sub
        ' Button5 opens the table note screen. The saved note lands on the mesa row.
        caixa.Button5.PerformClick()
        Assert.Equal("Aniversario da Maria", Env.Sql("select observacao from mesa where id_mesa = '0001'"))
        ' Telas is cleared so the next assertion counts only what opening the bill again shows.
        Telas.Clear()
        Acoes("frm_cad_caixa_observacao_mesa") = Sub(f)
                                                      Assert.Equal("Aniversario da Maria", DirectCast(f, frm_cad_caixa_observacao_mesa).txt_observacao.Text)
                                                      f.Close()
                                                  End Sub
        Abrir_Mesa(caixa, "0001")
        Assert.Equal({"frm_cad_caixa_observacao_mesa"}, Telas)
    End Sub
    <Fact>
    Public Sub Conta_impressa_com_taxa_de_servico_pix_e_divisao_por_pessoa()
        ' chave_pix adds the key and QR picture to the printed bill. imprimir_divisao_conta adds
        ' the split per person.
        Env.Sql("update empresa set chave_pix = 'pix@restaurante.example', imprimir_divisao_conta = 'Sim'")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")
        Lancar(caixa, "1", "2", "1")
        Lancar(caixa, "2", "2", "2")

        Abrir_Mesa(caixa, "0001")
        caixa.bt_imprimir_conta.PerformClick()

        ' The bill printed on the default queue as one page set.
        Dim conta = Impresso(Fila_Padrao).Single()
        Assert.Contains("2 X-Burguer 12,50 25,00", conta)
        Assert.Contains("Subtotal.................................................... 31,00", conta)
        ' Only the two X-Burguers pay the fee: 10% × 25.00 = 2,50. The subtotal is 25.00 + 6.00 =
        ' 31,00 and the total 33,50.
        Assert.Contains("Taxa de servico (+)................................. 2,50", conta)
        Assert.Contains("Total 33,50", conta)
        Assert.Contains("CHAVE PIX: pix@restaurante.example", conta)
        ' Splits are 33.50 / n rounded to cents: 16.75, 11.166… → 11,17, 8.375 → 8,38.
        Assert.Contains("2P = 16,75 3P = 11,17 4P = 8,38", conta)
        ' 33.50/5 = 6,70, 33.50/6 = 5.583… → 5,58 and 33.50/7 = 4.785… → 4,79.
        Assert.Contains("5P = 6,70 6P = 5,58 7P = 4,79", conta)
        ' The Pix QR picture (c:\MidaLin\qrpix.jpg) is on the page.
        Dim pdf = Directory.GetFiles(Path.Combine(Impressos, Fila_Padrao), "*.pdf").Single()
        ' pdfimages -list prints two header lines and one line per image, so three lines mean
        ' exactly one picture on the page.
        Assert.Equal(3, Executar("pdfimages", "-list """ & pdf & """").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length)
        ' Printing the bill sets the table's pedido_fechamento to 'e'.
        Assert.Equal("e", Env.Sql("select pedido_fechamento from mesa where id_mesa = '0001'"))

        ' An item launched elsewhere after the bill was opened: the screen must be brought up to date.
        Abrir_Mesa(caixa, "0002")
        ' Inserted straight into comanda_b_temp, so the open screen's totals no longer match the
        ' stored items.
        Env.Sql("insert into comanda_b_temp(id_referencia, descricao_produto, quantidade, valor_unitario, valor_total, pago) values ('0002', 'Refrigerante', 1, 6, 6, 'Nao')")
        caixa.bt_imprimir_conta.PerformClick()
        Assert.Equal("Atualize a conta para a impressão.", Dialogs.Shown.Last())
        ' The refused print added no page: still one PDF from table 1.
        Assert.Single(Impresso(Fila_Padrao))
    End Sub

    <Fact>
    Public Sub Taxa_de_servico_so_dos_produtos_com_taxa_e_nunca_na_mesa_isenta()
        ' Table 0003 is exempt and the rate becomes 12%.
        Env.Sql("update empresa set mesa_isenta = '0003', percentual_garcom = 12")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")
        Lancar(caixa, "1", "2", "1")
        Lancar(caixa, "3", "1", "1")

        Abrir_Mesa(caixa, "1")
        ' Table 1: 12% of the two X-Burguers' 25.00 = 3,00, and 25 + 6 + 3 = 34,00. The soft drink
        ' takes no fee.
        Assert.Equal("3,00", caixa.txt_valor_garcom.Text)
        Assert.Equal("34,00", caixa.txt_valor_total.Text)
        Abrir_Mesa(caixa, "3")
        ' On the exempt table even the X-Burguer pays no fee, so the total is its 12,50.
        Assert.Equal("0,00", caixa.txt_valor_garcom.Text)
        Assert.Equal("12,50", caixa.txt_valor_total.Text)
    End Sub

    ' With no exempt table set, the fee is still charged; a fee typed with a dot is read as decimals.
    <Fact>
    Public Sub Taxa_de_servico_sem_mesa_isenta_e_digitada_com_ponto()
        ' An empty exempt-table setting must not exempt every table.
        Env.Sql("update empresa set mesa_isenta = ''")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")

        Abrir_Mesa(caixa, "1")
        Assert.Equal("2,50", caixa.txt_valor_garcom.Text)
        Assert.Equal("27,50", caixa.txt_valor_total.Text)
        ' With the dot typed, "3.5" becomes 3,50, not 35. The total goes from 27,50 to 25.00 +
        ' 3.50 = 28,50.
        caixa.txt_valor_garcom.Text = "3.5"
        Sair(caixa.txt_valor_garcom)
        Assert.Equal("3,50", caixa.txt_valor_garcom.Text)
        Assert.Equal("28,50", caixa.txt_valor_total.Text)
    End Sub

    <Fact>
    Public Sub Fechar_conta_em_dinheiro_com_desconto_baixa_estoque_pela_ficha_e_libera_a_mesa()
        ' imp_como_foi_recebido prints the payment receipt checked at the end.
        Env.Sql("update empresa set imp_como_foi_recebido = 'Sim'")
        ' One X-Burguer is made of 1 Pao and 0.15 Carne. Selling two takes 2 Pao and 0.3 Carne
        ' from stock.
        Env.Sql("insert into composicao_produto(id_produto, id_produto_comp, quantidade) values ('000001', '000003', 1), ('000001', '000004', 0.15)")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")
        Lancar(caixa, "1", "2", "1")
        Abrir_Mesa(caixa, "0001")

        ' Closing with nothing paid is refused.
        caixa.bt_fechar_mesa.PerformClick()
        ' With no payment filled in, the close is refused and no till row is written.
        Assert.Equal("Dados incorretos para a baixa da conta.", Dialogs.Shown.Last())
        Assert.Equal("0", Env.Sql("select count(*) from caixa"))

        ' 10% off the subtotal and the service fee, paid with 50,00 in cash.
        Respostas.Enqueue("10")
        caixa.Button24.PerformClick()
        ' 10% of 31.00 + 2.50 = 33.50 gives 3,35 off and a total of 30,15.
        Assert.Equal("3,35", caixa.txt_valor_desconto.Text)
        Assert.Equal("30,15", caixa.txt_valor_total.Text)
        caixa.txt_valor_dinheiro.Text = "50"
        Sair(caixa.txt_valor_dinheiro)
        ' 30.15 − 50.00 = −19,85 owed. A negative value renames the label to TROCO (change).
        Assert.Equal("-19,85", caixa.txt_valor_falta.Text)
        Assert.Equal("TROCO", caixa.Label12.Text)
        caixa.bt_fechar_mesa.PerformClick()

        ' PT marks a full payment. The change is stored as the same negative amount.
        Assert.Equal("0001" & vbTab & "30.15" & vbTab & "3.35" & vbTab & "2.50" & vbTab & "50.00" & vbTab & "-19.85" & vbTab & "PT",
                     Env.Sql("select id_referencia, valor_total, valor_desconto, valor_garcom, valor_dinheiro, valor_troco, status_pagamento from caixa"))
        ' The refused close took comanda number 1 already.
        Assert.Equal("000000002" & vbTab & "30.15", Env.Sql("select id_comanda, valor from comanda_a"))
        ' Both items of the paid bill are marked paid under the new bill number.
        Assert.Equal("2", Env.Sql("select count(*) from comanda_b where pago = 'Sim' and id_comanda = '000000002'"))
        Assert.Equal("Nao", Env.Sql("select mesa_aberta from mesa where id_mesa = '0001'"))
        ' Closing frees table 1, so no tiles remain.
        Assert.Empty(caixa.flow_mesas.Controls)
        ' Stock down for what was sold and, by the recipe, for what it is made of, each in the kardex.
        Assert.Equal("000001" & vbTab & "18" & vbLf & "000002" & vbTab & "29" & vbLf & "000003" & vbTab & "98" & vbLf & "000004" & vbTab & "9.7",
                     Env.Sql("select id_produto, quantidade_estoque from produto where id_produto < '000005' order by id_produto"))
        ' The kardex rows mark sold items S and recipe components C, each with the before and
        ' after stock matching the produto rows above.
        Assert.Equal("000001" & vbTab & "S" & vbTab & "2" & vbTab & "20" & vbTab & "18" & vbLf &
                     "000002" & vbTab & "S" & vbTab & "1" & vbTab & "30" & vbTab & "29" & vbLf &
                     "000003" & vbTab & "C" & vbTab & "2" & vbTab & "100" & vbTab & "98" & vbLf &
                     "000004" & vbTab & "C" & vbTab & "0.3" & vbTab & "10" & vbTab & "9.7",
                     Env.Sql("select id_produto, tipo_movimento, quantidade, estoque_anterior, estoque_atual from kardex order by id_produto"))
        ' The receipt of how it was paid.
        Dim recibo = Impresso(Fila_Padrao).Single()
        Assert.Contains("Mesa:0001", recibo)
        Assert.Contains("Total da Conta 30,15", recibo)
        Assert.Contains("Dinheiro 50,00", recibo)
        Assert.Contains("Troco -19,85", recibo)
    End Sub
    ' A product deleted from the catalogue after it was launched: the ledger entry of the bill's
    ' close fails, and the close stops on that error instead of going on past it unnoticed.
    <Fact>
    Public Sub Falha_ao_gravar_na_baixa_da_conta_nao_passa_calada()
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "2", "1")
        ' The item stays on the bill while its product row is gone.
        Env.Sql("delete from produto where id_produto = '000002'")
        Abrir_Mesa(caixa, "0001")
        Clicar(caixa.Label7)
        ' PerformClick lets the error out, where the test catches it.
        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() caixa.bt_fechar_mesa.PerformClick())
        Assert.Contains("EOF", erro.Message)
        ' Nothing reached the till, so the failed close left no caixa row.
        Assert.Equal("0", Env.Sql("select count(*) from caixa"))
    End Sub
    <Fact>
    Public Sub Fechar_contas_no_cartao_com_bandeira_pix_ticket_e_app()
        ' separar_cartao shows the card-brand panel after a card amount, so amounts are also
        ' stored per brand.
        Env.Sql("update empresa set separar_cartao = 'Sim'")
        Env.Sql("insert into delivery(telefone, nome_cliente, pago, valor_taxa) values ('11999990000', 'Maria', 'Nao', 5)")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "2", "2", "2")
        Lancar(caixa, "3", "1", "1")
        Lancar(caixa, "4", "2", "1")
        Lancar(caixa, "11999990000", "2", "1")

        ' Debit on Visa and the rest by PIX; change on a card is refused.
        Abrir_Mesa(caixa, "0002")
        ' Table 2 is 2 × 6.00 = 12.00, so 20 on debit would mean 8 change on a card, which is
        ' refused.
        caixa.txt_valor_cartao_debito.Text = "20"
        Sair(caixa.txt_valor_cartao_debito)
        caixa.bt_fechar_mesa.PerformClick()
        Assert.Equal("Não se pode dar troco para uma forma de pagamento que não tenha dinheiro.", Dialogs.Shown.Last())
        caixa.txt_valor_cartao_debito.Text = "7"
        Sair(caixa.txt_valor_cartao_debito)
        ' Leaving a card field with an amount shows the brand panel, labelled with the card kind.
        Assert.True(caixa.pnl_cartao.Visible)
        Assert.Equal("DÉBITO", caixa.lbl_tipo_cartao.Text)
        caixa.bt_visa.PerformClick()
        ' Debit 7 + cheque 5 = 12.00, the exact bill.
        caixa.txt_valor_cheque.Text = "5"
        Sair(caixa.txt_valor_cheque)
        caixa.bt_fechar_mesa.PerformClick()

        ' Credit on Mastercard, ticket, and the delivery order paid through the app.
        Abrir_Mesa(caixa, "0003")
        ' Table 3: 12.50 + 10% fee 1.25 = 13,75 on credit.
        caixa.txt_valor_cartao_credito.Text = "13,75"
        Sair(caixa.txt_valor_cartao_credito)
        caixa.bt_mastercard.PerformClick()
        caixa.bt_fechar_mesa.PerformClick()
        Abrir_Mesa(caixa, "0004")
        ' Label11 puts the whole of table 4 (6.00) on ticket, as its valor_ticket shows.
        Clicar(caixa.Label11)
        caixa.bt_fechar_mesa.PerformClick()
        Abrir_Mesa(caixa, "11999990000")
        ' Label29 puts the delivery bill on the app column: 6.00 + 5.00 fee = 11.00.
        Clicar(caixa.Label29)
        caixa.bt_fechar_mesa.PerformClick()

        Assert.Equal("0002" & vbTab & "12.00" & vbTab & "5.00" & vbTab & "7.00" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "7.00" & vbTab & "0.00" & vbLf &
                     "0003" & vbTab & "13.75" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "13.75" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "13.75" & vbLf &
                     "0004" & vbTab & "6.00" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "6.00" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "0.00" & vbLf &
                     "11999990000" & vbTab & "11.00" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "0.00" & vbTab & "11.00" & vbTab & "0.00" & vbTab & "0.00",
                     Env.Sql("select id_referencia, valor_total, valor_cheque, valor_cartao_debito, valor_cartao_credito, valor_ticket, valor_app_delivery, debito_visa, credito_mastercard from caixa order by id_referencia"))
        ' The delivery's fee is kept apart as valor_entrega, and the delivery row is marked paid
        ' with the total.
        Assert.Equal("5.00", Env.Sql("select valor_entrega from caixa where id_referencia = '11999990000'"))
        Assert.Equal("Sim" & vbTab & "11.00", Env.Sql("select pago, valor from delivery"))
        Assert.Equal("0", Env.Sql("select count(*) from mesa where mesa_aberta = 'Sim'"))
    End Sub

    ' A bill closed by card: the brand panel comes in front of the bill's grids and panels, so
    ' the brand the cashier clicks on the screen is recorded with the sale.
    <Fact>
    Public Sub Venda_no_cartao_grava_a_bandeira_clicada_na_tela()
        Env.Sql("update empresa set separar_cartao = 'Sim'")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "2", "2", "1")
        Abrir_Mesa(caixa, "0002")
        caixa.txt_valor_cartao_credito.Text = "6"
        Sair(caixa.txt_valor_cartao_credito)
        ' Clicked where it is seen, the brand button must be the front control at its centre, or
        ' the click would go to whatever covers it.
        Clicar_Na_Tela(caixa.bt_elo)
        caixa.bt_fechar_mesa.PerformClick()

        ' Picking a brand hides the panel again.
        Assert.False(caixa.pnl_cartao.Visible)
        Assert.Equal("6.00" & vbTab & "6.00" & vbTab & "0.00", Env.Sql("select valor_cartao_credito, credito_elo, credito_visa from caixa where id_referencia = '0002'"))
    End Sub

    ' The cashier corrects the brand: the amount stays only with the brand chosen last.
    <Fact>
    Public Sub Bandeira_corrigida_grava_so_a_ultima_escolhida()
        Env.Sql("update empresa set separar_cartao = 'Sim'")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "2", "2", "1")
        Abrir_Mesa(caixa, "0002")
        caixa.txt_valor_cartao_debito.Text = "6"
        Sair(caixa.txt_valor_cartao_debito)
        Clicar_Na_Tela(caixa.bt_visa)
        ' Leaving the debit field again shows the brand panel a second time, so a second brand can
        ' be picked for the same amount.
        Sair(caixa.txt_valor_cartao_debito)
        Clicar_Na_Tela(caixa.bt_mastercard)
        caixa.bt_fechar_mesa.PerformClick()

        Assert.Equal("6.00" & vbTab & "6.00" & vbTab & "0.00", Env.Sql("select valor_cartao_debito, debito_mastercard, debito_visa from caixa where id_referencia = '0002'"))
    End Sub

    <Fact>
    Public Sub Conta_assinada_vai_para_o_contas_a_receber_do_cliente()
        ' Two customers whose names both match "Mari", so the search returns two rows to choose
        ' from.
        Env.Sql("insert into cliente(id_cliente, razao_social, telefone_1) values ('000001', 'Maria', '11999990000'), ('000002', 'Mario', '11888880000')")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "2", "2")
        Lancar(caixa, "2", "1", "1")

        ' Signed, the customer search opens; closed with no customer chosen, the close is refused.
        Abrir_Mesa(caixa, "0001")
        ' Leaving the signed amount opens the customer search. Closing it with bt_sair leaves no
        ' customer, so the close is refused.
        caixa.txt_valor_assina.Text = "12"
        Sair(caixa.txt_valor_assina)
        Forms.frm_pesq_cliente.bt_sair.PerformClick()
        caixa.bt_fechar_mesa.PerformClick()
        Assert.Equal("Obrigatório informar o código do cliente na qual será lançado no contas à receber.", Dialogs.Shown.Last())

        ' "Assina" takes the whole bill and opens the customer search; the customer is picked there.
        Clicar(caixa.Label20)
        Dim pesquisa = Forms.frm_pesq_cliente
        Assert.True(pesquisa.Visible)
        pesquisa.txt_pesquisa.Text = "Mari"
        pesquisa.bt_pesquisar_cliente.PerformClick()
        Assert.Equal({"Maria", "Mario"}, pesquisa.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        ' Row 1 of the results is Mario, as the order asserted above shows.
        Duplo_Clique(pesquisa.dbg_pesquisa, 0, 1)
        caixa.bt_fechar_mesa.PerformClick()

        ' The receivable gets title 1 from prox_ctrec, which moves to 2, and parcel 999.
        Assert.Equal("000000001" & vbTab & "999" & vbTab & "000002" & vbTab & "Mario" & vbTab & "12.00" & vbTab & "Aberto",
                     Env.Sql("select id_titulo, id_parcela, id_cliente, razao_social, valor_total, status from contas_receber"))
        Assert.Equal("12.00", Env.Sql("select valor_fiado from caixa"))
        Assert.Equal("2", Env.Sql("select prox_ctrec from empresa"))
        ' The slip the customer signs, one copy.
        Dim via = Impresso(Fila_Padrao).Single()
        Assert.Contains("CONTROLE A RECEBER N.: 000000001", via)
        Assert.Contains("Declaro dever o valor de R$ 12,00", via)
        Assert.Contains("Nome: Mario", via)
    End Sub
    <Fact>
    Public Sub Couvert_e_cobrado_uma_vez_na_mesa_que_aceita()
        ' The 00:00–23:59 window makes the couvert apply whenever the test runs.
        Env.Sql("update empresa set cobrar_couvert = 'Sim', id_produto_couvert = '000006', hora_inicial_couvert = '00:00', hora_final_couvert = '23:59'")
        Env.Sql("insert into produto(id_produto, descricao, valor_venda, produto_ativo, taxa_servico, um) values ('000006', 'Couvert artistico', 15, 'Sim', 'Nao', 'UN')")
        Dim caixa = Abrir_Caixa()
        ' Captured by the action, so switching it to "Nao" before table 2 changes the answer
        ' without registering a new action.
        Dim resposta = "Sim"
        Acoes("frm_cad_caixa_cobrar_couvert") = Sub(f)
                                                     Dim couvert = DirectCast(f, frm_cad_caixa_cobrar_couvert)
                                                     If resposta = "Sim" Then couvert.Button1.PerformClick() Else couvert.Button2.PerformClick()
                                                 End Sub
        Lancar(caixa, "1", "1", "1")
        Lancar(caixa, "1", "2", "1")
        resposta = "Nao"
        Lancar(caixa, "2", "2", "1")

        ' The couvert row comes before the first item and appears once on table 1. The second
        ' launch there asks nothing and adds nothing, and table 2, answered "Nao", has no couvert.
        Assert.Equal("0001" & vbTab & "Couvert artistico" & vbTab & "15.00" & vbLf & "0001" & vbTab & "X-Burguer" & vbTab & "12.50" & vbLf &
                     "0001" & vbTab & "Refrigerante" & vbTab & "6.00" & vbLf & "0002" & vbTab & "Refrigerante" & vbTab & "6.00",
                     Env.Sql("select id_referencia, descricao_produto, valor_total from comanda_b_temp order by id_interno"))
        Abrir_Mesa(caixa, "0001")
        ' 15.00 + 12.50 + 6.00 = 33,50. The fee 1,25 is 10% of the X-Burguer only, since the
        ' couvert has taxa_servico 'Nao'.
        Assert.Equal("33,50", caixa.txt_valor_sub_total.Text)
        Assert.Equal("1,25", caixa.txt_valor_garcom.Text)
    End Sub
    <Fact>
    Public Sub Pagamento_parcial_abate_da_conta_da_mesa()
        Env.Sql("update empresa set imprimir_pagamento_parcial = 'Sim'")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")
        Lancar(caixa, "1", "2", "1")
        Abrir_Mesa(caixa, "0001")

        ' Pressed with no amount, then with 40 against a 33,50 bill. Both are refused with the
        ' messages asserted below.
        caixa.bt_pagamento_parcial.PerformClick()
        caixa.txt_valor_dinheiro.Text = "40"
        Sair(caixa.txt_valor_dinheiro)
        caixa.bt_pagamento_parcial.PerformClick()
        Assert.Equal({"Informe um valor de rececimento.", "Valor parcial a ser pago, não pode ser maior que o valor total."}, Dialogs.Shown.Skip(1))

        ' 10,00 in cash, then 5,00 on debit.
        caixa.txt_valor_dinheiro.Text = "10"
        Sair(caixa.txt_valor_dinheiro)
        ' 10,00 in cash is taken off the bill. The bill is then opened again before the second
        ' partial, on debit.
        caixa.bt_pagamento_parcial.PerformClick()
        Abrir_Mesa(caixa, "0001")
        caixa.txt_valor_cartao_debito.Text = "5"
        Sair(caixa.txt_valor_cartao_debito)
        caixa.bt_pagamento_parcial.PerformClick()
        ' The table keeps the running partial total: 10 + 5 = 15.00. Each partial is its own PP
        ' till row.
        Assert.Equal("15.00", Env.Sql("select pagamento_parcial from mesa where id_mesa = '0001'"))
        Assert.Equal("PP" & vbTab & "10.00" & vbTab & "0.00" & vbLf & "PP" & vbTab & "0.00" & vbTab & "5.00",
                     Env.Sql("select status_pagamento, valor_dinheiro, valor_cartao_debito from caixa"))
        ' Two partial receipts with imprimir_pagamento_parcial on. The first, in job order, is the
        ' cash one.
        Dim recibos = Impresso(Fila_Padrao, 2)
        Assert.Equal(2, recibos.Count)
        Assert.Contains("PAGAMENTO PARCIAL", recibos(0))
        Assert.Contains("Dinheiro 10,00", recibos(0))

        ' The rest of the bill.
        Abrir_Mesa(caixa, "0001")
        Assert.Equal("15,00", caixa.txt_valor_pagamento_parcial.Text)
        ' The rest is 33.50 − 15.00 = 18,50. The final PT row keeps both that amount and the 15.00
        ' already paid, and the table's partial is reset.
        Assert.Equal("18,50", caixa.txt_valor_total.Text)
        Clicar(caixa.Label7)
        caixa.bt_fechar_mesa.PerformClick()
        Assert.Equal("18.50" & vbTab & "15.00", Env.Sql("select valor_total, valor_pagamento_parcial from caixa where status_pagamento = 'PT'"))
        Assert.Equal("Nao" & vbTab & "0.00", Env.Sql("select mesa_aberta, pagamento_parcial from mesa where id_mesa = '0001'"))
    End Sub
    <Fact>
    Public Sub Juncao_de_mesas_leva_os_itens_para_a_mesa_de_destino()
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")
        Lancar(caixa, "2", "2", "1")
        Dim origem = "", destino = ""
        ' Each press of bt_juncao_mesa runs this with the origem and destino current at that
        ' moment.
        Acoes("frm_cad_caixa_juncao") = Sub(f)
                                             Dim juncao = DirectCast(f, frm_cad_caixa_juncao)
                                             juncao.txt_mesa_origem.Text = origem
                                             juncao.txt_mesa_destino.Text = destino
                                             juncao.BT_Juntar_Mesa.PerformClick()
                                         End Sub

        ' A table with nothing launched has nothing to join.
        origem = "3" : destino = "1"
        ' Table 3 has no items, so nothing is moved.
        caixa.bt_juncao_mesa.PerformClick()
        Assert.Equal("Não existe itens nesta mesa para serem transferidos.", Dialogs.Shown.Last())

        ' Table 1 into table 2, which is open: asked, then joined; table 2 then moves to the free table 4.
        origem = "1" : destino = "2"
        caixa.bt_juncao_mesa.PerformClick()
        ' Destination 2 is open, so a confirmation is asked first. Afterwards table 1's id_comanda
        ' is emptied.
        Assert.Equal("Mesa encontra-se em aberto. Confirma?", Dialogs.Shown.Last())
        Assert.Equal("", Env.Sql("select id_comanda from mesa where id_mesa = '0001'"))
        origem = "2" : destino = "4"
        caixa.bt_juncao_mesa.PerformClick()

        ' After 1 → 2 → 4 both items sit on 0004. Tables 1 and 2 are freed and only table 4 stays
        ' open.
        Assert.Equal("0004" & vbTab & "X-Burguer" & vbLf & "0004" & vbTab & "Refrigerante",
                     Env.Sql("select id_referencia, descricao_produto from comanda_b_temp order by id_interno"))
        Assert.Equal("0001" & vbTab & "Nao" & vbLf & "0002" & vbTab & "Nao" & vbLf & "0003" & vbTab & "Nao" & vbLf & "0004" & vbTab & "Sim",
                     Env.Sql("select id_mesa, mesa_aberta from mesa order by id_mesa"))
        Assert.Equal({"0004"}, caixa.flow_mesas.Controls.Cast(Of Control).Select(Function(c) c.Name))
        Abrir_Mesa(caixa, "0004")
        ' 25.00 + 6.00 + 2.50 fee = 33,50 on the joined table.
        Assert.Equal("33,50", caixa.txt_valor_total.Text)
    End Sub

    <Fact>
    Public Sub Transferir_item_para_outra_mesa()
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "3")
        Lancar(caixa, "1", "2", "1")
        Abrir_Mesa(caixa, "0001")
        ' lancado is what the screen must show as launched. It drops to 2,00 for the last
        ' transfer.
        Dim quantidade = "", mesa = "", lancado = "3,00"
        Acoes("frm_cad_transferencia_produto") = Sub(f)
                                                      Dim transferir = DirectCast(f, frm_cad_transferencia_produto)
                                                      Assert.Equal("X-Burguer", transferir.txt_descricao_produto.Text)
                                                      Assert.Equal(lancado, transferir.txt_quantidade.Text)
                                                      transferir.txt_transferir.Text = quantidade
                                                      transferir.txt_para_1.Text = mesa
                                                      Sair(transferir.txt_para_1)
                                                      transferir.Button1.PerformClick()
                                                  End Sub

        ' More than was launched is refused.
        quantidade = "4" : mesa = "3"
        ' Double-clicking row 0 (the X-Burguer) opens the transfer screen. Moving 4 of 3 is
        ' refused.
        Duplo_Clique(caixa.dbg_itens, 1, 0)
        Assert.Equal("Valor da transferencia não pode ser maior que o valor lançado.", Dialogs.Shown.Last())

        ' One of the three X-Burguers goes to table 3, which opens.
        quantidade = "1"
        ' The bill is opened again before each transfer, so the grid reflects what was left.
        Abrir_Mesa(caixa, "0001")
        Duplo_Clique(caixa.dbg_itens, 1, 0)
        Assert.Equal("0001" & vbTab & "X-Burguer" & vbTab & "2.00" & vbTab & "25.00" & vbLf &
                     "0001" & vbTab & "Refrigerante" & vbTab & "1.00" & vbTab & "6.00" & vbLf &
                     "0003" & vbTab & "X-Burguer" & vbTab & "1.00" & vbTab & "12.50",
                     Env.Sql("select id_referencia, descricao_produto, quantidade, valor_total from comanda_b_temp order by id_referencia, id_interno"))
        Assert.Equal("1", Env.Sql("select count(*) from comanda_b where id_referencia = '0003'"))
        Assert.Equal("Sim", Env.Sql("select mesa_aberta from mesa where id_mesa = '0003'"))
        Abrir_Mesa(caixa, "0003")
        ' Table 3 now holds one X-Burguer: 12.50 + 1.25 fee = 13,75.
        Assert.Equal("13,75", caixa.txt_valor_total.Text)

        ' The two X-Burguers left go whole to table 3, already open: launched there, gone from table 1.
        quantidade = "2" : lancado = "2,00"
        Abrir_Mesa(caixa, "0001")
        Duplo_Clique(caixa.dbg_itens, 1, 0)
        ' A whole-line transfer removes the row from table 1 and adds a second row on table 3, not
        ' merged with the first.
        Assert.Equal("0001" & vbTab & "Refrigerante" & vbTab & "1.00" & vbTab & "6.00" & vbLf &
                     "0003" & vbTab & "X-Burguer" & vbTab & "1.00" & vbTab & "12.50" & vbLf &
                     "0003" & vbTab & "X-Burguer" & vbTab & "2.00" & vbTab & "25.00",
                     Env.Sql("select id_referencia, descricao_produto, quantidade, valor_total from comanda_b_temp order by id_referencia, id_interno"))
        Assert.Equal("2", Env.Sql("select count(*) from comanda_b where id_referencia = '0003'"))
        Assert.Equal("0", Env.Sql("select count(*) from comanda_b where id_referencia = '0001' and descricao_produto = 'X-Burguer'"))
    End Sub
    <Fact>
    Public Sub Separar_a_conta_e_devolver_itens()
        Env.Sql("update empresa set imprimir_cancelamento = 'Sim'")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")
        Lancar(caixa, "1", "2", "3")
        Abrir_Mesa(caixa, "0001")
        Dim linha = 0, quantidade = "", botao = ""
        ' The chosen quantity goes in column 0 of the given row. Button22 returns it and Button20
        ' splits it off.
        Acoes("frm_cad_caixa_separar") = Sub(f)
                                              Dim separar = DirectCast(f, frm_cad_caixa_separar)
                                              separar.dbg_escolher_produtos.Rows(linha).Cells(0).Value = quantidade
                                              If botao = "Devolver" Then separar.Button22.PerformClick() Else separar.Button20.PerformClick()
                                          End Sub

        ' Returning all of an item is not a return: it is refused.
        linha = 0 : quantidade = "2" : botao = "Devolver"
        ' Returning 2 of 2 X-Burguers is refused, since a full line is removed with the
        ' delete-item button instead.
        caixa.Button19.PerformClick()
        Assert.Equal("Operação não permitida quando a quantidade devolvida é igual a quantidade comprada. Para efetuar essa operação deve ser executada em EXCLUIR ITEM.", Dialogs.Shown.Last())

        ' One of the three soft drinks returned: off the bill, kept as a returned item, a slip printed.
        linha = 1 : quantidade = "1"
        caixa.Button19.PerformClick()
        ' Returning one of three soft drinks leaves 2 × 6.00 = 12.00. The row in itens_excluidos
        ' has status E and the return reason.
        Assert.Equal("2.00" & vbTab & "12.00", Env.Sql("select quantidade, valor_total from comanda_b_temp where descricao_produto = 'Refrigerante'"))
        Assert.Equal("1" & vbTab & "Refrigerante" & vbTab & "E" & vbTab & "1",
                     Env.Sql("select quantidade, descricao_produto, status, motivo_cancelamento like 'Devolu__o de produto' from itens_excluidos"))
        Dim devolucao = Impresso(Fila_Padrao).Single()
        Assert.Contains("EXCLUSÃO DE PRODUTO", devolucao)
        Assert.Contains("1 - Refrigerante", devolucao)
        ' Subtotal 25.00 + 12.00 = 37,00 after the return.
        Assert.Equal("37,00", caixa.txt_valor_sub_total.Text)

        ' One X-Burguer split off to a bill of its own (9999), paid apart; the rest stays on the table.
        linha = 0 : quantidade = "1" : botao = "Separar"
        caixa.Button19.PerformClick()
        ' The split X-Burguer opens as bill 9999 with subtotal 12,50. Paid whole it comes to 12.50
        ' + 1.25 fee = 13.75, and table 1 stays open.
        Assert.Equal("9999", caixa.txt_comanda1.Text)
        Assert.Equal("12,50", caixa.txt_valor_sub_total.Text)
        Clicar(caixa.Label7)
        caixa.bt_fechar_mesa.PerformClick()
        Assert.Equal("13.75", Env.Sql("select valor_total from caixa"))
        Assert.Equal("Sim", Env.Sql("select mesa_aberta from mesa where id_mesa = '0001'"))
        Assert.Equal("Sim" & vbTab & "X-Burguer" & vbTab & "1" & vbLf & "Nao" & vbTab & "Refrigerante" & vbTab & "2" & vbLf & "Nao" & vbTab & "X-Burguer" & vbTab & "1",
                     Env.Sql("select pago, descricao_produto, sum(quantidade) from comanda_b group by pago, descricao_produto order by pago desc, descricao_produto"))
        Abrir_Mesa(caixa, "0001")
        ' Table 1 keeps one X-Burguer and two soft drinks: 12.50 + 12.00 = 24,50.
        Assert.Equal("24,50", caixa.txt_valor_sub_total.Text)
        Clicar(caixa.Label7)
        caixa.bt_fechar_mesa.PerformClick()
        Assert.Equal("Refrigerante" & vbTab & "2" & vbLf & "X-Burguer" & vbTab & "2",
                     Env.Sql("select descricao_produto, sum(quantidade) from comanda_b where pago = 'Sim' group by descricao_produto order by 1"))
    End Sub
    ' Half a kilo of meat returned: the bill keeps one and a half kilos, at their price.
    <Fact>
    Public Sub Devolver_parte_de_um_item_vendido_a_peso()
        Dim caixa = Abrir_Caixa()
        ' Two kilos of Carne at 30.00 = 60.00.
        Lancar(caixa, "1", "4", "2")
        Abrir_Mesa(caixa, "0001")
        Acoes("frm_cad_caixa_separar") = Sub(f)
                                              Dim separar = DirectCast(f, frm_cad_caixa_separar)
                                              separar.dbg_escolher_produtos.Rows(0).Cells(0).Value = "0,5"
                                              separar.Button22.PerformClick()
                                          End Sub

        caixa.Button19.PerformClick()

        ' Returning 0,5 kg leaves 1.5 kg × 30.00 = 45.00, in both comanda_b and comanda_b_temp.
        Assert.Equal("1.5" & vbTab & "45.00" & vbLf & "1.5" & vbTab & "45.00",
                     Env.Sql("select quantidade, valor_total from comanda_b union all select quantidade, valor_total from comanda_b_temp"))
    End Sub
    <Fact>
    Public Sub Cancelar_item_e_mesa_com_motivo_senha_via_da_cozinha_e_email_ao_dono()
        ' Cancelling an item asks for a password, mails the owner, asks whether to print the
        ' kitchen copy, and prints the cashier's slip.
        Env.Sql("update empresa set solicita_senha_cancelamento_item = 'Sim', email_cancelamento_produto = 'Sim', " &
                "pergunta_imprimir_cancelamento_cozinha = 'Sim', imprimir_cancelamento = 'Sim'")
        ' Mail sent in this test lands as .eml files in Emails. Stopping it in Finally keeps a
        ' failing assertion from leaving it running.
        Dim email = Servidor_de_Email(Emails)
        Try
            Dim caixa = Abrir_Caixa()
            Lancar(caixa, "1", "1", "2")
            Lancar(caixa, "1", "2", "1")
            Lancar(caixa, "2", "2", "2")
            Dim senha = ""
            ' senha is captured, so the wrong and right passwords use the same action.
            Acoes("frm_cad_caixa_senha_cancelamento") = Sub(f)
                                                             Dim cancelar = DirectCast(f, frm_cad_caixa_senha_cancelamento)
                                                             cancelar.txt_usuario.Text = "GERENTE"
                                                             cancelar.txt_senha.Text = senha
                                                             cancelar.bt_entrar.PerformClick()
                                                         End Sub

            ' Table 2 as a whole, with the reason and a manager's password. (Mono cannot make the password
            ' screen an MDI child once it was shown as a dialog, so the table goes first.)
            Abrir_Mesa(caixa, "0002")
            ' Answer to the reason prompt of Button18, which cancels the whole table.
            Respostas.Enqueue("mesa foi embora")
            caixa.Button18.PerformClick()
            ' The table cancel shows the password screen as a form, not through Responder, so it
            ' is filled here directly.
            Dim cancelar_mesa = Forms.frm_cad_caixa_senha_cancelamento
            Assert.True(cancelar_mesa.Visible)
            cancelar_mesa.txt_usuario.Text = "GERENTE"
            cancelar_mesa.txt_senha.Text = "999"
            cancelar_mesa.bt_entrar.PerformClick()
            Assert.Equal("0", Env.Sql("select count(*) from comanda_b_temp where id_referencia = '0002'"))
            Assert.Equal("Nao", Env.Sql("select mesa_aberta from mesa where id_mesa = '0002'"))

            ' Then the X-Burguers of table 1: the reason, then a manager's password; a wrong one is refused.
            Abrir_Mesa(caixa, "0001")
            ' Selects the X-Burguer line that bt_cancelar_item removes.
            Clique_Celula(caixa.dbg_itens, 1, 0)
            senha = "111"
            Respostas.Enqueue("cliente desistiu")
            caixa.bt_cancelar_item.PerformClick()
            ' Password 111 is refused after the reason was given, and both lines of table 1
            ' remain.
            Assert.Equal("Senha ou usuário inválidos.", Dialogs.Shown.Last())
            Assert.Equal("2", Env.Sql("select count(*) from comanda_b_temp"))
            Dialogs.Shown.Clear()
            senha = "999"
            Respostas.Enqueue("cliente desistiu")
            caixa.bt_cancelar_item.PerformClick()
            ' With the right password: a confirmation, then the question about the kitchen copy.
            Assert.Equal({"Deseja excluir o item?", "Imprimir via de cancelamento na cozinha?"}, Dialogs.Shown)
            Assert.Equal("0001" & vbTab & "Refrigerante", Env.Sql("select id_referencia, descricao_produto from comanda_b_temp where id_referencia = '0001'"))
            ' Only the soft drink is left, with no fee: 6,00.
            Assert.Equal("6,00", caixa.txt_valor_total.Text)

            ' The whole-table cancel records its own reason, not the one typed. The item cancel
            ' keeps the reason typed.
            Assert.Equal("0001" & vbTab & "2" & vbTab & "X-Burguer" & vbTab & "cliente desistiu" & vbLf &
                         "0002" & vbTab & "2" & vbTab & "Refrigerante" & vbTab & "Cancelamento total da mesa",
                         Env.Sql("select id_referencia, quantidade, descricao_produto, motivo_cancelamento from itens_excluidos order by id_referencia"))
            ' The cashier's slips, the kitchen's cancellation on the product's printer, the owner's e-mails.
            Dim slips = Impresso(Fila_Padrao, 2)
            Assert.Contains("CANCELAMENTO DE MESA", slips(0))
            Assert.Contains("2 Refrigerante", slips(0))
            Assert.Contains("CANCELAMENTO DE PRODUTO DA MESA", slips(1))
            Assert.Contains("2 - X-Burguer", slips(1))
            Assert.Contains("cliente desistiu", slips(1))
            ' The kitchen copy goes to CX_Cozinha, the X-Burguer's porta_saida.
            Dim cozinha = Impresso("CX_Cozinha").Single()
            Assert.Contains("Descrição X-Burguer", cozinha)
            Dim correio = Mensagens()
            Assert.Equal(2, correio.Count)
            ' Both subjects carry the register number 000000001, and the mail goes to
            ' empresa.email_proprietario.
            Assert.Contains("Subject: Cancelamento de Mesa/Delivery no caixa de numero:000000001", correio(0))
            Assert.Contains("dono@restaurante.example", correio(0))
            Assert.Contains("mesa foi embora", correio(0))
            Assert.Contains("Subject: Cancelamento de produto no caixa de numero:000000001", correio(1))
            Assert.Contains("pelo seguinte motivo cliente desistiu", correio(1))
        Finally
            email.Parar()
        End Try
    End Sub
    <Fact>
    Public Sub Entrada_de_dinheiro_e_saida_como_despesa()
        Env.Sql("insert into fornecedor(id_fornecedor, razao_social) values ('000001', 'Distribuidora')")
        Dim caixa = Abrir_Caixa()

        ' Cash in: 20 with its reason, printed as an entry slip.
        Acoes("frm_cad_caixa_entrada") = Sub(f)
                                              Dim entrada = DirectCast(f, frm_cad_caixa_entrada)
                                              entrada.txt_valor_sangria.Text = "20"
                                              Sair(entrada.txt_valor_sangria)
                                              entrada.txt_motivo_sangria.Text = "Reforco de troco"
                                              entrada.bt_salvar.PerformClick()
                                          End Sub
        caixa.bt_entrada_avulsa.PerformClick()

        ' A withdrawal as an expense of a kind added on the spot.
        Acoes("frm_cad_caixa_sangria") = Sub(f)
                                              Dim saida = DirectCast(f, frm_cad_caixa_sangria)
                                              saida.cmb_motivo_sangria.Text = "Gas"
                                              saida.bt_adicionar_tipo_despesa.PerformClick()
                                              saida.cmb_motivo_sangria.Text = "Gas"
                                              saida.txt_valor_sangria.Text = "30"
                                              Sair(saida.txt_valor_sangria)
                                              saida.bt_salvar.PerformClick()
                                          End Sub
        caixa.bt_sangria.PerformClick()
        ' Paid to a supplier; the amount and the reason are asked for first.
        Acoes("frm_cad_caixa_sangria") = Sub(f)
                                              Dim saida = DirectCast(f, frm_cad_caixa_sangria)
                                              saida.bt_salvar.PerformClick()
                                              saida.txt_valor_sangria.Text = "12,5"
                                              Sair(saida.txt_valor_sangria)
                                              saida.bt_salvar.PerformClick()
                                              saida.opt_fornecedor.Checked = True
                                              saida.cmb_motivo_sangria.Text = "Distribuidora"
                                              saida.txt_valor_sangria.Text = "12,5"
                                              Sair(saida.txt_valor_sangria)
                                              saida.bt_salvar.PerformClick()
                                          End Sub
        caixa.bt_sangria.PerformClick()
        ' Skip(1) drops the opening confirmation. Only the two refusals remain, in order.
        Assert.Equal({"Informe o valor para a sangria.", "Informe o motivo da sangria."}, Dialogs.Shown.Skip(1))

        ' All three movements are till rows of register 000000001. Entry and withdrawal use
        ' separate columns.
        Assert.Equal("20.00" & vbTab & "0.00" & vbTab & "Reforco de troco" & vbLf & "0.00" & vbTab & "30.00" & vbTab & "Gas" & vbLf & "0.00" & vbTab & "12.50" & vbTab & "Distribuidora",
                     Env.Sql("select valor_entrada, valor_sangria, observacao from caixa where id_caixa = '000000001'"))
        ' The expense is typed "de" with its new type id 1. The supplier payment is typed "fo"
        ' with the supplier's code.
        Assert.Equal("Gas" & vbTab & "30.00" & vbTab & "de" & vbTab & "1" & vbLf & "Distribuidora" & vbTab & "12.50" & vbTab & "fo" & vbTab & "000001",
                     Env.Sql("select desc_despesa, valor, tipo_despesa, id_despesa from movimento_despesa order by id_interno"))
        ' Three slips: the entry, then the two withdrawals.
        Dim recibos = Impresso(Fila_Padrao, 3)
        Assert.Equal(3, recibos.Count)
        Assert.Contains("Entrada de caixa", recibos(0))
        Assert.Contains("Valor R$: 20,00", recibos(0))
        Assert.Contains("Sangria de caixa", recibos(1))
        Assert.Contains("Obs: Gas", recibos(1))
    End Sub

    <Fact>
    Public Sub Sangria_por_outro_motivo_e_a_fornecedor_apos_faltar_o_motivo()
        Env.Sql("insert into fornecedor(id_fornecedor, razao_social) values ('000001', 'Distribuidora')")
        Dim caixa = Abrir_Caixa()

        ' A free reason, on "outros" picked after the supplier option.
        Acoes("frm_cad_caixa_sangria") = Sub(f)
                                              Dim saida = DirectCast(f, frm_cad_caixa_sangria)
                                              ' Choosing "outros" after the supplier option must
                                              ' let the free text through as the reason.
                                              saida.opt_fornecedor.Checked = True
                                              saida.opt_outros.Checked = True
                                              saida.cmb_motivo_sangria.Text = "Troco do motoboy"
                                              saida.txt_valor_sangria.Text = "10"
                                              Sair(saida.txt_valor_sangria)
                                              saida.bt_salvar.PerformClick()
                                          End Sub
        caixa.bt_sangria.PerformClick()
        ' The amount stays when the reason is missing, and the supplier is found on the next save.
        Acoes("frm_cad_caixa_sangria") = Sub(f)
                                              Dim saida = DirectCast(f, frm_cad_caixa_sangria)
                                              saida.opt_fornecedor.Checked = True
                                              saida.txt_valor_sangria.Text = "12,5"
                                              Sair(saida.txt_valor_sangria)
                                              ' The first save lacks a reason. The amount 12,5
                                              ' stays in the field, so the second save only needs
                                              ' the supplier's name.
                                              saida.bt_salvar.PerformClick()
                                              saida.cmb_motivo_sangria.Text = "Distribuidora"
                                              saida.bt_salvar.PerformClick()
                                          End Sub
        caixa.bt_sangria.PerformClick()

        ' The only refusal is the one missing reason.
        Assert.Equal({"Informe o motivo da sangria."}, Dialogs.Shown.Skip(1))
        Assert.Equal("10.00" & vbTab & "Troco do motoboy" & vbLf & "12.50" & vbTab & "Distribuidora",
                     Env.Sql("select valor_sangria, observacao from caixa where id_caixa = '000000001' and valor_sangria > 0"))
        Assert.Equal("Distribuidora" & vbTab & "12.50" & vbTab & "fo" & vbTab & "000001",
                     Env.Sql("select desc_despesa, valor, tipo_despesa, id_despesa from movimento_despesa"))
    End Sub

    <Fact>
    Public Sub Conferir_o_caixa_e_os_recebimentos_no_meio_do_turno()
        ' The register opens with a 100,00 float.
        Dim caixa = Abrir_Caixa("100,00")
        Lancar(caixa, "1", "1", "2")
        Lancar(caixa, "2", "2", "1")
        Lancar(caixa, "3", "2", "2")
        Abrir_Mesa(caixa, "0001")
        caixa.txt_valor_dinheiro.Text = "30"
        Sair(caixa.txt_valor_dinheiro)
        ' Table 1 is 25.00 + 2.50 = 27.50, paid with 30 in cash.
        caixa.bt_fechar_mesa.PerformClick()
        Abrir_Mesa(caixa, "0002")
        ' Label9 puts table 2's 6.00 on debit.
        Clicar(caixa.Label9)
        caixa.bt_fechar_mesa.PerformClick()

        Dim valores As New Dictionary(Of String, String)
        ' The check form is only read. Every label whose name starts with "lbl" is copied before
        ' it closes.
        Acoes("frm_pesq_conferir_caixa") = Sub(f)
                                                For Each c In Todos(f).Where(Function(x) x.Name.StartsWith("lbl"))
                                                    valores(c.Name) = c.Text
                                                Next
                                                f.Close()
                                            End Sub
        caixa.bt_aferir.PerformClick()
        ' Cash shows the 27,50 of the bill. The total is 27.50 + 6.00 = 33,50 from two receipts,
        ' and table 3's open 12,00 is reported apart.
        Assert.Equal("100,00", valores("lbl_valor_abertura"))
        Assert.Equal("27,50", valores("lbl_valor_dinheiro"))
        Assert.Equal("6,00", valores("lbl_valor_cartao_debito"))
        Assert.Equal("2,50", valores("lbl_valor_outras_entradas"))
        Assert.Equal("33,50", valores("lbl_valor_total"))
        Assert.Equal("2", valores("lblQuantidadeRecebimento"))
        Assert.Equal("12,00", valores("lbl_valor_aberto"))
        ' Asking for the check is logged once.
        Assert.Equal("1", Env.Sql("select count(*) from log where movimento like 'Solicitado confer%ncia de valores do caixa.'"))

        ' The receipts of this register, one line each, then a blank line and their totals.
        Dim linhas As New List(Of String)
        ' Column 0 holds the bill and column 1 the amount, read row by row, including the blank
        ' and total rows.
        Acoes("frm_pesq_apuracao_caixa_detalhado") = Sub(f)
                                                          Dim recebidos = DirectCast(f, frm_pesq_apuracao_caixa_detalhado)
                                                          For Each r As DataGridViewRow In recebidos.dbg_grid_detalhado.Rows
                                                              linhas.Add(CStr(r.Cells(0).Value) & " " & CStr(r.Cells(1).Value))
                                                          Next
                                                          f.Close()
                                                      End Sub
        caixa.Button4.PerformClick()
        ' Two receipts, then a blank row, the total 33,50 and another blank row.
        Assert.Equal({"0001 27,50", "0002 6,00", " ", " 33,50", " "}, linhas)
    End Sub
    <Fact>
    Public Sub Fechar_o_caixa_com_valores_contados_arquivo_impressora_e_email_ao_dono()
        ' Matrix closing saved as a file and copied to caixa.txt, with summary, owner mail,
        ' counted amounts, per-brand card totals and cancelled items.
        Env.Sql("update empresa set imprimir_fechamento_caixa = 'Sim', tp_imp_caixa = 'MATRICIAL', imp_resumo_caixa = 'Sim', " &
                "email_fechamento_de_caixa = 'Sim', solicitar_valor_fechamento_caixa = 'Sim', separar_cartao = 'Sim', imprimir_itens_cancelados = 'Sim'")
        Dim email = Servidor_de_Email(Emails)
        Try
            ' With no register open there is nothing to close.
            Dim menu = Menu_do_Master()
            Dialogs.OnForm = AddressOf Responder
            menu.bt_caixa.PerformClick()
            Dim caixa = Forms.frm_cad_caixa
            ' Pressed before opening, the close is refused.
            caixa.bt_fechar_caixa.PerformClick()
            Assert.Equal("Operação não permitida quando o caixa não esta aberto.", Dialogs.Shown.Last())

            caixa.cmb_turno.Text = "NOITE"
            caixa.txt_usuario.Text = "ANA"
            caixa.txt_senha.Text = "123"
            Respostas.Enqueue("50,00")
            caixa.bt_abrir.PerformClick()
            Lancar(caixa, "1", "1", "2")
            Lancar(caixa, "1", "2", "1")
            Lancar(caixa, "2", "2", "1")
            Abrir_Mesa(caixa, "0001")
            ' Table 1 (33.50) paid with 40 in cash. The register keeps 33.50 as cash.
            caixa.txt_valor_dinheiro.Text = "40"
            Sair(caixa.txt_valor_dinheiro)
            caixa.bt_fechar_mesa.PerformClick()
            Abrir_Mesa(caixa, "0002")
            caixa.txt_valor_cartao_debito.Text = "6"
            Sair(caixa.txt_valor_cartao_debito)
            ' The brand panel is shown after the debit amount, so the brand button can be pressed
            ' directly.
            caixa.bt_elo.PerformClick()
            caixa.bt_fechar_mesa.PerformClick()
            Acoes("frm_cad_caixa_entrada") = Sub(f)
                                                  Dim entrada = DirectCast(f, frm_cad_caixa_entrada)
                                                  entrada.txt_valor_sangria.Text = "20"
                                                  entrada.bt_salvar.PerformClick()
                                              End Sub
            caixa.bt_entrada_avulsa.PerformClick()
            ' A cancelled item put straight into itens_excluidos for this register. It is listed
            ' in the printed closing.
            Env.Sql("insert into itens_excluidos(id_caixa, id_referencia, quantidade, descricao_produto, status) values ('000000001', '0003', 1, 'Suco', 'E')")

            ' The cashier is asked what is in the drawer before the register closes.
            caixa.bt_fechar_caixa.PerformClick()
            ' solicitar_valor_fechamento_caixa makes the close ask for the counted amounts in this
            ' form first.
            Dim contado = Forms.frm_caixa_confirma_valor
            Assert.True(contado.Visible)
            ' Letters typed in an amount are read as zero when the field is left.
            contado.txt_valor_dinheiro.Text = "abc"
            Sair(contado.txt_valor_dinheiro)
            Assert.Equal("0,00", contado.txt_valor_dinheiro.Text)
            contado.txt_valor_dinheiro.Text = "30"
            Sair(contado.txt_valor_dinheiro)
            contado.txt_valor_cartao_debito.Text = "6"
            Sair(contado.txt_valor_cartao_debito)
            contado.txt_valor_entrada.Text = "20"
            Sair(contado.txt_valor_entrada)
            contado.bt_fechar_caixa.PerformClick()

            ' After the close, the cashier form is hidden.
            Assert.False(caixa.Visible)
            ' Sales total 33.50 + 6.00 = 39.50. The 2.50 fee is kept apart.
            Assert.Equal("Fechado" & vbTab & "39.50" & vbTab & "33.50" & vbTab & "6.00" & vbTab & "6.00" & vbTab & "20.00" & vbTab & "2.50",
                         Env.Sql("select status, valor_total, valor_dinheiro, valor_cartao_debito, debito_elo, valor_entrada, valor_garcom from caixa_af"))
            ' Saved to its file, copied to the cashier's printer, mailed to the owner.
            Assert.Equal("1", Env.Sql("select caminho_arquivo like 'c:_MidaLin_Caixa_%FC.txt' from caixa_af"))
            ' The file name is the part after the last backslash (char 92).
            Dim arquivo = Env.Sql("select substring_index(caminho_arquivo, char(92), -1) from caixa_af")
            Dim fechamento = File.ReadAllText("c:/MidaLin/Caixa/" & arquivo)
            ' The copy sent to the cashier's printer is the same text as the saved file.
            Assert.Equal(fechamento, File.ReadAllText("c:/MidaLin/impressoras/caixa.txt"))
            Assert.Contains("FECHAMENTO DE CAIXA    000000001", fechamento)
            Assert.Contains("Valor de ABERTURA..........R$    50,00", fechamento)
            Assert.Contains("Valor em Dinheiro..........R$    33,50", fechamento)
            Assert.Contains("Valor em Cartao Debito.....R$     6,00", fechamento)
            Assert.Contains("Valor em Entrada...........R$    20,00", fechamento)
            ' 33.50 + 6.00 + 20.00 = 59,50. The cash difference is counted 30.00 − 33.50 = −3,50.
            Assert.Contains("Valor Total................R$    59,50", fechamento)
            Assert.Contains("Valor de venda.............R$    39,50", fechamento)
            Assert.Contains("Dif Dinheiro...............R$    -3,50", fechamento)
            Assert.Contains("000003       1   E Suco", fechamento)
            Dim correio = Mensagens().Single()
            Assert.Contains("Subject: Fechamento do caixa n.000000001", correio)
            Assert.Contains(arquivo, correio)
            Assert.Equal("0", Env.Sql("select count(*) from comanda_b_temp"))
        Finally
            email.Parar()
        End Try
    End Sub
    <Fact>
    Public Sub Fechar_o_caixa_na_impressora_termica_e_depois_na_tela()
        ' Thermal printing sends the closing to the default queue as a PDF instead of a file.
        Env.Sql("update empresa set imprimir_fechamento_caixa = 'Sim', tp_imp_caixa = 'TERMICA', imprimir_itens_cancelados = 'Sim'")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")
        Lancar(caixa, "2", "2", "1")
        Abrir_Mesa(caixa, "0001")
        ' Label7 puts table 1's 27.50 in cash. Label10 puts table 2's 6.00 on credit.
        Clicar(caixa.Label7)
        caixa.bt_fechar_mesa.PerformClick()
        Abrir_Mesa(caixa, "0002")
        Clicar(caixa.Label10)
        caixa.bt_fechar_mesa.PerformClick()
        Env.Sql("insert into itens_excluidos(id_caixa, id_referencia, quantidade, descricao_produto, status) values ('000000001', '0003', 1, 'Suco', 'E')")

        caixa.bt_fechar_caixa.PerformClick()

        ' With no counted amounts asked for, the close only asks for a confirmation.
        Assert.Equal("Deseja realmente fechar o caixa?", Dialogs.Shown.Last())
        Assert.Equal("Fechado" & vbTab & "33.50" & vbTab & "27.50" & vbTab & "6.00", Env.Sql("select status, valor_total, valor_dinheiro, valor_cartao_credito from caixa_af"))
        Dim termica = Impresso(Fila_Padrao).Single()
        Assert.Contains("FECHAMENTO DE CAIXA 000000001", termica)
        Assert.Contains("Valor de ABERTURA..........R$ 50,00", termica)
        Assert.Contains("Valor em Dinheiro..........R$ 27,50", termica)
        Assert.Contains("Valor em Cartao Credito....R$ 6,00", termica)
        Assert.Contains("Valor Total................R$ 33,50", termica)
        ' 33.50 sold + 50.00 float = 83,50.
        Assert.Contains("Valor Total + Abertura.....R$ 83,50", termica)
        Assert.Contains("Valor de Taxa Servico......R$ 2,50", termica)
        Assert.Contains("000003 1 E Suco", termica)

        ' The next register, closed on the screen, counts its tables above 10,00; a till row with no
        ' amount counts in none.
        Env.Sql("update empresa set imprimir_fechamento_caixa = 'Nao', mesa_acima_de = 10, imp_acima_de = 'Sim'")
        Dialogs.Shown.Clear()
        ' The same menu opens the next register, numbered 000000002 from proximo_caixa.
        Forms.frm_menu.bt_caixa.PerformClick()
        caixa = Forms.frm_cad_caixa
        caixa.cmb_turno.Text = "NOITE"
        caixa.txt_usuario.Text = "ANA"
        caixa.txt_senha.Text = "123"
        Respostas.Enqueue("30,00")
        caixa.bt_abrir.PerformClick()
        Assert.Equal("000000002", caixa.lbl_prox_caixa.Text)
        Lancar(caixa, "3", "2", "2")
        Abrir_Mesa(caixa, "0003")
        ' Label8 puts table 3's 2 × 6.00 = 12.00 on cheque.
        Clicar(caixa.Label8)
        caixa.bt_fechar_mesa.PerformClick()
        ' A till row with null amounts for table 4 must not add to the count above 10,00.
        Env.Sql("insert into caixa(id_caixa, id_referencia, valor_total, valor_dinheiro) values ('000000002', '0004', null, null)")
        caixa.bt_fechar_caixa.PerformClick()

        Dim tela = Forms.frm_rel_fechamento_caixa
        Assert.True(tela.Visible)
        ' Each list line is turned into caption=value. An empty value is kept when the second
        ' column is missing.
        Dim linhas = tela.lst_fechamento_caixa.Items.Cast(Of ListViewItem).Select(Function(l) l.Text & "=" & If(l.SubItems.Count > 1, l.SubItems(1).Text, "")).ToList()
        Assert.Contains("FECHAMENTO DE CAIXA=000000002", linhas)
        Assert.Contains("VALOR DE ABERTURA=R$ 30,00", linhas)
        ' Only table 3's 12.00 passes 10.00, so the count is 1.
        Assert.Equal({"Qtde. Mesa acima de 10,00 1="}, linhas.Where(Function(l) l.StartsWith("Qtde. Mesa")))
        Assert.Equal("Fechado" & vbTab & "12.00", Env.Sql("select status, valor_cheque from caixa_af where id_caixa = '000000002'"))
        ' Neither closing wrote a file to the cashier's printer, so neither saves a file path.
        Assert.Equal("0", Env.Sql("select count(*) from caixa_af where caminho_arquivo <> ''"))
    End Sub
    ' A register closed in the afternoon (the clock put at 15h through the time zone) keeps the
    ' closing hour in 24-hour form.
    <Fact>
    Public Sub Fechamento_a_tarde_grava_a_hora_de_24_horas()
        ' The process's TZ is saved so the Finally block can restore it for later tests.
        Dim tz = Environment.GetEnvironmentVariable("TZ")
        ' Etc/GMT offsets have inverted signs, and either branch gives local time UTC+fuso = 15h.
        ' At 10h UTC, fuso = 14 − 9 = 5, giving Etc/GMT-5 and 15h. At 20h UTC, fuso = 4 − 9 = −5,
        ' giving Etc/GMT+5 and 15h.
        Dim fuso = (24 - Date.UtcNow.Hour) Mod 24 - 9
        Environment.SetEnvironmentVariable("TZ", "Etc/GMT" & If(fuso > 0, "-", "+") & Math.Abs(fuso))
        ' Clearing the cached zones makes .NET read TZ again. Without it the local clock keeps the
        ' old zone.
        TimeZoneInfo.ClearCachedData()
        Try
            Dim caixa = Abrir_Caixa()
            Lancar(caixa, "1", "2", "1")
            Abrir_Mesa(caixa, "0001")
            Clicar(caixa.Label7)
            caixa.bt_fechar_mesa.PerformClick()
            caixa.bt_fechar_caixa.PerformClick()
            ' The stored closing hour must equal the screen's hour in HH:mm. The next line checks
            ' it is afternoon, so a 12-hour form would show.
            Assert.Equal(Format(CDate(caixa.lbl_hora.Text), "HH:mm"), Env.Sql("select hora_fechamento from caixa_af"))
            Assert.True(Hour(CDate(caixa.lbl_hora.Text)) >= 12)
        Finally
            Environment.SetEnvironmentVariable("TZ", tz)
            ' Cleared again so the restored zone takes effect.
            TimeZoneInfo.ClearCachedData()
        End Try
    End Sub
    <Fact>
    Public Sub Reimprimir_um_fechamento_de_caixa()
        Env.Sql("update empresa set imprimir_fechamento_caixa = 'Sim', tp_imp_caixa = 'MATRICIAL'")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "2", "2")
        Abrir_Mesa(caixa, "0001")
        Clicar(caixa.Label7)
        caixa.bt_fechar_mesa.PerformClick()
        caixa.bt_fechar_caixa.PerformClick()
        ' Only the file name is kept from the stored Windows-style path.
        Dim arquivo = Env.Sql("select substring_index(caminho_arquivo, char(92), -1) from caixa_af")
        Dim fechamento = File.ReadAllText("c:/MidaLin/Caixa/" & arquivo)
        ' Deleted so the check at the end proves the reprint wrote the file again.
        File.Delete("c:/MidaLin/impressoras/caixa.txt")

        ' Meu Negócio > Pesquisa Apuração Caixa: the saved closing is picked and goes to the printer again.
        Dim escolhido = ""
        ' Forms with no Name, here the file dialog opened by the reprint button. With no file
        ' chosen the dialog is closed unanswered, and the reprint shows its message.
        Acoes("") = Sub(f)
                        If escolhido <> "" Then
                            ' The file name combo and the Open button are found by their captions,
                            ' not by type order.
                            Todos(f).OfType(Of ComboBox)().First(Function(c) c.Text = "Nome do arquivo").Text = escolhido
                            Todos(f).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                        End If
                    End Sub
        Forms.frm_menu.ApuraçãoCaixaToolStripMenuItem.PerformClick()
        Dim apuracao = Forms.frm_pesq_apuracao_caixa
        apuracao.bt_reimprimir_caixa.PerformClick()
        Assert.Equal("Não foi informado nenhum arquivo para reimpressão.", Dialogs.Shown.Last())
        Assert.False(File.Exists("c:/MidaLin/impressoras/caixa.txt"))
        ' A full path is typed, so the dialog needs no current folder.
        escolhido = Path.GetFullPath("c:/MidaLin/Caixa/" & arquivo)
        apuracao.bt_reimprimir_caixa.PerformClick()
        Assert.Equal(fechamento, File.ReadAllText("c:/MidaLin/impressoras/caixa.txt"))
        Assert.Contains("FECHAMENTO DE CAIXA    000000001", fechamento)
    End Sub

    ' A free item (value zero) in the closing's product summary, printed and exported: its quantity
    ' does not go to the next product's line.
    <Fact>
    Public Sub Fechamento_nao_soma_item_gratis_ao_produto_seguinte()
        Env.Sql("update empresa set imprimir_fechamento_caixa = 'Sim', tp_imp_caixa = 'MATRICIAL', imp_resumo_caixa = 'Nao', gerar_excel = 'Sim'")
        ' Empties the export folder so Single finds only this closing's export.
        For Each f In Directory.GetFiles("c:/MidaLin/Excel/Dropbox")
            File.Delete(f)
        Next
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "3", "2")
        Abrir_Mesa(caixa, "0001")
        Clicar(caixa.Label7)
        caixa.bt_fechar_mesa.PerformClick()
        ' A paid soft drink worth zero on bill 0002 of this register. It sits next to the two Pao
        ' in the product summary.
        Env.Sql("insert into comanda_b_temp(id_caixa, id_referencia, id_produto, descricao_produto, quantidade, valor_unitario, valor_total, pago) values ('000000001', '0002', '000002', 'Refrigerante', 1, 0, 0, 'Sim')")
        caixa.bt_fechar_caixa.PerformClick()

        Dim arquivo = Env.Sql("select substring_index(caminho_arquivo, char(92), -1) from caixa_af")
        ' The summary line right-aligns the quantity, pads the name to 24 and shows Pao's 2
        ' unchanged.
        Assert.Contains("   2 " & "Pao".PadRight(24) & "     2", File.ReadAllText("c:/MidaLin/Caixa/" & arquivo))
        ' The export line carries the same quantity.
        Assert.Contains("Produto;2;Pao;2", File.ReadAllText(Directory.GetFiles("c:/MidaLin/Excel/Dropbox", "*FC.txt").Single()))
    End Sub
    ' The company issues SAT coupons (printed on CX_SAT) and closes the bill with them; the X-Burguer
    ' goes on the coupon.
    Private Shared Sub Empresa_com_SAT()
        ' The company emits SAT coupons printed on CX_SAT. Coupons are issued automatically and
        ' close the bill once emitted.
        Env.Sql("update empresa set impfiscal = 'SAT', impressora_sat = 'CX_SAT', imp_cupom_aut = 'Sim', fechar_conta_emissao_cupom = 'Sim', " &
                "nome_fantasia = 'Restaurante', endereco = 'Rua A', numero_predio = '10', bairro = 'Centro', cidade = 'Sao Paulo', cep = '01001000', ie = '111111111111'")
        ' X-Burguer goes on the coupon and has its NCM set.
        Env.Sql("update produto set imprimir_no_cupom_fiscal = 'Sim', ncm = '21069090' where id_produto = '000001'")
    End Sub
    <Fact>
    Public Sub Cupom_SAT_da_venda_no_caixa_e_cancelamento_da_ultima_venda()
        Empresa_com_SAT()
        Env.Sql("update produto set imprimir_no_cupom_fiscal = 'Sim' where id_produto = '000002'")
        ' SAT files are kept under a folder named for the current year and month.
        Dim pasta = Now.ToString("yyyyMM")
        For Each f In Directory.GetFiles("c:/MidaLin/SAT", "*.xml", SearchOption.AllDirectories)
            File.Delete(f)
        Next
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")
        Lancar(caixa, "1", "2", "1")
        Abrir_Mesa(caixa, "0001")
        Clicar(caixa.Label7)
        ' The coupon screen starts with printing and the service fee ticked. The CPF is typed and
        ' Button11 issues the coupon.
        Acoes("frm_cad_caixa_cupom_fiscal") = Sub(f)
                                                   Dim cupom = DirectCast(f, frm_cad_caixa_cupom_fiscal)
                                                   Assert.True(cupom.chk_imp_cupom_fiscal.Checked)
                                                   Assert.True(cupom.chk_taxa_servico.Checked)
                                                   cupom.txt_cpf.Text = "12345678909"
                                                   cupom.Button11.PerformClick()
                                               End Sub

        ' A product with no NCM stops the coupon.
        caixa.Button10.PerformClick()
        Assert.Equal("Falta o NCM do produto de código 000002", Dialogs.Shown.Last())
        Assert.Empty(Directory.GetFiles("c:/MidaLin/SAT/CaixadeEntrada/" & pasta))

        ' The sale's CF-e goes to the SAT, is approved, kept, printed, and the bill is closed.
        Env.Sql("update produto set ncm = '22021000' where id_produto = '000002'")
        caixa.Button10.PerformClick()
        ' The sale file is numbered 000001 from prox_cupom, which moves on to 2.
        Assert.True(File.Exists("c:/MidaLin/SAT/CaixadeEntrada/" & pasta & "/000001-CFe.xml"))
        Dim aprovado = Directory.GetFiles("c:/MidaLin/SAT/aprovados/" & pasta, "CFe*.xml").Single()
        Dim chave = Path.GetFileNameWithoutExtension(aprovado)
        Dim cfe = File.ReadAllText(aprovado)
        Assert.Contains("<xProd>X-Burguer</xProd>", cfe)
        Assert.Contains("<xProd>Taxa de servico</xProd>", cfe)
        Assert.Contains("<vCFe>33.50</vCFe>", cfe)
        ' The stored coupon code is compared to six characters of the approved file's name,
        ' starting at index 34.
        Assert.Equal(chave.Substring(34, 6) & vbTab & "12345678909" & vbTab & "33.50", Env.Sql("select codigo_cupom, cpf, valor from cupom_fiscal"))
        Assert.Equal("2", Env.Sql("select prox_cupom from empresa"))
        Assert.Equal("33.50", Env.Sql("select valor_total from caixa"))
        Assert.Equal("Nao", Env.Sql("select mesa_aberta from mesa where id_mesa = '0001'"))
        Dim extrato = Impresso("CX_SAT").Single()
        Assert.Contains("CUPOM FISCAL ELETRONICO - SAT", extrato)
        Assert.Contains("CPF/CNPJ do Consumidor : 12345678909", extrato)
        ' The service fee goes on the coupon and the extract as its own line.
        Assert.Contains("003 999999 Taxa de servico", extrato)
        Assert.Contains("Total 33.50", extrato)

        ' The last sale cancelled from the same screen (opened with an amount, as no bill is open).
        caixa.Button10.PerformClick()
        Assert.Equal("Informe como será feito o recebimento do consumo. ", Dialogs.Shown.Last())
        caixa.txt_valor_dinheiro.Text = "1"
        Acoes("frm_cad_caixa_cupom_fiscal") = Sub(f)
                                                   Dim cupom = DirectCast(f, frm_cad_caixa_cupom_fiscal)
                                                   cupom.txt_cpf.Text = "12345678909"
                                                   ' Button17 then Button12 cancel the last coupon. The
                                                   ' cancellation file names the approved key, and the
                                                   ' cupom_fiscal row is gone.
                                                   cupom.Button17.PerformClick()
                                                   cupom.Button12.PerformClick()
                                               End Sub
        caixa.Button10.PerformClick()
        Dim cancelamento = Directory.GetFiles("c:/MidaLin/SAT/aprovados/" & pasta, "*_CANCELAMENTO.xml").Single()
        Assert.Contains("chCanc=""" & chave & """", File.ReadAllText(cancelamento))
        Assert.Equal("0", Env.Sql("select count(*) from cupom_fiscal"))
        ' The second extract on CX_SAT is the cancellation for the 33.50 sale.
        Dim extratos = Impresso("CX_SAT", 2)
        Assert.Contains("CANCELAMENTO", extratos(1))
        Assert.Contains("DADOS DO CUPOM FISCAL ELETRONICO CANCELADO TOTAL R$ 33.50", extratos(1))
    End Sub
    ' A product whose NCM was never filled in (stored as NULL) stops the coupon with the same message.
    <Fact>
    Public Sub Cupom_SAT_para_no_produto_com_NCM_nulo()
        Empresa_com_SAT()
        Env.Sql("update produto set imprimir_no_cupom_fiscal = 'Sim', ncm = NULL where id_produto = '000002'")
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "2", "1")
        Abrir_Mesa(caixa, "0001")
        Clicar(caixa.Label7)
        ' Button11 issues with the defaults. The NULL NCM stops the coupon before the bill closes.
        Acoes("frm_cad_caixa_cupom_fiscal") = Sub(f) DirectCast(f, frm_cad_caixa_cupom_fiscal).Button11.PerformClick()

        caixa.Button10.PerformClick()

        Assert.Equal("Falta o NCM do produto de código 000002", Dialogs.Shown.Last())
        ' The stopped coupon leaves table 1 open.
        Assert.Equal("Sim", Env.Sql("select mesa_aberta from mesa where id_mesa = '0001'"))
    End Sub
    ' A bill closed with its SAT coupon approved counts on the dashboard (Meu Negócio) as issued.
    <Fact>
    Public Sub Conta_com_cupom_SAT_conta_como_emitida_no_painel_gerencial()
        Empresa_com_SAT()
        Dim caixa = Abrir_Caixa()
        Lancar(caixa, "1", "1", "2")
        Abrir_Mesa(caixa, "0001")
        Clicar(caixa.Label7)
        Acoes("frm_cad_caixa_cupom_fiscal") = Sub(f)
                                                   Dim cupom = DirectCast(f, frm_cad_caixa_cupom_fiscal)
                                                   ' Printing is unticked, so only the emission counts
                                                   ' for the dashboard.
                                                   cupom.chk_imp_cupom_fiscal.Checked = False
                                                   cupom.Button11.PerformClick()
                                               End Sub
        caixa.Button10.PerformClick()

        Forms.frm_menu.PesqGerencialToolStripMenuItem.PerformClick()
        Forms.frm_pesq_gerencia.bt_pesquisar.PerformClick()
        ' The first series of the coupon chart holds two points, 28 and 0, after the search.
        Assert.Equal({28.0, 0.0}, Forms.frm_pesq_gerencia.cht_cupom.Series(0).Points.Select(Function(p) p.YValues(0)))
    End Sub
    <Fact>
    Public Sub Pedido_do_garcom_no_LorsaRio_aparece_na_mesa_do_caixa()
        ' A waiter JOAO with code 000001 for the order screen.
        Env.Sql("insert into usuario(id_usuario, nome, funcionario_ativo, acesso_sistema) values ('000001', 'JOAO', 'Sim', 'Sim')")
        Dim caixa = Abrir_Caixa()

        ' The waiter's order for table 2 on the order-entry screen of 007_LorsaRio.
        Dim pdv = LorsaRio.My.MyProject.Forms.frm_cad_pdv
        pdv.Show()
        pdv.txt_id_garcom.Text = "000001"
        pdv.txt_id_comanda.Text = "0002"
        For Each item In {({"1", "2,00"}), ({"2", "1,00"})}
            pdv.txt_id_produto.Text = item(0)
            ' Called directly to load the product, as leaving the field would. Quantity and
            ' include follow for each pair.
            pdv.Consultar_Produto_Geral()
            pdv.txt_quantidade.Text = item(1)
            pdv.bt_incluir.PerformClick()
        Next
        ' bt_lancar sends both items to table 2.
        pdv.bt_lancar.PerformClick()

        Abrir_Mesa(caixa, "2")
        Assert.Equal({"X-Burguer", "Refrigerante"}, caixa.dbg_itens.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        Assert.Equal("31,00", caixa.txt_valor_sub_total.Text)
        ' 25.00 + 6.00 = 31,00. The X-Burguers' 10% fee brings it to 33,50.
        Assert.Equal("33,50", caixa.txt_valor_total.Text)
        Clicar(caixa.Label7)
        caixa.bt_fechar_mesa.PerformClick()
        Assert.Equal("0002" & vbTab & "33.50", Env.Sql("select id_referencia, valor_total from caixa"))
    End Sub
End Class
