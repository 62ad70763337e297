Imports System.IO
Imports TelmeTo
Imports TelmeTo.TELVARIX_DIVERSOS
Imports Xunit

' The SAT jobs of the cashier and of the SAT screen (frm_cad_cupom_sat), through TelmeTo's classes to
' the SAT stand-in.
Public Class SatTests

    <Fact>
    Public Sub Venda_volta_autorizada_e_o_XML_fica_salvo_com_o_nome_da_chave()
        Dim c As New Caixa
        ' Two X-Burguer at 12.50 plus one Refrigerante at 6.00 come to 31.00. Paid 50.00 in cash,
        ' the change is 19.00.
        Dim sat = c.VendaAutorizada()

        Assert.Equal("06000", sat.RETORNO.codigoRetorno)
        ' The authorised XML is saved in Aprovados as the query key plus ".xml", so loading it by
        ' that name proves both the save and the name.
        Dim salvo = XDocument.Load(Path.Combine(c.Pasta, "Aprovados", sat.RETORNO.chaveConsulta & ".xml"))
        Assert.Equal(sat.RETORNO.chaveConsulta, salvo.Descendants("infCFe").Single().Attribute("Id").Value)
        Assert.Equal("31.00", salvo.Descendants("vCFe").Single().Value)
        Assert.Equal("19.00", salvo.Descendants("vTroco").Single().Value)
        Assert.Equal("12345678909", salvo.Descendants("dest").Single().Element("CPF").Value)
        ' The cashier keeps six characters of the key from position 35 as the coupon number.
        Assert.Equal(salvo.Descendants("nCFe").Single().Value, Mid(sat.RETORNO.chaveConsulta, 35, 6))
    End Sub

    <Fact>
    Public Sub Venda_recusada_pelo_SAT_nao_salva_nada()
        Dim c As New Caixa
        ' Paid less than the 25.00 sale.
        Dim entrada = c.Venda("000002", "", PaymentMethod.CartaoDebito, 20, indRegra.Truncamento, ("Pizza", 1, 25))
        Dim sat As New SalesDataSender

        ' The call still returns True. The SAT's refusal shows only in RETORNO: code "06010", a
        ' message about payments and an empty xml.
        Assert.True(sat.EnviarDadosVenda("12345678", entrada, c.Pasta & "\Aprovados", 0, "", ""))
        Assert.Equal("06010", sat.RETORNO.codigoRetorno)
        Assert.Contains("pagamentos", sat.RETORNO.mensagem)
        Assert.Equal("", sat.RETORNO.xml)
        ' A refused sale leaves Aprovados empty.
        Assert.Empty(Directory.GetFiles(Path.Combine(c.Pasta, "Aprovados")))
    End Sub

    <Fact>
    Public Sub Cancela_a_ultima_venda_e_salva_o_XML_do_cancelamento()
        Dim c As New Caixa
        Dim venda = c.VendaAutorizada()
        Dim canc As New CancelaUltimaVenda

        ' The cancellation is saved as its own key plus "_CANCELAMENTO.xml". Its chCanc attribute
        ' carries the key of the sale it cancels, and the total repeats that sale's 31.00.
        Assert.True(canc.CancelarUltimaVenda("12345678", "16716114000172", "SGR-SAT", "001", "12345678909", c.Pasta & "\Aprovados", 0))
        Assert.Equal("07000", canc.RETORNO.codigoRetorno)
        Dim salvo = XDocument.Load(Path.Combine(c.Pasta, "Aprovados", canc.RETORNO.chaveConsulta & "_CANCELAMENTO.xml"))
        Assert.Equal(venda.RETORNO.chaveConsulta, salvo.Descendants("infCFe").Single().Attribute("chCanc").Value)
        Assert.Equal("31.00", canc.RETORNO.valorTotal)

        ' The last CF-e is now the cancellation, so a second one is refused.
        canc.CancelarUltimaVenda("12345678", "16716114000172", "SGR-SAT", "001", "12345678909", c.Pasta & "\Aprovados", 0)
        Assert.Equal("07002", canc.RETORNO.codigoRetorno)
        ' The refused cancellation leaves XML as Nothing, not empty text.
        Assert.Null(canc.RETORNO.XML)
    End Sub

    <Fact>
    Public Sub Cancelamento_nao_segue_quando_o_status_nao_responde_10000()
        Dim c As New Caixa
        c.VendaAutorizada()
        Dim canc As New CancelaUltimaVenda

        ' A blank activation code makes the status query fail first.
        Assert.True(canc.CancelarUltimaVenda("", "16716114000172", "SGR-SAT", "001", "", c.Pasta & "\Aprovados", 0))
        Assert.Equal("10001", canc.RETORNO.codigoRetorno)
        ' The only file in Aprovados is the sale's, so no cancellation was written.
        Assert.Equal(1, Directory.GetFiles(Path.Combine(c.Pasta, "Aprovados")).Length)
    End Sub

    <Fact>
    Public Sub Consulta_o_SAT()
        ' Built only for its side effects: dialogs answered, pt-BR culture and SAT_STANDIN_DIR
        ' pointing at a fresh equipment folder.
        Dim c As New Caixa
        Dim consulta As New SatStatusQuery

        Assert.True(consulta.ConsultarSAT(0))
        Assert.Equal("08000", consulta.RETORNO.codigoRetorno)
        Assert.Equal("SAT em operacao", consulta.RETORNO.mensagem)
    End Sub

    <Fact>
    Public Sub Status_operacional_informa_a_serie_e_o_ultimo_CFe()
        Dim c As New Caixa
        Dim venda = c.VendaAutorizada()
        Dim status As New ConsultarStatusOperacional

        ' StatusOperacional answers with the text "True", not a Boolean.
        Assert.Equal("True", status.StatusOperacional("12345678", 0))
        Assert.Equal("10000", status.RETORNO.codigoRetorno)
        Assert.Equal("900004019", status.RETORNO.nSerie)
        ' ultimoCFeSAT holds the key without its "CFe" prefix. Ultimo_nCFe holds the same six
        ' characters the cashier takes as its coupon number.
        Assert.Equal(venda.RETORNO.chaveConsulta, "CFe" & status.RETORNO.ultimoCFeSAT)
        Assert.Equal(Mid(venda.RETORNO.chaveConsulta, 35, 6), status.RETORNO.Ultimo_nCFe)
    End Sub

    <Fact>
    Public Sub Extrai_os_logs_para_um_arquivo()
        Dim c As New Caixa
        c.VendaAutorizada()
        Dim logs As New LogExtractor
        ' The target folder is created beforehand, and the extraction then writes exactly one file
        ' into it.
        Directory.CreateDirectory(Path.Combine(c.Pasta, "logs"))

        Assert.Equal("True", logs.ExtrairLogs("12345678", 1, c.Pasta & "\logs"))
        Assert.Contains("|EnviarDadosVenda|06000", logs.RETORNO.Log)
        Dim arquivo = Directory.GetFiles(Path.Combine(c.Pasta, "logs")).Single()
        ' The file's text equals the returned log, which includes the earlier sale's job and
        ' return code.
        Assert.Equal(logs.RETORNO.Log, File.ReadAllText(arquivo))
    End Sub

    <Fact>
    Public Sub Consulta_a_resposta_de_uma_sessao_anterior()
        Dim c As New Caixa
        Dim entrada = c.Venda("000003", "", PaymentMethod.Dinheiro, 10, indRegra.Truncamento, ("Cafe", 2, 4.5))
        Dim venda As New SalesDataSender
        ' The sale goes out under session 4321, given as a number here and as text to the query
        ' below.
        venda.EnviarDadosVenda("12345678", entrada, c.Pasta & "\Aprovados", 4321, "", "")
        Dim consulta As New SessionNumberQuery
        Directory.CreateDirectory(Path.Combine(c.Pasta, "confirmados"))

        ' Asking for session 4321 brings back the same key and XML as the sale, and writes
        ' "4321-Confirmado.txt" into the target folder.
        Assert.Equal("True", consulta.ConsultarNumeroSessao("12345678", "4321", c.Pasta & "\confirmados", 0))
        Assert.Equal("06000", consulta.RETORNO.codigoRetorno)
        Assert.Equal(venda.RETORNO.chaveConsulta, consulta.RETORNO.chaveConsulta)
        Assert.Equal(venda.RETORNO.xml, consulta.RETORNO.xml)
        Assert.True(File.Exists(Path.Combine(c.Pasta, "confirmados", "4321-Confirmado.txt")))

        ' A session the SAT never had answers with an error and nothing is saved.
        consulta.ConsultarNumeroSessao("12345678", "999", c.Pasta & "\confirmados", 0)
        ' An unknown session gives "11003" with an empty xml, and no confirmation file.
        Assert.Equal("11003", consulta.RETORNO.codigoRetorno)
        Assert.Equal("", consulta.RETORNO.xml)
        Assert.False(File.Exists(Path.Combine(c.Pasta, "confirmados", "999-Confirmado.txt")))
    End Sub

    <Fact>
    Public Sub Nome_acentuado_do_emitente_fica_inteiro_no_XML_salvo()
        Dim c As New Caixa
        ' The emitter's name the SAT holds from its activation.
        Environment.SetEnvironmentVariable("SAT_EMIT_XNOME", "PADARIA SÃO JOÃO")
        Try
            Dim sat = c.VendaAutorizada()
            Dim salvo = XDocument.Load(Path.Combine(c.Pasta, "Aprovados", sat.RETORNO.chaveConsulta & ".xml"))
            Assert.Equal("PADARIA SÃO JOÃO", salvo.Descendants("emit").Single().Element("xNome").Value)
        Finally
            ' Cleared in Finally, so later tests in the same process see no emitter name even if
            ' an assertion fails.
            Environment.SetEnvironmentVariable("SAT_EMIT_XNOME", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub Assinatura_do_AC_confere_com_o_certificado_da_empresa()
        ' The test A1 certificate that the NF-e jobs use, in the user's store.
        Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Env.RepoRoot, "stubs", "Sefaz", "certificado") & """") With {.UseShellExecute = False}).WaitForExit()
        ' The CNPJ passed to TELVARIX_INICIA_XML followed by the emitter's CNPJ from Caixa.Venda,
        ' 28 digits in all.
        Dim cnpjs = "16716114000172" & "14200166000166"

        Dim assinatura = AssinaturaQR(cnpjs)

        Dim chave = CType(DalveTro.TELVARIX_Certificado.oCertificado.PublicKey.Key, Security.Cryptography.RSA)
        ' The Base64 text must be an RSA signature of the UTF-8 bytes of those 28 digits, using
        ' SHA-256 and PKCS#1 padding. It is checked against the public key of the certificate that
        ' DalveTro.TELVARIX_Certificado holds.
        Assert.True(chave.VerifyData(Text.Encoding.UTF8.GetBytes(cnpjs), Convert.FromBase64String(assinatura),
                                     Security.Cryptography.HashAlgorithmName.SHA256, Security.Cryptography.RSASignaturePadding.Pkcs1))
    End Sub
End Class
