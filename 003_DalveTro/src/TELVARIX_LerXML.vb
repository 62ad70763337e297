Imports System.IO
Imports System.Xml

''' <summary>
''' Reads the fields the web-service jobs compare from a signed NF-e / NFC-e file: the environment
''' (ide/tpAmb) and the access key (infNFe Id without the "NFe" prefix).
''' </summary>
<ComClass()> Public Class TELVARIX_LerXML
    Public Property Ambiente() As Integer
    Public Property ChaveNFe() As String = ""

    ''' <summary>
    ''' Loads the note from the file. A missing tag leaves its field as it was (0 / "").
    ''' </summary>
    Public Sub Nfe(ByVal ArquivoXML As String)
        Dim doc As New XmlDocument
        doc.XmlResolver = Nothing
        doc.Load(ArquivoXML)
        Dim tpAmb As XmlNode = doc.GetElementsByTagName("tpAmb")(0)
        If tpAmb IsNot Nothing Then Ambiente = CInt(Val(tpAmb.InnerText))
        Dim infNFe As XmlElement = CType(doc.GetElementsByTagName("infNFe")(0), XmlElement)
        If infNFe IsNot Nothing Then ChaveNFe = Replace(infNFe.GetAttribute("Id"), "NFe", "")
    End Sub

    Public Shared Function StringXmlToStream(ByVal strXml As String) As MemoryStream
        Return Util.StringXmlToStream(strXml)
    End Function
End Class
