Imports System.IO
Imports System.Xml.Linq
Imports DalveTro
Imports Xunit

' The NF-e / NFC-e jobs of frm_cad_NFCe and its children and of the cashier's status check, through
' DalveTro's classes as the program calls them, against the SEFAZ replacement.
Public Class ServicosTests
    ''' <summary>
    ''' Namespace of every NF-e element read back from the written files.
    ''' </summary>
    Private Shared ReadOnly NS As XNamespace = "http://www.portalfiscal.inf.br/nfe"
    Private ReadOnly pasta As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test works in its own folder from
    ''' Nfce.NovaPasta, created after Nfce.Preparar.
    ''' </summary>
    Public Sub New()
        Nfce.Preparar()
        pasta = Nfce.NovaPasta()
    End Sub

    <Fact>
    Public Sub Status_do_servico_responde_em_operacao_e_salva_o_retorno()
        Dim status As New TELVARIX_StatusServico

        ' The second argument is the failure message, so a failed call shows the authority's
        ' xMotivo. The UF goes in as the number 50 and comes back as the string "50".
        Assert.True(status.StatusServico(pasta, 50, Util.eAmbiente.Producao, Util.TipoEmissao.teNormal, "4.00", Util.NFeNFCE.teNFCE), status.Retorno.xMotivo)
        Assert.Equal("107", status.Retorno.cStat)
        Assert.Equal("50", status.Retorno.cUF)
        ' Exactly one reply file ending in -sta.xml is saved in the given folder.
        Assert.Single(Directory.GetFiles(pasta, "*-sta.xml"))
    End Sub

    <Fact>
    Public Sub Envio_e_retorno_autorizam_a_nota_e_gravam_o_procNFe_com_o_protocolo()
        Dim nota = Nfce.NotaAssinada(pasta)
        Dim envio As New TELVARIX_Recepcao

        ' Folders are passed with backslashes, as the program builds them. A successful send
        ' returns cStat 103 with a receipt number nRec.
        Assert.True(envio.Recepcao(pasta & "\caixadeentrada\", nota.Arquivo, "50", "2", Util.TipoEmissao.tpEmis_Normal, "4.00", Util.NFeNFCE.NFCe, 0, ""), envio.Retorno.xMotivo)
        Assert.Equal("103", envio.Retorno.cStat)
        ' The receipt reply is saved in the outbox as nRec-rec.xml.
        Assert.True(File.Exists(Path.Combine(pasta, "caixadeentrada", envio.Retorno.nRec & "-rec.xml")))

        Dim resultado As New TELVARIX_RecepcaoRetorno
        ' The second step asks for the result by nRec. When the note is authorised, it merges the
        ' signed note with its protocol into the Aprovados folder.
        Assert.True(resultado.RetRecepcao(pasta & "\assinado", pasta & "\Aprovados", nota.Arquivo, envio.Retorno.nRec, "50", "2", Util.TipoEmissao.tpEmis_Normal, "4.00", Util.NFeNFCE.NFCe, 0), resultado.Retorno.xMotivo)
        Assert.Equal("100", resultado.Retorno.cStat)
        Assert.Equal(nota.Chave, resultado.Retorno.chNFe)
        ' The protocol number has 15 characters.
        Assert.Equal(15, resultado.Retorno.nProt.Length)

        Dim proc = XDocument.Load(Path.Combine(pasta, "Aprovados", nota.Chave & "-procNFe.xml"))
        Assert.Equal("nfeProc", proc.Root.Name.LocalName)
        ' The Id inside procNFe is still "NFe" plus the key, so the merged note keeps the signed
        ' infNFe.
        Assert.Equal("NFe" & nota.Chave, proc.Root.Element(NS + "NFe").Element(NS + "infNFe").Attribute("Id").Value)
        Assert.Equal(resultado.Retorno.nProt, proc.Root.Element(NS + "protNFe").Descendants(NS + "nProt").Single().Value)
    End Sub

    <Fact>
    Public Sub Nota_enviada_de_novo_volta_duplicidade_e_nao_grava_procNFe()
        Dim nota = Nfce.NotaAssinada(pasta)
        ' The first send authorises the note. Its procNFe is then deleted, so the check below
        ' passes only if the second send writes nothing.
        Nfce.Autorizada(pasta, nota)
        File.Delete(Path.Combine(pasta, "Aprovados", nota.Chave & "-procNFe.xml"))

        Dim retorno = Nfce.Autorizada(pasta, nota)

        ' Sending the same key again is answered with 204, the duplicate reply, instead of a new
        ' authorisation.
        Assert.Equal("204", retorno.cStat)
        Assert.False(File.Exists(Path.Combine(pasta, "Aprovados", nota.Chave & "-procNFe.xml")))
    End Sub

    <Fact>
    Public Sub Consulta_da_nota_pela_chave_traz_o_protocolo_da_autorizacao()
        Dim nota = Nfce.NotaAssinada(pasta)
        Dim autorizada = Nfce.Autorizada(pasta, nota)
        Dim consulta As New TELVARIX_ConsultaNFe

        ' A query by key returns the stored authorisation: the same status 100 and the same
        ' protocol number.
        Assert.True(consulta.ConsultaNFe(pasta, nota.Chave, 50, Util.eAmbiente.Homologacao, Util.TipoEmissao.NORMAL, "4.00"), consulta.Retorno.xMotivo)
        Assert.Equal("100", consulta.Retorno.cStat)
        Assert.Equal(autorizada.nProt, consulta.Retorno.nProt)
        ' The query reply is saved in the base folder as key-sitNFe.xml.
        Assert.True(File.Exists(Path.Combine(pasta, nota.Chave & "-sitNFe.xml")))
    End Sub

    <Fact>
    Public Sub Cancelamento_registra_o_evento_e_um_segundo_volta_recusado()
        Dim nota = Nfce.NotaAssinada(pasta)
        Dim autorizada = Nfce.Autorizada(pasta, nota)
        ' Both folder paths end with a backslash, unlike the Aprovados argument given to
        ' RetRecepcao.
        Dim assinado = pasta & "\assinado\", aprovados = pasta & "\Aprovados\"
        Dim cancela As New TELVARIX_Cancelamento

        ' CType turns "2" and "50" into the environment enum and the UF byte, and Date.Now into a
        ' string in the current culture. The justification carries an ampersand to check that it
        ' is escaped in the XML and read back unchanged.
        Assert.True(cancela.TELVARIX_Cancelamento(assinado, aprovados, pasta & "\esquema2\", CType("2", Util.eAmbiente), CType("50", Byte), Nfce.CNPJ, nota.Chave, CType(Date.Now, String), "1",
                                                  "Cliente desistiu da compra & pediu o estorno", autorizada.nProt, "110111", "1.00", Util.TipoEmissao.Normal, TELVARIX_DIVERSOS.eTZD.HorarioDeBrasilia, Util.NFeNFCE.NFCe))
        Assert.Equal("135", cancela.Retorno.cStat)
        ' The event file is named by the event type 110111, the key and "01". It holds both the
        ' request (evento) and the reply (retEvento).
        Dim proc = XDocument.Load(Path.Combine(pasta, "Aprovados", "110111" & nota.Chave & "01-procEventoNfe.xml"))
        Assert.Equal(cancela.Retorno.nProt, proc.Root.Element(NS + "retEvento").Descendants(NS + "nProt").Single().Value)
        ' The evento part quotes the authorisation protocol being cancelled; the retEvento part
        ' holds the new protocol of the cancellation.
        Assert.Equal(autorizada.nProt, proc.Root.Element(NS + "evento").Descendants(NS + "nProt").Single().Value)
        Assert.Equal("Cliente desistiu da compra & pediu o estorno", proc.Root.Element(NS + "evento").Descendants(NS + "xJust").Single().Value)

        Dim outro As New TELVARIX_Cancelamento
        Assert.False(outro.TELVARIX_Cancelamento(assinado, aprovados, pasta & "\esquema2\", CType("2", Util.eAmbiente), CType("50", Byte), Nfce.CNPJ, nota.Chave, CType(Date.Now, String), "1",
                                                 "Cliente desistiu da compra", autorizada.nProt, "110111", "1.00", Util.TipoEmissao.Normal, TELVARIX_DIVERSOS.eTZD.HorarioDeBrasilia, Util.NFeNFCE.NFCe))
        ' A second cancellation of the same key returns False with 573, and the refused reply is
        ' saved as an _ERRO file in the signed-files folder.
        Assert.Equal("573", outro.Retorno.cStat)
        Assert.True(File.Exists(Path.Combine(pasta, "assinado", "110111" & nota.Chave & "01-sit-can_ERRO.xml")))
    End Sub

    <Fact>
    Public Sub Inutilizacao_homologa_a_faixa_e_recusa_faixa_com_numero_usado()
        Dim inutiliza As New DalveTro.TELVARIX_Inutiliza

        ' This range covers numbers 900001 to 900005 of model 65, series 001. The CNPJ goes in
        ' with its punctuation, and the justification carries a < to check escaping.
        Assert.True(inutiliza.InutilizaNFe(pasta & "\Aprovados\", pasta & "\esquema2\", "65", "001", "900001", "900005", Now.ToString("yyyy"), "11.222.333/0001-81",
                                           "Falha na sequencia de numeracao, notas < 900006 nao emitidas", "50", "2", Util.TipoEmissao.Normal, "4.00", Util.NFeNFCE.NFCe))
        Assert.Equal("102", inutiliza.Retorno.cStat)
        Assert.NotEqual("", inutiliza.Retorno.nProt)
        ' The Id is ID + UF 50 + two-digit year + CNPJ + model 65 + series 001 + start 000900001 +
        ' end 000900005, each number padded to nine digits. It is built from Nfce.CNPJ, so the
        ' punctuated CNPJ passed above must come out in that form.
        Dim id = "ID50" & Now.ToString("yy") & Nfce.CNPJ & "65001000900001000900005"
        Assert.True(File.Exists(Path.Combine(pasta, "Aprovados", id & "-inu.xml")))
        ' The signed request is kept as -ped-inu.xml next to the -inu.xml reply.
        Assert.Contains("<Signature", File.ReadAllText(Path.Combine(pasta, "Aprovados", id & "-ped-inu.xml")))
        Assert.Equal("Falha na sequencia de numeracao, notas < 900006 nao emitidas", XDocument.Load(Path.Combine(pasta, "Aprovados", id & "-ped-inu.xml")).Descendants(NS + "xJust").Single().Value)

        Dim nota = Nfce.NotaAssinada(pasta)
        Nfce.Autorizada(pasta, nota)
        ' Offset 25, length 9 is the note number in the 44-digit key, after UF 2, year-month 4,
        ' CNPJ 14, model 2 and series 3.
        Dim numero = CLng(nota.Chave.Substring(25, 9))
        Dim usada As New DalveTro.TELVARIX_Inutiliza
        ' A range holding the number just authorised is refused with 241. InutilizaNFe still
        ' returns True, unlike the refused cancellation above, which returns False.
        Assert.True(usada.InutilizaNFe(pasta & "\Aprovados\", pasta & "\esquema2\", "65", "001", CStr(numero), CStr(numero + 1), Now.ToString("yyyy"), Nfce.CNPJ,
                                       "Falha na sequencia de numeracao", "50", "2", Util.TipoEmissao.Normal, "4.00", Util.NFeNFCE.NFCe))
        Assert.Equal("241", usada.Retorno.cStat)
    End Sub

    <Fact>
    Public Sub Recibo_desconhecido_volta_106_e_o_retorno_fica_na_pasta_dos_aprovados()
        Dim nota = Nfce.NotaAssinada(pasta)
        Dim resultado As New TELVARIX_RecepcaoRetorno

        ' No reply folder: the reply goes to the authorised folder, given without the final backslash.
        Assert.True(resultado.RetRecepcao("", pasta & "\Aprovados", nota.Arquivo, "500000000000999", "50", "2", Util.TipoEmissao.tpEmis_Normal, "4.00", Util.NFeNFCE.NFCe, 0), resultado.Retorno.xMotivo)
        ' An unknown receipt gives 106, and the call still returns True. The reply is saved as
        ' nRec-InfRecERRO.xml, with the separator added before the file name.
        Assert.Equal("106", resultado.Retorno.cStat)
        Assert.True(File.Exists(Path.Combine(pasta, "Aprovados", "500000000000999-InfRecERRO.xml")))
    End Sub
End Class
