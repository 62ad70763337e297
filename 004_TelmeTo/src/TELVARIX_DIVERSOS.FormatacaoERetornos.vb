' Holds shared helpers for the SAT classes: field formatting and text cleanup, a modulo-11 check
' digit, RSA-SHA256 signing, and Base64 conversion. It also has parsers that turn pipe-separated
' SAT replies into RETORNO_* objects, plus file helpers. Callers such as SalesDataSender and
' ConsultarStatusOperacional pass the ANSI string from the native library to a Retorno* parser and
' save results with GravarXML. The two signing methods share the certificate held by
' TELVARIX_Certificado, which is selected on first use when no subject is set yet.
Imports System.Text
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Runtime.InteropServices

<ComVisible(False)>
Partial Public Class TELVARIX_DIVERSOS

    Public Property DigitoChave As String

    ''' <summary>
    ''' Brasilia gives "-03:00", while TZD_FernadoNoronha and TZD_HorarioVerao both give "-02:00".
    ''' Every other value, TZD_Manaus included, falls through to "-04:00".
    ''' </summary>
    Public Shared Function TZDFormatado(ByVal TZD As TimeZoneCode) As String
        If TZD = TimeZoneCode.TZD_Brasilia Then
            Return "-03:00"
        ElseIf TZD = TimeZoneCode.TZD_FernadoNoronha Then
            Return "-02:00"
        ElseIf TZD = TimeZoneCode.TZD_HorarioVerao Then
            Return "-02:00"
        Else
            Return "-04:00"
        End If

    End Function

    ''' <summary>
    ''' Trims Campo and formats it by Tipo. Tamanho is a numeric string used only by Valor and
    ''' Texto, as a maximum length. Valor converts comma-decimal text: "1.234,56" loses its dot to
    ''' become "1234,56", the comma turns into a dot to give "1234.56", and a Tamanho of "6" cuts it
    ''' to "1234.5". Data and DataHora go through CDate, so text that is not a date throws. An
    ''' unrecognised Tipo returns "".
    ''' </summary>
    Public Shared Function FormataCampo(ByVal Campo As String, ByVal Tipo As FormatarEM, ByVal Tamanho As String, Optional ByVal TZD As TimeZoneCode = TimeZoneCode.TZD_Brasilia) As String

        Campo = Trim(Campo)
        Dim retorno As String = ""


        If Tipo = FormatarEM.Valor Then
            Campo = Replace(Campo, ".", "")
            Campo = Replace(Campo, ",", ".")

            retorno = Trim(Mid(Campo, 1, CInt(Tamanho)))
            Return retorno
        End If

        If Tipo = FormatarEM.Data Then
            retorno = Format(CDate(Campo), "yyyyMMdd")
            Return retorno
        End If

        If Tipo = FormatarEM.Texto Then
            retorno = Trim(Mid(Campo, 1, CInt(Tamanho)))
            Return retorno
        End If

        If Tipo = FormatarEM.DataHora Then
            ' The escaped colons stay literal, giving the shape yyyy-MM-ddTHH:mm:ss followed by
            ' the offset, such as "-03:00" for the default zone.
            retorno = Format(CDate(Campo), "yyyy-MM-ddTHH\:mm\:ss") & TZDFormatado(TZD)
            Return retorno
        End If

        If Tipo = FormatarEM.Hora Then
            ' Only colons are removed, so "14:30:00" becomes "143000", and no length limit
            ' applies.
            retorno = Trim(Campo.Replace(":", ""))
            Return retorno
        End If

        FormataCampo = retorno

    End Function

    ''' <summary>
    ''' Each character found in wIniciais is replaced by the character at the same position in
    ''' wFinais, and all others are copied unchanged. Accented letters and ç lose their marks, ª and
    ''' º become a and o, and symbols such as &amp;, $, parentheses and braces become spaces.
    ''' Because InStr returns the first match, repeated entries in wIniciais use their first
    ''' position. The result is trimmed, and blank or Nothing input returns "".
    ''' </summary>
    Public Shared Function TiraAcentos(ByVal sTexto As String) As String

        Dim wIniciais, wFinais, sP, sRet As String
        Dim x As Integer

        sRet = ""
        sTexto = Trim(sTexto & "")
        If Trim(sTexto) = "" Then Return ""

        wIniciais = "áàâÂÁÀãÃçÇòóÓÒéèêÉÈÕõÔôÍíÚú¨ªºº°Ê²ª&$#¨()*{}"
        wFinais = "aaaAAAaAcCooOOeeeEEOoOoIiUu aoooE           "

        For x = 1 To Len(sTexto)
            sP = InStr(1, wIniciais, Mid(sTexto, x, 1))
            If sP <> 0 Then
                sRet = sRet & Mid(wFinais, Val(sP), 1)
            Else
                sRet = sRet & Mid(sTexto, x, 1)
            End If
        Next x
        TiraAcentos = Trim(sRet)

    End Function

    ''' <summary>
    ''' Only the seven listed characters are removed, so "1.234-5/6" becomes "123456". Spaces and
    ''' other symbols remain.
    ''' </summary>
    Public Shared Function TiraPonto(ByVal sTexto As String) As String
        sTexto = Replace(sTexto, "-", "")
        sTexto = Replace(sTexto, ".", "")
        sTexto = Replace(sTexto, "/", "")
        sTexto = Replace(sTexto, "'", "")
        sTexto = Replace(sTexto, ",", "")
        sTexto = Replace(sTexto, "*", "")
        sTexto = Replace(sTexto, "_", "")
        TiraPonto = sTexto
    End Function

    ''' <summary>
    ''' Weights run 2 to 9 from the rightmost digit and then repeat. For "123": 3×2 + 2×3 + 1×4 =
    ''' 16, 16 Mod 11 = 5, and 11 − 5 gives "6". Remainders 0 and 1 both give "0", so the result is
    ''' a single digit.
    ''' </summary>
    Public Shared Function Calculo_DV11(ByVal strNumero As String) As String

        'ESTE ROTINA CALCULA MODULO 11
        'CALCULA APENAS UM NUMERO POR VEZ
        'MULTIPLICA, DA DIREITA para ESQUERDA COM 2 A 9, E REPETE
        'Ex. 2,3,4,5,6,7,8,9,2,3,4..... ( PESO DE 2 ATE 9 , 1 ATE 8 CASAS )

        If Not IsNumeric(strNumero) Then
            Calculo_DV11 = ""
            Exit Function
        End If

        Dim x, iTot, iCalc, iResto As Integer
        Dim iPeso As Integer = 2
        iCalc = 0

        For x = Len(strNumero) To 1 Step -1
            iTot = (Val(Mid(strNumero, x, 1)) * iPeso)
            iCalc = iCalc + iTot
            iPeso = IIf(iPeso >= 9, 2, iPeso + 1)
        Next

        iResto = (iCalc Mod 11)
        Select Case (iResto)
            Case 0
                Calculo_DV11 = "0"
            Case 1
                Calculo_DV11 = "0"
            Case Else
                Calculo_DV11 = Trim(Str(11 - iResto))
        End Select

    End Function

    ''' <summary>
    ''' Removes every space, not just those at the ends. A matched space maps to Mid of the empty
    ''' wFinais, which is "", so "12 34 5" becomes "12345".
    ''' </summary>
    Public Shared Function TiraBranco(ByVal sTexto As String) As String

        Dim wIniciais, wFinais, sP, sRet As String
        Dim x As Integer

        sRet = ""
        sTexto = Trim(sTexto & "")
        If Trim(sTexto) = "" Then Return ""

        wIniciais = " "
        wFinais = ""

        For x = 1 To Len(sTexto)
            sP = InStr(1, wIniciais, Mid(sTexto, x, 1))
            If sP <> 0 Then
                sRet = sRet & Mid(wFinais, Val(sP), 1)
            Else
                sRet = sRet & Mid(sTexto, x, 1)
            End If
        Next x
        TiraBranco = Trim(sRet)

    End Function

    ''' <summary>
    ''' Tries SelecionarCertificado("") when no certificate subject is set and returns "" if that
    ''' fails. The UTF-8 bytes are hashed with SHA-256, signed with the certificate's RSA private
    ''' key under the SHA256 OID, and returned as Base64. Exceptions are not caught here.
    ''' </summary>
    Public Shared Function AssinaturaQR(ByVal testo As String) As String

        If Trim(TELVARIX_Certificado.sSubject) = "" Then
            If Not TELVARIX_Certificado.SelecionarCertificado("") Then
                Return ""
            End If
        End If

        Dim utf8Encoding As Encoding = Encoding.UTF8
        Dim bytesText() As Byte = utf8Encoding.GetBytes(testo)

        Dim signer As RSACryptoServiceProvider = TELVARIX_Certificado.oCertificado.PrivateKey
        Dim sha As SHA256Managed = New SHA256Managed()
        Dim digest() As Byte = sha.ComputeHash(bytesText)
        Dim signB() As Byte = signer.SignHash(digest, CryptoConfig.MapNameToOID("SHA256"))


        Return Convert.ToBase64String(signB)

    End Function
    ''' <summary>
    ''' Follows the same signing steps as AssinaturaQR on the two CNPJ strings joined with no
    ''' separator, so the result depends on their exact formatting. Any exception during signing
    ''' returns "".
    ''' </summary>
    Public Shared Function GeraAssinatura(ByVal CNPJSoftHouse As String, ByVal CNPJCliente As String) As String

        If Trim(TELVARIX_Certificado.sSubject) = "" Then
            If Not TELVARIX_Certificado.SelecionarCertificado("") Then
                Return ""
            End If
        End If

        Try
            Dim bytesText() As Byte = Encoding.UTF8.GetBytes(CNPJSoftHouse & CNPJCliente)
            Dim signer As RSACryptoServiceProvider = TELVARIX_Certificado.oCertificado.PrivateKey
            Dim sha As SHA256Managed = New SHA256Managed()
            Dim digest() As Byte = sha.ComputeHash(bytesText)
            Dim signB() As Byte = signer.SignHash(digest, CryptoConfig.MapNameToOID("SHA256"))


            Return Convert.ToBase64String(signB)

        Catch ex As Exception
            Return ""
        End Try

    End Function
    Public Shared Function Base64ToString(ByVal base64 As String) As String
        ' The bytes are decoded as UTF-8. Base64 that is not valid throws
        ' FormatException.
        Dim utf8Encoding As New System.Text.UTF8Encoding()
        Dim bytes() As Byte
        bytes = System.Convert.FromBase64String(base64)
        Base64ToString = utf8Encoding.GetString(bytes)
        Return Base64ToString

    End Function

    Public Shared Function Base64ToStringConvert(ByVal base64 As String) As Byte()
        Dim bytes() As Byte
        bytes = System.Convert.FromBase64String(base64)
        Return bytes

    End Function

    ''' <summary>
    ''' The argument is plain text. ASCII encoding turns each non-ASCII character into "?" before
    ''' the Base64 step.
    ''' </summary>
    Public Shared Function StringConvertBase64(ByVal base64 As String) As String
        Dim plainTextBytes = System.Text.Encoding.ASCII.GetBytes(base64)
        StringConvertBase64 = System.Convert.ToBase64String(plainTextBytes)
        Return StringConvertBase64
    End Function

    ''' <summary>
    ''' The parsers below share one approach: split the reply on "|" and copy fields by position. A
    ''' reply with fewer fields than an index being read throws IndexOutOfRangeException, so this
    ''' one needs at least five fields.
    ''' </summary>
    Public Shared Function RetornoStatus(ByVal retorno As String) As RETORNO_STATUS
        Dim oRetorno As New RETORNO_STATUS
        Dim dados() As String = retorno.Split("|"c)
        oRetorno.numeroSessao = dados(0)
        oRetorno.codigoRetorno = dados(1)
        oRetorno.mensagem = dados(2)
        oRetorno.codigoReferencia = dados(3)
        oRetorno.mensagemSEFAZ = dados(4)
        Return oRetorno
    End Function

    ''' <summary>
    ''' Field 4 is skipped. Only when codigoRetorno is exactly "10000" are fields 5 to 26 read, so
    ''' such a reply needs at least 27 fields.
    ''' </summary>
    Public Shared Function RetornoConsultarStatusOperacional(ByVal retorno As String) As RETORNO_ConsultarStatusOperacional
        Dim oRetorno As New RETORNO_ConsultarStatusOperacional
        Dim dados() As String = retorno.Split("|"c)
        oRetorno.numeroSessao = dados(0)
        oRetorno.codigoRetorno = dados(1)
        oRetorno.mensagem = dados(2)
        oRetorno.codigoReferencia = dados(3)
        If oRetorno.codigoRetorno = "10000" Then
            oRetorno.nSerie = dados(5)
            oRetorno.tipoLan = dados(6)
            oRetorno.lanIP = dados(7)
            oRetorno.lanMac = dados(8)
            oRetorno.lanMask = dados(9)
            oRetorno.lanGW = dados(10)
            oRetorno.lanDNS1 = dados(11)
            oRetorno.lanDNS2 = dados(12)
            oRetorno.statusLan = dados(13)
            oRetorno.statusbateria = dados(14)
            oRetorno.mtTotal = dados(15)
            oRetorno.mtUsada = dados(16)
            oRetorno.dhAtual = dados(17)
            oRetorno.verSB = dados(18)
            oRetorno.verLayout = dados(19)
            oRetorno.ultimoCFeSAT = dados(20)
            oRetorno.listaInicial = dados(21)
            oRetorno.listaFinal = dados(22)
            oRetorno.dhCFe = dados(23)
            oRetorno.dhUltima = dados(24)
            oRetorno.certEmissao = dados(25)
            oRetorno.estadoOperacao = dados(26)
            ' Takes characters 32 to 37 of field 20 as it stands. A shorter field gives a shorter
            ' or empty result rather than an error.
            oRetorno.Ultimo_nCFe = Mid(dados(20), 32, 6)
        End If
        Return oRetorno
    End Function

    ''' <summary>
    ''' Field 4 is skipped, and field 5 is decoded from Base64 as UTF-8 into Log.
    ''' </summary>
    Public Shared Function RetornoExtrairDados(ByVal retorno As String) As RETORNO_EXTRAIRDADOS
        Dim oRetorno As New RETORNO_EXTRAIRDADOS
        Dim dados() As String = retorno.Split("|"c)
        oRetorno.numeroSessao = dados(0)
        oRetorno.codigoRetorno = dados(1)
        oRetorno.mensagem = dados(2)
        oRetorno.codigoReferencia = dados(3)
        oRetorno.Log = Base64ToString(dados(5))
        Return oRetorno
    End Function

    ''' <summary>
    ''' The layout depends on the trimmed codigoRetorno. With "06000", field 2 is codigoAlerta and
    ''' mensagem moves to field 3, which needs twelve fields. Any other code is read as five fields,
    ''' with mensagem at 2 and no codigoAlerta. The whole reply is kept in Retorno in both cases.
    ''' </summary>
    Public Shared Function RetornoConsultaSessao(ByVal retorno As String) As RETORNO_ENVIADADOS
        Dim oRetorno As New RETORNO_ENVIADADOS
        Dim dados() As String = retorno.Split("|"c)
        If Trim(dados(1)) = "06000" Then
            oRetorno.numeroSessao = dados(0)
            oRetorno.codigoRetorno = dados(1)
            oRetorno.codigoAlerta = dados(2)
            oRetorno.mensagem = dados(3)
            oRetorno.codigoReferencia = dados(4)
            oRetorno.mensagemSEFAZ = dados(5)
            oRetorno.xml = Base64ToString(dados(6))
            oRetorno.timeStamp = dados(7)
            oRetorno.chaveConsulta = dados(8)
            oRetorno.valorTotalCFe = dados(9)
            oRetorno.CPFCNPJValue = dados(10)
            oRetorno.assinaturaQRCODE = dados(11)
        Else
            oRetorno.numeroSessao = dados(0)
            oRetorno.codigoRetorno = dados(1)
            oRetorno.mensagem = dados(2)
            oRetorno.codigoReferencia = dados(3)
            oRetorno.mensagemSEFAZ = dados(4)
            oRetorno.xml = ""
        End If
        oRetorno.Retorno = retorno
        Return oRetorno
    End Function

    ''' <summary>
    ''' Field 2 is always codigoAlerta here. mensagemSEFAZ is read only when a sixth field exists,
    ''' and xml and the later fields only on "06000". SalesDataSender writes Retorno, the unparsed
    ''' reply, to its confirmation file.
    ''' </summary>
    Public Shared Function RetornoEnviaDados(ByVal retorno As String) As RETORNO_ENVIADADOS
        Dim oRetorno As New RETORNO_ENVIADADOS
        Dim dados() As String = retorno.Split("|"c)
        oRetorno.numeroSessao = dados(0)
        oRetorno.codigoRetorno = dados(1)
        oRetorno.codigoAlerta = dados(2)
        oRetorno.mensagem = dados(3)
        oRetorno.codigoReferencia = dados(4)
        If dados.Count > 5 Then oRetorno.mensagemSEFAZ = dados(5)
        If Trim(oRetorno.codigoRetorno) = "06000" Then
            oRetorno.xml = Base64ToString(dados(6))
            oRetorno.timeStamp = dados(7)
            oRetorno.chaveConsulta = dados(8)
            oRetorno.valorTotalCFe = dados(9)
            oRetorno.CPFCNPJValue = dados(10)
            oRetorno.assinaturaQRCODE = dados(11)
        Else
            oRetorno.xml = ""
        End If
        oRetorno.Retorno = retorno
        Return oRetorno
    End Function

    ''' <summary>
    ''' Field 2 is skipped and field 5 is always read, so every reply needs six fields.
    ''' </summary>
    Public Shared Function RetornoCancelamento(ByVal retorno As String) As RETORNO_CANCELAMENTO
        Dim oRetorno As New RETORNO_CANCELAMENTO
        Dim dados() As String = retorno.Split("|"c)
        oRetorno.numeroSessao = dados(0)
        oRetorno.codigoRetorno = dados(1)
        oRetorno.mensagem = dados(3)
        oRetorno.codigoReferencia = dados(4)
        oRetorno.mensagemSEFAZ = dados(5)
        If Trim(oRetorno.codigoRetorno) = "07000" Then
            oRetorno.XML = Base64ToString(dados(6))
            oRetorno.timeStamp = dados(7)
            oRetorno.chaveConsulta = dados(8)
            oRetorno.valorTotal = dados(9)
            oRetorno.CPFCNPJAdquirente = dados(10)
            oRetorno.assinaturaQRCODE = dados(11)
            ' Removes "CFe" from field 8 before taking characters 32 to 37, whereas Ultimo_nCFe
            ' takes its field unchanged.
            oRetorno.nCFeCancelamento = Mid(dados(8).Replace("CFe", ""), 32, 6)
        End If
        Return oRetorno
    End Function

    Public Shared Function VerificaDiretorio(ByVal sDiretorio As String) As Boolean
        Return Directory.Exists(sDiretorio)
    End Function

    Public Shared Function VerificaFile(ByVal sFile As String) As Boolean
        Return File.Exists(sFile)
    End Function

    ''' <summary>
    ''' File.CreateText replaces any existing file and throws if the folder does not exist. The
    ''' written text is returned.
    ''' </summary>
    Public Shared Function GravarXML(ByVal sArquivo As String, ByVal sTextoXML As String) As Object
        Dim gravador As StreamWriter = File.CreateText(sArquivo)
        gravador.Write(sTextoXML)
        gravador.Close()
        Return sTextoXML
    End Function
End Class
