Imports System.IO
Imports Xunit
Imports MidaLin

' The NFC-e tools (Fiscal > Ferramentas do Cupom when empresa.impfiscal is not 'SAT'): send a
' signed NFC-e and fetch its result (printing its DANFE and keeping the coupon), the receipt query,
' cancelling an authorised NFC-e, voiding a number range, and the month's XMLs zipped and e-mailed to
' the accountant; against the tax authority's replacement (stubs/Sefaz) with the test certificate.
Public Class NFCeTests
    Inherits TelaFiscal

    Private Const CNPJ As String = "11222333000181"
    ' The send uses the folder 201911 of caixadeentrada, assinado and Aprovados (the code's own values).
    Private Const Pasta As String = "c:/MidaLin/nfe/{0}/201911"
    Private Shared servidor As Sefaz.ServidorSefaz
    Private Shared numero As Integer = CInt(Now.ToString("HHmmss"))

    Public Sub New()
        If servidor Is Nothing Then
            Executar("bash", """" & Path.Combine(Env.RepoRoot, "stubs", "Sefaz", "certificado") & """")
            servidor = New Sefaz.ServidorSefaz(New Uri(Configuration.ConfigurationManager.AppSettings("UrlSefaz")).Port)
            servidor.Iniciar()
        End If
        For Each nome In {"caixadeentrada", "assinado", "Aprovados"}
            Directory.CreateDirectory(String.Format(Pasta, nome))
        Next
        Env.Sql("update empresa set impfiscal = 'CF', codigo_uf = '50', status_nfce = 'Homologação', email_contador = 'contador@escritorio.example'")
        ' The DANFE goes to vImpressoraSAT, which the cashier and the SAT tools set when opened; in a
        ' session that opened neither (a test before may have), it is the default printer.
        GetType(frm_menu).Assembly.GetType("MidaLin.mod_variavel").GetField("vImpressoraSAT").SetValue(Nothing, Nothing)
    End Sub

    ' An NFC-e of the company (model 65, series 1, MS, homologation) with the next number, signed with
    ' the library's TELVARIX_Assinatura as the cashier signs it; gives the signed file and its key.
    Private Shared Function Nota_Assinada(produto As String, valor As String) As (Arquivo As String, Chave As String)
        numero += 1
        Dim corpo = "50" & Now.ToString("yyMM") & CNPJ & "65" & "001" & numero.ToString("000000000") & "1" & "12345678"
        Dim chave = corpo & DalveTro.TELVARIX_DIVERSOS.Calculo_DV11(corpo)
        Dim xml = "<NFe xmlns=""http://www.portalfiscal.inf.br/nfe""><infNFe versao=""4.00"" Id=""NFe" & chave & """><ide><cUF>50</cUF><cNF>12345678</cNF>" &
            "<natOp>VENDA</natOp><mod>65</mod><serie>1</serie><nNF>" & numero & "</nNF><dhEmi>" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss") & "-04:00</dhEmi>" &
            "<tpNF>1</tpNF><idDest>1</idDest><cMunFG>5002704</cMunFG><tpImp>4</tpImp><tpEmis>1</tpEmis><cDV>" & chave.Substring(43) & "</cDV><tpAmb>2</tpAmb>" &
            "<finNFe>1</finNFe><indFinal>1</indFinal><indPres>1</indPres><procEmi>0</procEmi><verProc>1.0</verProc></ide>" &
            "<emit><CNPJ>" & CNPJ & "</CNPJ><xNome>RESTAURANTE TESTE LTDA</xNome><enderEmit><xLgr>RUA A</xLgr><nro>10</nro><xBairro>CENTRO</xBairro>" &
            "<cMun>5002704</cMun><xMun>CAMPO GRANDE</xMun><UF>MS</UF></enderEmit><IE>123456789</IE><CRT>1</CRT></emit>" &
            "<det nItem=""1""><prod><cProd>10</cProd><xProd>" & produto & "</xProd><qCom>1.0000</qCom><uCom>UN</uCom><vUnCom>" & valor & "</vUnCom><vProd>" & valor & "</vProd></prod></det>" &
            "<total><ICMSTot><vProd>" & valor & "</vProd><vDesc>0.00</vDesc><vNF>" & valor & "</vNF></ICMSTot></total>" &
            "<pag><detPag><tPag>01</tPag><vPag>" & valor & "</vPag></detPag></pag></infNFe>" &
            "<infNFeSupl><qrCode>http://www.dfe.ms.gov.br/nfce/qrcode?p=" & chave & "|2|2|1|ABC</qrCode><urlChave>www.dfe.ms.gov.br/nfce/consulta</urlChave></infNFeSupl></NFe>"
        Dim original = Path.Combine(String.Format(Pasta, "caixadeentrada"), chave & "-nfe.xml")
        File.WriteAllText(original, xml)
        Dim assinado = Path.GetFullPath(Path.Combine(String.Format(Pasta, "assinado"), chave & "-assinado.xml"))
        Dim assinatura As New DalveTro.TELVARIX_Assinatura
        If Not assinatura.Assinar(original, "infNFe", assinado) Then Throw New Exception("Não assinou: " & assinatura.Retorno.xMotivo)
        Return (assinado, chave)
    End Function

    Private Shared Function Ferramentas() As frm_cad_NFCe
        Menu_do_Master().FerramentasDoCupomToolStripMenuItem.PerformClick()
        Return Forms.frm_cad_NFCe
    End Function

    ' Sends the note from the tools screen and gives its authorisation protocol.
    Private Shared Function Emitir(nfce As frm_cad_NFCe, nota As (Arquivo As String, Chave As String)) As String
        nfce.txtdanfe.Text = nota.Arquivo
        nfce.Button9.PerformClick()
        Dim autorizada = String.Format(Pasta, "Aprovados") & "/" & nota.Chave & "-procNFe.xml"
        Return If(File.Exists(autorizada), Text.RegularExpressions.Regex.Match(File.ReadAllText(autorizada), "<nProt>(\d+)</nProt>").Groups(1).Value, "")
    End Function

    <Fact>
    Public Sub Envia_a_nfce_busca_o_resultado_imprime_o_danfe_e_guarda_o_cupom()
        Dim fila = Impressora_Padrao()
        Dim nfce = Ferramentas()
        Assert.True(nfce.Visible)
        Dim notas = {Nota_Assinada("PRATO FEITO", "25.50"), Nota_Assinada("SUCO DE UVA", "8.00")}

        For Each nota In notas
            Assert.Matches("^\d{15}$", Emitir(nfce, nota))
        Next

        Assert.Empty(Dialogs.Shown)
        Assert.Equal(notas.Select(Function(n) "c:\MidaLin\nfe\Aprovados\201911\" & n.Chave & "-nfe.xml"), Env.Sql("select caminho from cupom_fiscal order by id_interno").Replace("\\", "\").Split(CChar(vbLf)))
        Dim danfes = Impressos(fila, 2)
        Assert.Equal(2, danfes.Count)
        Assert.Contains("PRATO FEITO", danfes(0))
        Assert.Contains("EMITIDA EM AMBIENTE DE", danfes(0))
        Assert.Contains("SUCO DE UVA", danfes(1))

        ' The same note again is a duplicate, refused with the program's message.
        Emitir(nfce, notas(0))
        Assert.Equal({"204 Rejeição: Duplicidade de NF-e."}, Dialogs.Shown)
        Assert.Equal("2", Env.Sql("select count(*) from cupom_fiscal"))

        ' The receipt query asks for the receipt the code names; the authority's answer is kept in the
        ' folder the code names (shown only when it is 100).
        Dialogs.Shown.Clear()
        Directory.CreateDirectory("c:/MidaLin/nfe/assinado/202108")
        Directory.CreateDirectory("c:/MidaLin/nfe/aprovados/202108")
        nfce.Button12.PerformClick()
        Assert.Empty(Dialogs.Shown)
        Assert.Equal({"351001961500747-InfRecERRO.xml", "351001961500747-pedInfRec.xml"}, Directory.GetFiles("c:/MidaLin/nfe/assinado/202108").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub Cancela_a_nfce_autorizada_pela_chave_e_o_protocolo()
        Dim nfce = Ferramentas()
        Dim nota = Nota_Assinada("PRATO FEITO", "25.50")
        Dim protocolo = Emitir(nfce, nota)
        nfce.Button6.PerformClick()
        Dim cancelamento = Forms.frm_cad_NFCe_Cancelamento
        Assert.True(cancelamento.Visible)

        cancelamento.bt_cancelar.PerformClick()
        cancelamento.txt_canc_chave_nf.Text = nota.Chave
        cancelamento.bt_cancelar.PerformClick()
        cancelamento.txt_canc_protocolo_nf.Text = protocolo
        cancelamento.txt_canc_motivo_nf.Text = "Cliente desistiu da compra"
        cancelamento.bt_cancelar.PerformClick()
        cancelamento.bt_cancelar.PerformClick()

        Assert.Equal(4, Dialogs.Shown.Count)
        Assert.Equal({"Informe a chave de 44 dígitos do cupom.", "Informe o protocolo do cupom."}, Dialogs.Shown.Take(2))
        Assert.True(Dialogs.Shown(2).Contains("Evento registrado"), String.Join("|", Dialogs.Shown))
        Assert.DoesNotContain("Evento registrado", Dialogs.Shown(3))
    End Sub

    <Fact>
    Public Sub Inutiliza_uma_faixa_de_numeros_uma_vez()
        Dim nfce = Ferramentas()
        nfce.Button8.PerformClick()
        Dim inutilizacao = Forms.frm_cad_NFCe_Inutilização
        inutilizacao.txt_numero_inicial.Text = "90"
        inutilizacao.txt_numero_final.Text = "92"
        inutilizacao.txt_canc_motivo_nf.Text = "Numeracao pulada por falha no sistema"

        inutilizacao.bt_cancelar.PerformClick()
        inutilizacao.bt_cancelar.PerformClick()

        Assert.Equal(2, Dialogs.Shown.Count)
        Assert.Contains("Inutiliza", Dialogs.Shown(0))
        Assert.NotEqual(Dialogs.Shown(0), Dialogs.Shown(1))
    End Sub

    <Fact>
    Public Sub Envia_os_xml_do_mes_compactados_ao_contador()
        ' The month sent is the one before this one, complete.
        Dim mes = Directory.CreateDirectory("c:/MidaLin/nfe/aprovados/" & Now.AddMonths(-1).ToString("yyyyMM")).FullName
        For Each f In Directory.GetFiles(mes)
            File.Delete(f)
        Next
        Dim xmls = {"NFe1-procNFe.xml", "NFe2-procNFe.xml"}
        For Each x In xmls
            File.WriteAllText(Path.Combine(mes, x), "<nfeProc/>")
        Next
        Dim caixaPostal = Path.Combine(Environment.CurrentDirectory, "emails-fi", Guid.NewGuid().ToString("N"))
        Dim correio = Servidor_de_Email(caixaPostal)
        Try
            Dim nfce = Ferramentas()
            nfce.Button11.PerformClick()

            Assert.Equal(3, nfce.lstanexos.Items.Count)
            Dim email = File.ReadAllText(Directory.GetFiles(caixaPostal, "*.eml").Single())
            Assert.Contains("contador@escritorio.example", email)
            Assert.Contains("xmlcompactado.zip", email)
            Assert.Contains("NFe2-procNFe.xml", email)
            Assert.Equal(xmls, Executar("unzip", "-Z1 """ & Path.Combine(mes, "xmlcompactado.zip") & """").Split(CChar(vbLf)).OrderBy(Function(n) n))
            Assert.DoesNotContain(Dialogs.Shown, Function(m) m.StartsWith("Não foi possível enviar o e-mail"))

            ' Sent again in the month, with the mail server down: the zip is made anew, the e-mail
            ' is not sent, and the user is told so.
            correio.Parar()
            Dim antes = Dialogs.Shown.Count
            nfce.Button11.PerformClick()
            Assert.StartsWith("Não foi possível enviar o e-mail ao contador", Assert.Single(Dialogs.Shown.Skip(antes)))
            Assert.Equal(xmls, Executar("unzip", "-Z1 """ & Path.Combine(mes, "xmlcompactado.zip") & """").Split(CChar(vbLf)).OrderBy(Function(n) n))
        Finally
            correio.Parar()
            File.Delete(Path.Combine(mes, "xmlcompactado.zip"))
        End Try
    End Sub
End Class
