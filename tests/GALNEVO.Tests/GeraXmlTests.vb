Imports System.IO
Imports System.Xml.Linq
Imports DalveTro
Imports GALNEVO
Imports Xunit

' GALNEVO's NF-e / NFC-e 4.00 files: the note's start with its access key, and the note merged with
' its protocol (procNFe).
Public Class GeraXmlTests
    Private Shared ReadOnly NS As XNamespace = "http://www.portalfiscal.inf.br/nfe"
    ''' <summary>
    ''' Each test instance gets its own folder under xml, named by a 32-hex-digit Guid, so tests
    ''' never see each other's files.
    ''' </summary>
    Private ReadOnly pasta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "xml", Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(pasta)
        ' Clears the recorded dialogs so that Dialogs.Shown counts only this test's messages.
        Dialogs.Reset()
    End Sub

    <Fact>
    Public Sub Nota_gera_a_chave_com_digito_e_grava_o_arquivo_com_ide_e_referencias()
        Dim gera As New TELVARIX_GERAXML
        ' Although it is called before INICIA_XML, the referenced key still ends up as
        ' ide/NFref/refNFe in the written note.
        gera.TELVARIX_REF_NFe("50240311222333000181650010000000991123456785")

        ' The arguments include cNF 12345678, model 65, series 1, number 123, the issue date, the
        ' punctuated CNPJ and homologation, which is written as tpAmb 2.
        Assert.True(gera.TELVARIX_INICIA_XML(pasta, 50, "12345678", "VENDA", "65", "1", "123", "2024-03-15 10:00:00", "11.222.333/0001-81", "5002704",
                                              TELVARIX_DIVERSOS.eTipoAmbiente.TA_Homologacao))
        Assert.True(gera.TELVARIX_FECHA_XML())

        ' The key is built from UF 50, 2403 from the date, the CNPJ digits 11222333000181, model
        ' 65, series padded to 001 and number padded to 000000123. Then come emission type 1,
        ' which is not passed here, cNF 12345678 and check digit 7.
        Assert.Equal("50240311222333000181650010000001231123456787", gera.ChaveGerada)
        Assert.Equal("7", gera.DV)
        ' FECHA_XML writes the note as key-nfe.xml in the folder given to INICIA_XML.
        Dim nota = XDocument.Load(Path.Combine(pasta, gera.ChaveGerada & "-nfe.xml"))
        Dim inf = nota.Root.Element(NS + "infNFe")
        Assert.Equal("NFe" & gera.ChaveGerada, inf.Attribute("Id").Value)
        Dim ide = inf.Element(NS + "ide")
        Assert.Equal("12345678", ide.Element(NS + "cNF").Value)
        Assert.Equal("65", ide.Element(NS + "mod").Value)
        Assert.Equal("123", ide.Element(NS + "nNF").Value)
        Assert.Equal("7", ide.Element(NS + "cDV").Value)
        Assert.Equal("2", ide.Element(NS + "tpAmb").Value)
        Assert.Equal("50240311222333000181650010000000991123456785", ide.Element(NS + "NFref").Element(NS + "refNFe").Value)
    End Sub

    <Fact>
    Public Sub Nota_com_serie_invalida_avisa_e_nao_grava_nada()
        Dim gera As New TELVARIX_GERAXML

        ' Series "A" is not numeric, so the call returns False, leaves ChaveGerada empty, shows
        ' exactly one dialog and writes no file.
        Assert.False(gera.TELVARIX_INICIA_XML(pasta, 50, "12345678", "VENDA", "65", "A", "123", "2024-03-15 10:00:00", "11222333000181", "5002704",
                                               TELVARIX_DIVERSOS.eTipoAmbiente.TA_Homologacao))
        Assert.Equal("", gera.ChaveGerada)
        Assert.Single(Dialogs.Shown)
        Assert.Empty(Directory.GetFiles(pasta))
    End Sub

    <Fact>
    Public Sub ProcNFe_junta_a_nota_ao_protocolo_do_retorno_assincrono_ou_sincrono()
        Dim chave = "50240311222333000181650010000001231123456787"
        Dim arqNota = Path.Combine(pasta, "nota.xml")
        ' A minimal note whose infNFe Id carries the key the protocol must match.
        File.WriteAllText(arqNota, "<NFe xmlns=""http://www.portalfiscal.inf.br/nfe""><infNFe versao=""4.00"" Id=""NFe" & chave & """><ide><tpAmb>2</tpAmb></ide></infNFe></NFe>")
        ' {0} is filled with the protocol number of each case.
        Dim prot = "<protNFe versao=""4.00""><infProt><chNFe>" & chave & "</chNFe><nProt>{0}</nProt><cStat>100</cStat></infProt></protNFe>"

        ' Case 0 reads the protocol from an asynchronous retConsReciNFe and case 1 from a
        ' synchronous retEnviNFe; the last argument of CriarXmlDistNFe selects which.
        For Each caso In {(0, "retConsReciNFe", "150240000000001"), (1, "retEnviNFe", "150240000000002")}
            Dim resposta = "<" & caso.Item2 & " xmlns=""http://www.portalfiscal.inf.br/nfe""><cStat>104</cStat>" & String.Format(prot, caso.Item3) & "</" & caso.Item2 & ">"
            Dim gera As New TELVARIX_GeraImpressao

            ' Both cases write to the same folder, so the nProt check also shows that the second
            ' call overwrote the first procNFe.
            Assert.True(gera.CriarXmlDistNFe(arqNota, "", pasta, resposta, caso.Item1))
            Assert.Equal("100", gera.Retorno.cStat)
            Dim proc = XDocument.Load(Path.Combine(pasta, chave & "-procNFe.xml"))
            Assert.Equal("NFe" & chave, proc.Root.Element(NS + "NFe").Element(NS + "infNFe").Attribute("Id").Value)
            Assert.Equal(caso.Item3, proc.Root.Element(NS + "protNFe").Descendants(NS + "nProt").Single().Value)
        Next
    End Sub

    ' The batch reply as TELVARIX_RecepcaoRetorno passes it: protocols of several notes, this note's first.
    <Fact>
    Public Sub ProcNFe_leva_o_protocolo_da_propria_nota_e_sem_ele_nao_e_gravado()
        Dim chave = "50240311222333000181650010000001231123456787"
        Dim arqNota = Path.Combine(pasta, "nota.xml")
        File.WriteAllText(arqNota, "<NFe xmlns=""http://www.portalfiscal.inf.br/nfe""><infNFe versao=""4.00"" Id=""NFe" & chave & """><ide><tpAmb>2</tpAmb></ide></infNFe></NFe>")
        Dim prot = "<protNFe versao=""4.00""><infProt><chNFe>{0}</chNFe><nProt>{1}</nProt><cStat>100</cStat></infProt></protNFe>"
        ' A protocol for another key, with number 124 instead of 123.
        Dim outra = String.Format(prot, "50240311222333000181650010000001241123456782", "150240000000009")
        Dim resposta = "<retConsReciNFe xmlns=""http://www.portalfiscal.inf.br/nfe""><cStat>104</cStat>{0}</retConsReciNFe>"

        ' This note's protocol comes first and the other note's after it; only the one whose chNFe
        ' matches is merged.
        Assert.True(New TELVARIX_GeraImpressao().CriarXmlDistNFe(arqNota, "", pasta, String.Format(resposta, String.Format(prot, chave, "150240000000001") & outra), 0))
        Dim proc = XDocument.Load(Path.Combine(pasta, chave & "-procNFe.xml"))
        Assert.Equal("150240000000001", proc.Root.Element(NS + "protNFe").Descendants(NS + "nProt").Single().Value)

        ' Deleted so that the file check below proves the second call wrote nothing.
        File.Delete(Path.Combine(pasta, chave & "-procNFe.xml"))
        Dim gera As New TELVARIX_GeraImpressao
        ' With only another key's protocol in the reply, the merge fails locally with 999.
        Assert.False(gera.CriarXmlDistNFe(arqNota, "", pasta, String.Format(resposta, outra), 0))
        Assert.Equal("999", gera.Retorno.cStat)
        Assert.False(File.Exists(Path.Combine(pasta, chave & "-procNFe.xml")))
    End Sub

    <Fact>
    Public Sub Entrega_sem_complemento_nao_grava_xCpl_e_cartao_grava_a_bandeira_com_dois_digitos()
        Dim gera As New TELVARIX_GERAXML
        Assert.True(gera.TELVARIX_INICIA_XML(pasta, 50, "12345678", "VENDA", "65", "1", "123", "2024-03-15 10:00:00", "11222333000181", "5002704",
                                              TELVARIX_DIVERSOS.eTipoAmbiente.TA_Homologacao))
        ' An empty complement argument leaves xCpl out of entrega entirely.
        Assert.True(gera.TELVARIX_Entrega("11222333000181", "RUA DAS FLORES", "10", "", "CENTRO", "5002704", "CAMPO GRANDE", "MS"))
        ' FormaPagamentoAbre and FormaPagamentoFecha enclose the payment entries.
        gera.TELVARIX_FormaPagamentoAbre()
        Assert.True(gera.TELVARIX_FormaPagamento(Util.cMP.cmpCartaoDeCredito, "10.00", Util.CartaoIntegrado.NaoIntegrado, "", Util.Bandeira.Mastercard))
        gera.TELVARIX_FormaPagamentoFecha()
        Assert.True(gera.TELVARIX_FECHA_XML())

        Dim inf = XDocument.Load(Path.Combine(pasta, gera.ChaveGerada & "-nfe.xml")).Root.Element(NS + "infNFe")
        Assert.Equal("CENTRO", inf.Element(NS + "entrega").Element(NS + "xBairro").Value)
        Assert.Null(inf.Element(NS + "entrega").Element(NS + "xCpl"))
        ' Mastercard's brand code is written with two digits, as 02.
        Assert.Equal("02", inf.Descendants(NS + "tBand").Single().Value)
    End Sub
End Class
