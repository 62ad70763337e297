' Declares the form-level state for one part of the partial form class frm_cad_caixa, which
' inherits the Windows Forms Form. The state covers settings kept as Strings, counters, per-brand
' card totals, tax figures and couvert settings. No methods appear here, so the class's other
' partial declarations read and write these fields, and code outside the class can reach only the
' Public ones through a form instance. Numeric fields start at zero and String fields start at
' Nothing until they are assigned. The Imports bring their namespaces into scope for this file
' only.
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports System.Drawing.Text
Imports System.Threading


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Class-level Dim fields are Private, so only code of frm_cad_caixa itself can see them.
    ''' </summary>
    Dim Chave As String
    Dim vSerieNF As String
    Public vCodigoMunicipio As String
    Dim vContador As Integer
    Dim vMarcaImpressora As String
    Dim vMesaAcimaDe As Double
    Dim vContadorMesa As Double
    Dim vImprimirResumoGarcom As String
    Dim vItemAExcluir As String
    Dim VDescExc As String
    Dim vCodQtdeExc As String
    Dim wVlrExc As String
    Dim wMesaExc As String
    Dim wMotivo_Cancelamento As String
    Public vImpFiscal As String
    ''' <summary>
    ''' Many yes-or-no style settings are Strings rather than Booleans, so any test must match the
    ''' exact stored text, and an unassigned field is Nothing rather than empty.
    ''' </summary>
    Dim vComandaDiaria As String
    Dim vImpAcimaDe As String
    Dim vVerificarComandaMesa As String
    Dim vImprimir_Liberacao_Comanda As String
    Dim vMotivo_Cancelamento As String
    Dim vImprimir_Divisao_Conta As String
    Dim vObservacao As String
    Dim vImprimir_Pagamento_Parcial As String
    Dim vSolicitar_Motivo_Cancelamento As String
    Dim vUm As String
    Dim vCodigoBarras As String
    Dim vCodFamilia As String
    Dim vImp_Compl As String
    Dim vTaxa_Servico As String
    Dim vSolicita_Senha_Cancelamento_Item As String
    Dim vImp_Cupom_Aut As String
    Dim vImprimir_Comandas_do_Caixa As String
    Dim vImp_Como_Foi_Recebido As String
    Public vFechar_Conta_Emissao_Cupom As String
    Dim vNomeDoCliente As String
    Dim vNomeDoRestaurante As String
    Dim vEnderecoDoCliente As String
    Dim vBairroDoCliente As String
    Dim vCidadeDoCliente As String
    Dim vCNPJdoCliente As String
    Public vStatusNFCe As String
    Dim vVerificar_Qtde_Pessoa As String
    Dim vQtde_Pessoas_Na_Mesa As String
    Dim vSoma_Qtde_Pessoas_Na_Mesa As Double
    Dim vAmbieneSAT As String
    Dim vHora_Abertura As String
    Dim vData_Abertura As String
    Dim vImprimir_Ficha_Resumo As String
    Dim vQtde_Ficha_Consumo As String
    Dim vProduto_Ficha_Consumo As String
    Dim vProduto_Ficha_Consumo_Observacao As String
    Dim vDados_Cliente_Conta As String
    Dim iToken As String
    Dim vLocal_Backup As String
    Dim vChave_Unica As String
    Dim vOrigemWelriza As String
    Dim wColocar_Credito As String
    Dim vChavePix As String
    Dim vNumeracaoSequencial As String
    Dim vAceita_Pgto_Parcial As String
    Dim vUsa_Welriza As String
    Dim vEmail_Proprietario As String
    Dim vCodigoImpressao As String
    Dim vCodigoImpressao1 As String
    Dim vTp_Imp_Caixa As String
    Dim vImp_Obs_Prod_Conta As String
    Dim vImp_Resumo_Caixa As String
    Public vRegime_Tributario As String
    Dim vAvisar_Estoque_Baixo As String
    Dim vCodigo_Produto_Composicao As String
    Dim wMesa_Isenta As String
    ''' <summary>
    ''' The product to remove is held as Public Strings, so the quantity must be converted before
    ''' any arithmetic.
    ''' </summary>
    Public wIdProdutoExcluir As String
    Public wQuantidadeExcluir As String
    Public wDescricaoProdutoExcluir As String
    Public wPortaSaida As String
    Public wEmail_Cancelamento_Produto As String
    Public wEmail_Fechamento_De_Caixa As String
    Dim wControlar_Tempo_Preparo As String
    Dim wPerguntar_Imprimir_Via_Cliente As String
    Dim wCancelIdReferencia As String
    Dim wCancelIdProduto As String
    Dim wCancelIDHorario As String
    Dim wCancelPago As String
    Dim wCancelIDGarcom As String
    ''' <summary>
    ''' Ten separate Integer fields rather than an array, each starting at 0, so code that resets or
    ''' sums them has to name every one.
    ''' </summary>
    Dim qMesa1 As Integer
    Dim qMesa2 As Integer
    Dim qMesa3 As Integer
    Dim qMesa4 As Integer
    Dim qMesa5 As Integer
    Dim qMesa6 As Integer
    Dim qMesa7 As Integer
    Dim qMesa8 As Integer
    Dim qMesa9 As Integer
    Dim qMesa10 As Integer

    ''' <summary>
    ''' Quantities and money are Doubles, so sums of currency values can differ from exact decimal
    ''' results in the last digits.
    ''' </summary>
    Dim vQuantidade_Em_Estoque As Double
    Dim vQuantidade_Estoque_Minimo As Double
    Dim vQTde_Vias_Assina As Double
    ''' <summary>
    ''' Eight fields split card amounts by debit or credit and by brand, with four of each, so a
    ''' combined card total needs all eight added.
    ''' </summary>
    Dim vValor_Total_Debito_Mastercard As Double
    Dim vValor_Total_Debito_Visa As Double
    Dim vValor_Total_Debito_Elo As Double
    Dim vValor_Total_Debito_Outros As Double
    Dim vValor_Total_Credito_Mastercard As Double
    Dim vValor_Total_Credito_Visa As Double
    Dim vValor_Total_Credito_Elo As Double
    Dim vValor_Total_Credito_Outros As Double
    Dim vValor_Desconto As Double

    ''' <summary>
    ''' Public, so other forms can read or set the item count and value through the form instance.
    ''' </summary>
    Public vQtde_Item As Integer
    Public vValorHelpCupom As Double

    ''' <summary>
    ''' ICMS, IPI, PIS and COFINS are Brazilian taxes. Each has a rate field here, and ICMS, PIS and
    ''' COFINS also each have base, total and per-unit value fields.
    ''' </summary>
    Public nPerc_ICMS As Double
    Public nPerc_IVA As Double
    Public nPerc_Red_Icms As Double
    Public nID_IPI As String
    Public nClasse_Enquadramento_IPI As String
    Public nPERC_IPI As Double
    Public nID_PIS As String
    Public nPerc_Pis As Double
    Public nID_Cofins As String
    Public nPerc_Cofins As Double
    Public nBase_Calculo_ICMS As Double
    Public nValor_ICMS As Double
    Public nBase_Calculo_Pis As Double
    Public nValor_Pis As Double
    Public nBase_Calculo_Cofins As Double
    Public nValor_Cofins As Double
    Public nValor_Unitario_ICMS As Double
    Public nValor_Unitario_Pis As Double
    Public nValor_Unitario_Cofins As Double

    Public vValor_Faturado As Double

    ''' <summary>
    ''' The couvert hours are Strings, so any comparison against the clock needs them parsed first.
    ''' </summary>
    Public wID_Produto_Couvert As String
    Public wCobrar_Couvert As String
    Public wHora_Final_Couvert As String
    Public wHora_Inicial_Couvert As String
End Class
