''' <summary>
''' Carries one product line as a flat set of string properties, each backed by its own private
''' field and passed through unchanged. Quantities, prices and tax amounts are all kept as text, so
''' any numeric formatting or arithmetic must happen in the code that fills or reads an instance.
''' </summary>
Public Class ProdutoDanfe_2
    ''' <summary>
    ''' In a VB declaration list like this, the single As String applies to every name, so all of
    ''' these fields are String and start as Nothing until their property is set.
    ''' </summary>
    Private S_CODPROD, S_CODE_BARRA, S_GENERO, S_DESCRICAO, S_NCM, S_CST, S_CFOP As String
    Private S_UNID, S_QUANT, S_VALORUN, S_VALORTOTAL, S_BASE_ICMS, S_VALOR_ICMS As String
    Private S_BASE_ICMS_ST, S_VALOR_ICMS_ST, S_VALOR_IPI, S_ALIQUOTA_IPI, S_ALIQUOTA_ICMS As String
    Private S_LINHA1, S_LINHA2, S_LINHA3, S_LINHA4, S_Origem As String
#Region "Propriedades"


    ''' <summary>
    ''' DOrigem is backed by S_Origem, which is declared last in the field list; property names and
    ''' field names do not match one-to-one, so check the getter before renaming either side.
    ''' </summary>
    Public Property DOrigem() As String
        Get
            Return S_Origem
        End Get
        Set(ByVal value As String)
            S_Origem = value
        End Set
    End Property

    Public Property DCodigoProd() As String
        Get
            Return S_CODPROD
        End Get
        Set(ByVal value As String)
            S_CODPROD = value
        End Set
    End Property
    Public Property DDescricao() As String
        Get
            Return S_DESCRICAO
        End Get
        Set(ByVal value As String)
            S_DESCRICAO = value
        End Set
    End Property
    Public Property DNCM() As String
        Get
            Return S_NCM
        End Get
        Set(ByVal value As String)
            S_NCM = value
        End Set
    End Property
    Public Property DCST() As String
        Get
            Return S_CST
        End Get
        Set(ByVal value As String)
            S_CST = value
        End Set
    End Property
    Public Property CODEBARRA() As String
        Get
            Return S_CODE_BARRA
        End Get
        Set(ByVal value As String)
            S_CODE_BARRA = value
        End Set
    End Property
    Public Property GENERO() As String
        Get
            Return S_GENERO
        End Get
        Set(ByVal value As String)
            S_GENERO = value
        End Set
    End Property
    Public Property DCFOP() As String
        Get
            Return S_CFOP
        End Get
        Set(ByVal value As String)
            S_CFOP = value
        End Set
    End Property

    Public Property DUNID() As String
        Get
            Return S_UNID
        End Get
        Set(ByVal value As String)
            S_UNID = value
        End Set
    End Property
    ''' <summary>
    ''' DQT reads and writes S_QUANT with no conversion, so a value set as "1,5000" is returned as
    ''' the same text, decimal comma included.
    ''' </summary>
    Public Property DQT() As String
        Get
            Return S_QUANT
        End Get
        Set(ByVal value As String)
            S_QUANT = value
        End Set
    End Property
    Public Property DVALORUNI() As String
        Get
            Return S_VALORUN
        End Get
        Set(ByVal value As String)
            S_VALORUN = value
        End Set
    End Property
    ''' <summary>
    ''' DVALORTOTAL is not computed from DQT and DVALORUNI; it returns only what was last assigned
    ''' to S_VALORTOTAL, so callers must keep the three consistent themselves.
    ''' </summary>
    Public Property DVALORTOTAL() As String
        Get
            Return S_VALORTOTAL
        End Get
        Set(ByVal value As String)
            S_VALORTOTAL = value
        End Set
    End Property

    ''' <summary>
    ''' The ICMS, ICMS ST and IPI base, value and rate properties below each map to their own S_
    ''' field, with no rounding or cross-check between base, rate and value.
    ''' </summary>
    Public Property DBCALC_ICMS() As String
        Get
            Return S_BASE_ICMS
        End Get
        Set(ByVal value As String)
            S_BASE_ICMS = value
        End Set
    End Property
    Public Property DVALORICMS() As String
        Get
            Return S_VALOR_ICMS
        End Get
        Set(ByVal value As String)
            S_VALOR_ICMS = value
        End Set
    End Property
    Public Property DBCALC_ICMS_ST() As String
        Get
            Return S_BASE_ICMS_ST
        End Get
        Set(ByVal value As String)
            S_BASE_ICMS_ST = value
        End Set
    End Property
    Public Property DVALORICMS_ST() As String
        Get
            Return S_VALOR_ICMS_ST
        End Get
        Set(ByVal value As String)
            S_VALOR_ICMS_ST = value
        End Set
    End Property
    Public Property DVALORIPI() As String
        Get
            Return S_VALOR_IPI
        End Get
        Set(ByVal value As String)
            S_VALOR_IPI = value
        End Set
    End Property
    Public Property DALIQUOTAICMS() As String
        Get
            Return S_ALIQUOTA_ICMS
        End Get
        Set(ByVal value As String)
            S_ALIQUOTA_ICMS = value
        End Set
    End Property
    Public Property DALIQUOTAIPI() As String
        Get
            Return S_ALIQUOTA_IPI
        End Get
        Set(ByVal value As String)
            S_ALIQUOTA_IPI = value
        End Set
    End Property


    ''' <summary>
    ''' DLINHA1 to DLINHA4 are four independent text slots; nothing here joins, splits or limits
    ''' their length, so any wrapping of long text across them is done by the caller.
    ''' </summary>
    Public Property DLINHA1() As String
        Get
            Return S_LINHA1
        End Get
        Set(ByVal value As String)
            S_LINHA1 = value
        End Set
    End Property
    Public Property DLINHA2() As String
        Get
            Return S_LINHA2
        End Get
        Set(ByVal value As String)
            S_LINHA2 = value
        End Set
    End Property
    Public Property DLINHA3() As String
        Get
            Return S_LINHA3
        End Get
        Set(ByVal value As String)
            S_LINHA3 = value
        End Set
    End Property
    Public Property DLINHA4() As String
        Get
            Return S_LINHA4
        End Get
        Set(ByVal value As String)
            S_LINHA4 = value
        End Set
    End Property
#End Region
End Class
