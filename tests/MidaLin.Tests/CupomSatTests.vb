Imports System.Globalization
Imports System.IO
Imports Xunit
Imports MidaLin
Imports TelmeTo.TELVARIX_DIVERSOS

' The SAT tools screen (Fiscal > Ferramentas do Cupom when empresa.impfiscal is 'SAT'): the
' device's queries (stubs/SAT), reprinting a coupon from its XML on the installed SAT printer, and
' last month's XMLs zipped and e-mailed to the accountant (stubs/Smtp).
Public Class CupomSatTests
    Inherits TelaFiscal

    Private ReadOnly Equipamento As String = Path.Combine(Environment.CurrentDirectory, "sat-fi", Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' A device of its own for each test (the stand-in keeps its state in this folder).
        Environment.SetEnvironmentVariable("SAT_STANDIN_DIR", Equipamento)
        Env.Sql("update empresa set impfiscal = 'SAT', impressora_sat = 'FI_SAT', email_contador = 'contador@escritorio.example'")
    End Sub

    ' The tools screen, from the menu, with the activation code the cashier's Load puts in its combo
    ' (from c:\MidaLin\ImpFiscalCODATIVACAO.txt).
    Private Shared Function Ferramentas() As frm_cad_cupom_sat
        Dim menu = Menu_do_Master()
        Forms.frm_cad_caixa.CMB_IMPFISCALCODIGOATIVACAO.Text = "123456789"
        menu.FerramentasDoCupomToolStripMenuItem.PerformClick()
        Return Forms.frm_cad_cupom_sat
    End Function

    <Fact>
    Public Sub Consulta_o_sat_o_status_a_sessao_e_extrai_os_logs()
        Dim sat = Ferramentas()
        Assert.True(sat.Visible)

        sat.bt_consultar_SAT.PerformClick()
        Assert.Equal("SAT em operacao", sat.txt_consulta.Text)
        sat.bt_consultar_status_operacional.PerformClick()
        Assert.Equal("900004019", sat.txt_consulta.Text)
        ' The session box cancelled, or answered with no number, asks the device nothing.
        Na_Tela(Of Form)(AddressOf sat.bt_consultar_numero_sessao.PerformClick, Sub(caixa) Responder(caixa, Nothing))
        Na_Tela(Of Form)(AddressOf sat.bt_consultar_numero_sessao.PerformClick, Sub(caixa) Responder(caixa, "sete"))
        Na_Tela(Of Form)(AddressOf sat.bt_consultar_numero_sessao.PerformClick, Sub(caixa) Responder(caixa, "7"))

        sat.bt_extrair_logs.PerformClick()
        Dim log = sat.txt_consulta.Text
        Assert.Contains("|ConsultarSAT|08000", log)
        Assert.Contains("|ConsultarStatusOperacional|10000", log)
        Assert.Contains("|ConsultarNumeroSessao|11003", log)
        ' The log is kept in c:\MidaLin\Sat too.
        Assert.Contains(Directory.GetFiles("c:/MidaLin/SAT", "*.txt").Select(Function(f) File.ReadAllText(f)), Function(t) t = log)

        ' Cancelling the last sale asks for the customer's CPF first.
        Na_Tela(Of Form)(AddressOf sat.bt_cancelar.PerformClick, Sub(caixa) Responder(caixa, Nothing))
        Assert.Equal({"Obrigatorio informar o numero do cpf do cliente."}, Dialogs.Shown)
    End Sub

    ' A sale the SAT authorised (the cashier's way: the CF-e input built by TELVARIX_GERAXML, sent by
    ' SalesDataSender), its XML kept in the folder given; gives the XML's path.
    Private Function Cupom_Autorizado(pasta As String, numero As String, ParamArray itens As (Descricao As String, Quantidade As Double, Preco As Double)()) As String
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        Dim entrada = Path.Combine(Equipamento, "entrada")
        Directory.CreateDirectory(entrada)
        Dim xml As New TelmeTo.TELVARIX_GERAXML
        xml.TELVARIX_INICIA_XML(entrada, "16716114000172", "SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT", "001", numero, "0.07")
        xml.TELVARIX_Emitente("11222333000181", "Restaurante Teste", "Restaurante Teste", "Rua A", "10", "", "Centro", "Sao Paulo", "01001000", "111111111111", "", "", "", "N")
        xml.TELVARIX_Destinatario("", " ")
        Dim n = 1
        For Each item In itens
            xml.TELVARIX_Produto(n, CStr(n), "", item.Descricao, "21069090", "5102", "UN", item.Quantidade, item.Preco, indRegra.Truncamento, "0", "0", "0", "0", "0", "0")
            xml.TELVARIX_Produto_ICMS(0, "102", "0", "0")
            xml.TELVARIX_Produto_PIS("07", "0", "0", "0", "0", "0")
            xml.TELVARIX_Produto_COFINS("07", "0", "0", "0", "0", "0")
            xml.TELVARIX_Produto_Fecha_imposto()
            xml.TELVARIX_Produto_Fecha()
            n += 1
        Next
        xml.TELVARIX_Total(0)
        xml.TELVARIX_Pagamento_Abre()
        xml.TELVARIX_Pagamento(PaymentMethod.Dinheiro, "100,00", "", "0")
        xml.TELVARIX_Pagamento_Fecha()
        xml.TELVARIX_FECHA_XML()
        Dim envio As New TelmeTo.SalesDataSender
        envio.EnviarDadosVenda("123456789", entrada & "\" & numero & "-CFe.xml", pasta, 0, "", "")
        Return Path.Combine(pasta, envio.RETORNO.chaveConsulta & ".xml")
    End Function

    <Fact>
    Public Sub Reimprime_o_cupom_escolhido_na_impressora_do_sat()
        Dim fila = Impressora("FI_SAT")
        Dim mes = "c:/MidaLin/SAT/aprovados/" & Format(Now, "yyyyMM")
        Dim cupom = Cupom_Autorizado(mes, "000101", ("X-BURGUER", 2, 12.5), ("REFRIGERANTE", 1, 6))
        Dim sat = Ferramentas()

        Na_Tela(Of Form)(AddressOf sat.Button2.PerformClick, Sub(dialogo) dialogo.Close())
        Na_Tela(Of Form)(AddressOf sat.Button2.PerformClick, Sub(dialogo) Escolher_Arquivo(dialogo, Path.GetFullPath(cupom)))

        Dim pagina = Impressos(fila, 1).Single()
        Assert.Contains("X-BURGUER", pagina)
        Assert.Contains("REFRIGERANTE", pagina)
        Assert.Contains("Total 31.00", pagina)
    End Sub

    <Fact>
    Public Sub Envia_os_xml_do_mes_passado_compactados_ao_contador()
        Dim passado = Now.AddMonths(-1).ToString("yyyyMM")
        Dim pasta = "c:/MidaLin/SAT/aprovados/" & passado
        For Each f In Directory.GetFiles(pasta)
            File.Delete(f)
        Next
        Dim cupons = {Cupom_Autorizado(pasta, "000201", ("PIZZA", 1, 40)), Cupom_Autorizado(pasta, "000202", ("SUCO", 2, 7))}
        Dim caixaPostal = Path.Combine(Environment.CurrentDirectory, "emails-fi", Guid.NewGuid().ToString("N"))
        Dim servidor = Servidor_de_Email(caixaPostal)
        Try
            Dim sat = Ferramentas()
            sat.Button5.PerformClick()

            Assert.Equal(3, sat.lstAnexos.Items.Count)
            Dim email = File.ReadAllText(Directory.GetFiles(caixaPostal, "*.eml").Single())
            Assert.Contains("contador@escritorio.example", email)
            Assert.Contains("xmlcompactado.zip", email)
            For Each cupom In cupons
                Assert.Contains(Path.GetFileName(cupom), email)
            Next
            Dim zip = Executar("unzip", "-Z1 """ & Path.Combine(pasta, "xmlcompactado.zip") & """")
            Assert.Equal(cupons.Select(Function(c) Path.GetFileName(c)).OrderBy(Function(n) n), zip.Split({vbLf}, StringSplitOptions.None).OrderBy(Function(n) n))
            Assert.DoesNotContain(Dialogs.Shown, Function(m) m.StartsWith("Não foi possível enviar o e-mail"))

            ' Sent again in the month, with the mail server down: the zip is made anew and moved
            ' into the folder, the e-mail is not sent, and the user is told so.
            servidor.Parar()
            Dim antes = Dialogs.Shown.Count
            sat.Button5.PerformClick()
            Assert.StartsWith("Não foi possível enviar o e-mail ao contador", Assert.Single(Dialogs.Shown.Skip(antes)))
            Assert.False(File.Exists(pasta & ".zip"))
        Finally
            servidor.Parar()
            File.Delete(Path.Combine(pasta, "xmlcompactado.zip"))
            File.Delete(pasta & ".zip")
        End Try
    End Sub
End Class
