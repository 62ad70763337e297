' Collects the documents a fiscal note refers to and builds its 44-character access key. Each
' public TELVARIX_REF_* routine fills one reference object from its arguments and appends it to
' its own TELVARIX_LISTA field, so references pile up over the life of the instance.
' TELVARIX_ChaveNFE pads the numeric fields, joins them with the state code, emission year-month,
' CNPJ and emission type, then appends a check digit from TELVARIX_DIVERSOS.Calculo_DV11 and also
' stores that digit in DV.
Imports System.IO

<ComClass()>
Partial Public Class TELVARIX_GERAXML


    Dim SW As StreamWriter
    Dim REF_Ecf As New TELVARIX_LISTA()
    Dim REF_NFe As New TELVARIX_LISTA()
    Dim REF_Produtor As New TELVARIX_LISTA()
    Dim ObterXml As New TELVARIX_LISTA()
    Dim Combust As New TELVARIX_COMBUSTIVEL()
    Private Function VerificaPastaArquivo(ByVal sPasta As String) As String

        ' Backslashes are removed after TiraPonto runs, so the result never contains "\".
        VerificaPastaArquivo = Trim(Replace(TELVARIX_DIVERSOS.TiraPonto(Trim(sPasta)), "\", ""))


    End Function

    Private sChaveGerada As String
    Private sChaveGeradaDV As String

    Public Property ChaveGerada() As String
        Get
            Return sChaveGerada
        End Get
        Set(ByVal value As String)
            sChaveGerada = value
        End Set
    End Property

    Public Property DV() As String
        Get
            Return sChaveGeradaDV
        End Get
        Set(ByVal value As String)
            sChaveGeradaDV = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here removes or deduplicates entries, so calling twice with the same values adds two
    ''' references.
    ''' </summary>
    Public Sub TELVARIX_REF_ECF(ByVal RefECF_MOD As String, ByVal Numero_ECF As String, ByVal Numero_COO As String)
        Dim auxRefEcf As New TELVARIX_REF_ECF
        With auxRefEcf
            .Numero_COO = Numero_COO
            .Numero_ECF = Numero_ECF
            .MODELO = (RefECF_MOD)

        End With
        REF_Ecf.RefECF.Add(auxRefEcf)
    End Sub

    ''' <summary>
    ''' Rotina pra incluir uma NF-e referenciada.
    ''' </summary>
    Public Sub TELVARIX_REF_NFe(ByVal ChaveAcesso As String, _
                            Optional ByVal cUF As String = "", _
                            Optional ByVal AAMM As String = "", _
                            Optional ByVal CNPJ As String = "", _
                            Optional ByVal Modelo As String = "", _
                            Optional ByVal Serie As String = "", _
                            Optional ByVal nNF As String = "")
        Dim auxREF_NFE As New TELVARIX_REF_NFE

        With auxREF_NFe

            .ChaveAcesso = ChaveAcesso
            .cUF = cUF
            .AAMM = AAMM
            .CNPJ = CNPJ
            .mod = Modelo
            .serie = Serie
            .nNF = nNF

        End With
        REF_NFe.RefNFe.Add(auxREF_NFe)
    End Sub


    Public Sub TELVARIX_REF_Produtor(Optional ByVal cUF As String = "", _
                            Optional ByVal AAMM As String = "", _
                            Optional ByVal CNPJCPF As String = "", _
                            Optional ByVal IE As String = "", _
                            Optional ByVal Modelo As String = "", _
                            Optional ByVal Serie As String = "", _
                            Optional ByVal nNF As String = "")
        Dim auxREF_Prodt As New TELVARIX_REF_PRODUTOR
        With auxREF_Prodt
            .cUF = cUF
            .AAMM = AAMM
            ' A trimmed value longer than 12 characters goes to CNPJ, otherwise to CPF. A 14-digit
            ' CNPJ lands in CNPJ and an 11-digit CPF in CPF, and punctuation counts toward the
            ' length.
            If Len(Trim(CNPJCPF)) > 12 Then
                .CNPJ = CNPJCPF

            Else
                .CPF = CNPJCPF
            End If
            .IE = IE
            .mod = Modelo
            .serie = Serie
            .nNF = nNF

        End With
        REF_Produtor.RefProdutor.Add(auxREF_Prodt)
    End Sub


    Private Function TELVARIX_ChaveNFE(ByVal cUF As Byte, ByVal CodNumerico As String, ByVal DataEmissao As String, ByVal CNPJ As String, ByVal Modelo As String, ByVal Serie As String, ByVal NumeroNF As String, ByVal FormaEmissao As TELVARIX_DIVERSOS.eTipoEmissao) As String
        Dim ChaveAcesso As String = ""
        Try

            ' Each field is padded to its fixed width: Serie "1" becomes "001" and NumeroNF "123"
            ' becomes "000000123". Non-numeric text throws and ends in the Catch, which returns
            ' "".
            Modelo = CDbl(Modelo).ToString("00")
            Serie = CDbl(Serie).ToString("000")
            NumeroNF = CDbl(NumeroNF).ToString("000000000")
            CodNumerico = CDbl(CodNumerico).ToString("00000000")


            'Montagem da Chave de Acesso
            Dim AuxCalculo As String
            Dim DV As String
            ' cUF is a Byte and is not padded, so only its decimal digits are added.
            AuxCalculo = Trim(cUF & Format(CDate(DataEmissao), "yyMM") & CNPJ & Modelo & _
                     Serie & NumeroNF & CStr(FormaEmissao) & CodNumerico)

            DV = TELVARIX_DIVERSOS.Calculo_DV11(AuxCalculo)
            ChaveAcesso = AuxCalculo & DV
            ' DV is set before the length check, so it keeps the digit even when the key is
            ' rejected.
            Me.DV = DV

            ' Any field of unexpected width, such as a CNPJ that is not 14 characters, changes the
            ' length from 44. The key is then discarded after the message.
            If Len(ChaveAcesso) <> 44 Then
                MsgBox("Erro ao gerar a chave de acesso.", MsgBoxStyle.Critical, "TELVARIX")
                ChaveAcesso = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
        ' Both failure paths return "", so callers must test for an empty key.
        Return ChaveAcesso
    End Function


End Class
