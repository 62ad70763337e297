Imports System.Globalization
Imports System.IO
Imports TelmeTo.TELVARIX_DIVERSOS

' The cashier's side of a SAT sale, as frm_cad_caixa_cupom_fiscal.IMPRIMIR_SAT does it: the CF-e input
' written by TELVARIX_GERAXML into CaixadeEntrada, in a fresh folder of its own. The SAT stand-in
' keeps its state (last CF-e, sessions, log) in the "equipamento" folder beside it.
Public Class Caixa
    Public ReadOnly Pasta As String

    Public Sub New()
        ' A message box the code opens is answered, not left waiting (kept in Dialogs.Shown).
        Dialogs.Reset()
        ' The builder formats amounts by the Brazilian culture, as the program runs.
        CultureInfo.DefaultThreadCurrentCulture = New CultureInfo("pt-BR")
        Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.DefaultThreadCurrentCulture
        Pasta = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "caixas", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Pasta, "CaixadeEntrada"))
        Directory.CreateDirectory(Path.Combine(Pasta, "Aprovados"))
        Environment.SetEnvironmentVariable("SAT_STANDIN_DIR", Path.Combine(Pasta, "equipamento"))
    End Sub

    ' Writes the sale's CF-e input (items as description, quantity, unit price) and gives its path.
    Public Function Venda(ByVal numero As String, ByVal cpf As String, ByVal pagamento As PaymentMethod, ByVal valorPago As Double,
                          ByVal regra As indRegra, ParamArray itens As (Descricao As String, Quantidade As Double, Preco As Double)()) As String
        Dim xml As New TelmeTo.TELVARIX_GERAXML
        xml.TELVARIX_INICIA_XML(Pasta & "\CaixadeEntrada", "16716114000172", "SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT", "001", numero, "0.07")
        xml.TELVARIX_Emitente("14200166000166", "Restaurante", "Restaurante", "Rua A", "10", "", "Centro", "Sao Paulo", "01001000", "111111111111", "", "", "", "N")
        xml.TELVARIX_Destinatario(cpf, " ")
        Dim n As Integer = 1
        For Each item In itens
            xml.TELVARIX_Produto(n, CStr(n), "", item.Descricao, "21069090", "5102", "UN", item.Quantidade, item.Preco, regra, "0", "0", "0", "0", "0", "0")
            xml.TELVARIX_Produto_ICMS(0, "102", "0", "0")
            xml.TELVARIX_Produto_PIS("07", "0", "0", "0", "0", "0")
            xml.TELVARIX_Produto_COFINS("07", "0", "0", "0", "0", "0")
            xml.TELVARIX_Produto_Fecha_imposto()
            xml.TELVARIX_Produto_Fecha()
            n += 1
        Next
        xml.TELVARIX_Total(0)
        xml.TELVARIX_Pagamento_Abre()
        xml.TELVARIX_Pagamento(pagamento, Format(valorPago, "#0.00"), "", "0")
        xml.TELVARIX_Pagamento_Fecha()
        xml.TELVARIX_FECHA_XML()
        Return Pasta & "\CaixadeEntrada\" & numero & "-CFe.xml"
    End Function

    ' Sends a sale of two items paid in cash to the SAT, saving the authorised XML in Aprovados.
    Public Function VendaAutorizada() As TelmeTo.SalesDataSender
        Dim entrada = Venda("000001", "12345678909", PaymentMethod.Dinheiro, 50, indRegra.Truncamento,
                            ("X-Burguer", 2, 12.5), ("Refrigerante", 1, 6))
        Dim sat As New TelmeTo.SalesDataSender
        sat.EnviarDadosVenda("12345678", entrada, Pasta & "\Aprovados", 0, "", "")
        Return sat
    End Function
End Class
