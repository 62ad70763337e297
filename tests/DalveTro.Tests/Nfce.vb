Imports System.IO
Imports DalveTro

' What the NF-e jobs start from: the SEFAZ replacement on the address App.config gives, the test
' certificate in the user's store, a folder per test and NFC-e notes signed with the library's own
' TELVARIX_Assinatura, as the program gets them in txtdanfe.
Public Module Nfce
    Public Const CNPJ As String = "11222333000181"
    Private servidor As Sefaz.ServidorSefaz
    Private numero As Integer = 100

    Public Sub Preparar()
        If servidor IsNot Nothing Then Return
        Executar("bash", """" & Path.Combine(Env.RepoRoot, "stubs", "Sefaz", "certificado") & """")
        servidor = New Sefaz.ServidorSefaz(New Uri(Configuration.ConfigurationManager.AppSettings("UrlSefaz")).Port)
        servidor.Iniciar()
    End Sub

    ' A new empty folder with the caixadeentrada, assinado and Aprovados folders the program uses.
    Public Function NovaPasta() As String
        Dim pasta = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "nfe", Guid.NewGuid().ToString("N"))
        For Each subpasta In {"caixadeentrada", "assinado", "Aprovados"}
            Directory.CreateDirectory(Path.Combine(pasta, subpasta))
        Next
        Return pasta
    End Function

    ' Writes and signs an NFC-e (model 65, series 1, UF 50) with the next number; gives the signed
    ' file's path and its access key.
    Public Function NotaAssinada(ByVal pasta As String, Optional ByVal tpAmb As String = "2") As (Arquivo As String, Chave As String)
        numero += 1
        Dim corpo = "50" & Now.ToString("yyMM") & CNPJ & "65" & "001" & numero.ToString("000000000") & "1" & "12345678"
        Dim dv = TELVARIX_DIVERSOS.Calculo_DV11(corpo)
        Dim chave = corpo & dv
        Dim xml = "<NFe xmlns=""http://www.portalfiscal.inf.br/nfe""><infNFe versao=""4.00"" Id=""NFe" & chave & """><ide><cUF>50</cUF><cNF>12345678</cNF>" &
            "<natOp>VENDA</natOp><mod>65</mod><serie>1</serie><nNF>" & numero & "</nNF><dhEmi>" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss") & "-04:00</dhEmi>" &
            "<tpNF>1</tpNF><idDest>1</idDest><cMunFG>5002704</cMunFG><tpImp>4</tpImp><tpEmis>1</tpEmis><cDV>" & dv & "</cDV><tpAmb>" & tpAmb & "</tpAmb>" &
            "<finNFe>1</finNFe><indFinal>1</indFinal><indPres>1</indPres><procEmi>0</procEmi><verProc>1.0</verProc></ide>" &
            "<emit><CNPJ>" & CNPJ & "</CNPJ><xNome>RESTAURANTE TESTE LTDA</xNome><enderEmit><xLgr>RUA A</xLgr><nro>10</nro><xBairro>CENTRO</xBairro>" &
            "<cMun>5002704</cMun><xMun>CAMPO GRANDE</xMun><UF>MS</UF></enderEmit><IE>123456789</IE><CRT>1</CRT></emit>" &
            "<det nItem=""1""><prod><cProd>10</cProd><xProd>PRATO FEITO</xProd><qCom>2.0000</qCom><uCom>UN</uCom><vUnCom>25.50</vUnCom><vProd>51.00</vProd></prod></det>" &
            "<total><ICMSTot><vProd>51.00</vProd><vDesc>0.00</vDesc><vNF>51.00</vNF></ICMSTot></total>" &
            "<pag><detPag><tPag>01</tPag><vPag>60.00</vPag></detPag><vTroco>9.00</vTroco></pag></infNFe>" &
            "<infNFeSupl><qrCode>http://www.dfe.ms.gov.br/nfce/qrcode?p=" & chave & "|2|2|1|ABC</qrCode><urlChave>www.dfe.ms.gov.br/nfce/consulta</urlChave></infNFeSupl></NFe>"
        Dim original = Path.Combine(pasta, chave & "-nfe.xml")
        File.WriteAllText(original, xml)
        Dim assinado = Path.Combine(pasta, "assinado", chave & "-assinado.xml")
        Dim assinatura As New TELVARIX_Assinatura
        If Not assinatura.Assinar(original, "infNFe", assinado) Then Throw New Exception("Não assinou: " & assinatura.Retorno.xMotivo)
        Return (assinado, chave)
    End Function

    ' Sends the note as frm_cad_NFCe does (asynchronous batch, then the result by receipt) and gives
    ' the result.
    Public Function Autorizada(ByVal pasta As String, ByVal nota As (Arquivo As String, Chave As String)) As TELVARIX_RETORNORETRECEPCAO
        Dim envio As New TELVARIX_Recepcao
        envio.Recepcao(pasta & "\caixadeentrada\", nota.Arquivo, "50", "2", Util.TipoEmissao.tpEmis_Normal, "4.00", Util.NFeNFCE.NFCe, 0, "")
        Dim resultado As New TELVARIX_RecepcaoRetorno
        resultado.RetRecepcao(pasta & "\assinado", pasta & "\Aprovados", nota.Arquivo, envio.Retorno.nRec, "50", "2", Util.TipoEmissao.tpEmis_Normal, "4.00", Util.NFeNFCE.NFCe, 0)
        Return resultado.Retorno
    End Function

    Private Sub Executar(ByVal programa As String, ByVal argumentos As String)
        Dim p = Process.Start(New ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        p.StandardOutput.ReadToEnd()
        Dim erros = p.StandardError.ReadToEnd()
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception(programa & " " & argumentos & ": " & erros)
    End Sub
End Module
