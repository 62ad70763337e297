Imports System.IO
Imports System.Security.Cryptography.Xml
Imports System.Xml
Imports DalveTro
Imports Xunit

' The rules the NF-e jobs rest on: the access key's check digit, the XML signature and the reading
' of the authority's replies.
Public Class RegrasTests

    ''' <summary>
    ''' Calculo_DV11 weighs the digits from the right with weights 2 to 9, cycling, and returns 11
    ''' minus the sum modulo 11. Remainders 0 and 1 give 0, and a string with any non-digit gives an
    ''' empty result.
    ''' </summary>
    <Fact>
    Public Sub Digito_da_chave_e_modulo_11_com_pesos_2_a_9_e_restos_0_e_1_dando_0()
        ' For 1234: 4×2 + 3×3 + 2×4 + 1×5 = 30, 30 mod 11 = 8, and 11 − 8 = 3.
        Assert.Equal("3", TELVARIX_DIVERSOS.Calculo_DV11("1234"))
        ' A 43-digit access key without its last digit, which is the input the key's check digit
        ' is computed from.
        Assert.Equal("7", TELVARIX_DIVERSOS.Calculo_DV11("5024031122233300018165001000000123112345678"))
        ' Sums leaving remainder 1 and 0.
        Assert.Equal("0", TELVARIX_DIVERSOS.Calculo_DV11("5024031122233300018165001000000015112345678"))
        Assert.Equal("0", TELVARIX_DIVERSOS.Calculo_DV11("5024031122233300018165001000000006112345678"))
        ' A letter anywhere in the input makes the result empty rather than a digit.
        Assert.Equal("", TELVARIX_DIVERSOS.Calculo_DV11("50A4"))
    End Sub

    <Fact>
    Public Sub Assinatura_RSA_SHA1_confere_com_o_certificado_e_acusa_alteracao()
        Nfce.Preparar()
        Dim nota = Nfce.NotaAssinada(Nfce.NovaPasta())
        ' PreserveWhitespace keeps the file exactly as it was signed. Loading without it could
        ' change the signed content and make the digest fail.
        Dim doc As New XmlDocument With {.PreserveWhitespace = True}
        doc.Load(nota.Arquivo)
        Dim assinatura = CType(doc.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)(0), XmlElement)
        Dim sx As New SignedXml(doc)
        sx.LoadXml(assinatura)

        Assert.Equal(SignedXml.XmlDsigRSASHA1Url, sx.SignatureMethod)
        ' The first reference points at infNFe by its Id, which is "NFe" followed by the 44-digit
        ' key.
        Assert.Equal("#NFe" & nota.Chave, CType(sx.SignedInfo.References(0), Reference).Uri)
        ' Passing True for verifySignatureOnly checks the signature against the certificate's key
        ' without validating the certificate chain.
        Assert.True(sx.CheckSignature(TELVARIX_Certificado.oCertificado, True))

        ' Changing the total after signing must make the digest of infNFe stop matching.
        doc.GetElementsByTagName("vNF")(0).InnerText = "1.00"
        ' A new SignedXml over the altered document, loaded with the same signature element,
        ' recomputes the reference digest from the changed content.
        Dim alterada As New SignedXml(doc)
        alterada.LoadXml(assinatura)
        Assert.False(alterada.CheckSignature(TELVARIX_Certificado.oCertificado, True))
    End Sub

    <Fact>
    Public Sub Retornos_do_fisco_sao_lidos_pelo_nivel_certo()
        ' The note's protocol replaces the batch status.
        Dim lote = Util.RetornoRetRecepcao("<retConsReciNFe xmlns=""http://www.portalfiscal.inf.br/nfe""><tpAmb>2</tpAmb><nRec>500000000000001</nRec><cStat>104</cStat><xMotivo>Lote processado</xMotivo><cUF>50</cUF>" &
            "<protNFe><infProt><chNFe>50261211222333000181650010000001011123456780</chNFe><nProt>150260000000001</nProt><cStat>100</cStat><xMotivo>Autorizado o uso da NF-e</xMotivo></infProt></protNFe></retConsReciNFe>")
        ' The root's 104 is the batch status; the 100 inside protNFe/infProt is what the reader
        ' reports, together with that protocol's nProt and chNFe.
        Assert.Equal("100", lote.cStat)
        Assert.Equal("150260000000001", lote.nProt)
        Assert.Equal("50261211222333000181650010000001011123456780", lote.chNFe)
        ' Without a protocol the batch status stands.
        Assert.Equal("106", Util.RetornoRetRecepcao("<retConsReciNFe xmlns=""http://www.portalfiscal.inf.br/nfe""><cStat>106</cStat><xMotivo>Lote não localizado</xMotivo></retConsReciNFe>").cStat)

        ' An event reply is read from retEvento; a batch refused as a whole from retEnvEvento.
        Dim evento = Util.RetornoEvento("<retEnvEvento xmlns=""http://www.portalfiscal.inf.br/nfe""><cStat>128</cStat><xMotivo>Lote de Evento Processado</xMotivo>" &
            "<retEvento><infEvento><cStat>135</cStat><xMotivo>Evento registrado</xMotivo><nProt>150260000000002</nProt></infEvento></retEvento></retEnvEvento>")
        ' The 135 from retEvento/infEvento wins over the 128 of the enclosing batch.
        Assert.Equal("135", evento.cStat)
        Assert.Equal("150260000000002", evento.nProt)
        ' With no retEvento, the root's cStat is the result, here a schema rejection.
        Assert.Equal("225", Util.RetornoEvento("<retEnvEvento xmlns=""http://www.portalfiscal.inf.br/nfe""><cStat>225</cStat><xMotivo>Falha no Schema</xMotivo></retEnvEvento>").cStat)

        ' A batch receipt without its status is a local failure.
        Assert.Equal("999", Util.RetornoRecepcao("<retEnviNFe xmlns=""http://www.portalfiscal.inf.br/nfe""><xMotivo>x</xMotivo></retEnviNFe>").cStat)
    End Sub

    <Fact>
    Public Sub Envio_recusa_nota_de_outro_ambiente_sem_montar_lote()
        Nfce.Preparar()
        Dim pasta = Nfce.NovaPasta()
        Dim nota = Nfce.NotaAssinada(pasta, tpAmb:="1")
        Dim envio As New TELVARIX_Recepcao

        ' The note was signed with tpAmb 1 while the call asks for environment 2, so Recepcao
        ' returns False before anything is sent.
        Assert.False(envio.Recepcao(pasta & "\caixadeentrada\", nota.Arquivo, "50", "2", Util.TipoEmissao.tpEmis_Normal, "4.00", Util.NFeNFCE.NFCe, 0, ""))
        Assert.Equal("999", envio.Retorno.cStat)
        ' The outbox stays empty, so no batch file is written for a note from the wrong
        ' environment.
        Assert.Empty(Directory.GetFiles(Path.Combine(pasta, "caixadeentrada")))
    End Sub

    <Fact>
    Public Sub Data_e_hora_saem_em_24_horas_com_o_fuso_tambem_numa_maquina_de_AM_PM()
        ' The culture is swapped on the current thread and restored in Finally, so later tests on
        ' this thread keep the original culture.
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            ' In en-US, 3:04:05 PM reads as 15:04:05. The output is ISO with a 24-hour clock, and
            ' HorarioDeBrasilia adds the -03:00 offset.
            Assert.Equal("2026-12-17T15:04:05-03:00", TELVARIX_DIVERSOS.FormataCampo("12/17/2026 3:04:05 PM", TELVARIX_DIVERSOS.FormatarEM.DataHora, "", TELVARIX_DIVERSOS.eTZD.HorarioDeBrasilia))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub
End Class
