Imports System.Xml
Imports System.Security.Cryptography.X509Certificates
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text


''' <summary>
''' Requests an issued invoice by its access key from the download web service. It authenticates
''' with the certificate held by TELVARIX_Certificado.
''' </summary>
<System.Runtime.InteropServices.ComVisible(False)> Public Class TELVARIX_DownloadNFe

    '/*
    ' * Faz Download de NF-e 
    ' */

    Public Function Download(SalvaRetorno As String, CNPJ As String, ChaveNFe As String, Ambiente As Util.eAmbiente, Optional Versao As String = "1.00") As Boolean

        Download = False

        'Ambiente 1 =producao, 2=homologao


        Dim Retorno As String

        Retorno = ""
        ' Versao goes into the versao attribute here and into versaoDados below, so the two
        ' always match.
        Retorno = "<?xml version=""1.0"" encoding=""UTF-8""?>" &
                  "<downloadNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & Versao & """>" &
                    "<tpAmb>" & Ambiente & "</tpAmb>" &
                    "<xServ>DOWNLOAD NFE</xServ>" &
                    "<CNPJ>" & CNPJ & "</CNPJ>" &
                    "<chNFe>" & ChaveNFe & "</chNFe>" &
                  "</downloadNFe>"



        ' A certificate is selected only when none is held yet. If selection returns False,
        ' the function leaves with False before any request is made.
        If Trim(DalveTro.TELVARIX_Certificado.sSubject) = "" Then
            If Not TELVARIX_Certificado.SelecionarCertificado("") Then
                Exit Function

            End If
        End If



        Dim objRetorno As XmlElement
        Try

            Dim Servico As New DownloadNFe.NfeDownloadNF
            Servico.Url = URL.BuscaURL("", Ambiente, Util.TipoEmissao.NORMAL).DownloadNFe ' "https://homnfe.sefaz.rs.gov.br/ws/DownloadNfe/DownloadNfe.asmx"


            Dim cabecalho As New DownloadNFe.nfeCabecMsg
            cabecalho.versaoDados = Versao
            ' cUF is fixed here, not taken from CNPJ or ChaveNFe.
            cabecalho.cUF = "35"
            Servico.nfeCabecMsgValue = cabecalho

            Servico.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)

            ' 120000 ms, two minutes.
            Servico.Timeout = 120000
            Servico.InitializeLifetimeService()

            Try
                objRetorno = Servico.nfeDownloadNF(Util.StringTOXml(Retorno))
            Finally
                Servico.Dispose()
            End Try
            Servico = Nothing
            cabecalho = Nothing


            Retorno = ""
            Retorno = objRetorno.OuterXml
            ' SalvaRetorno is a folder, as in the other services: the invoice is saved as the key
            ' plus "-downNFe.xml" there.
            If Trim(SalvaRetorno) <> "" And Right(SalvaRetorno, 1) <> "\" Then SalvaRetorno &= "\"
            Call Util.GravarXML(SalvaRetorno & ChaveNFe & "-downNFe.xml", Retorno)
            Download = True

        Catch ex As Exception
            ' Errors are shown in a message box and not rethrown.
            MsgBox(ex.Message)
        Finally
            objRetorno = Nothing
            Retorno = ""          ' esvazio para liberar mem
        End Try

    End Function
End Class
