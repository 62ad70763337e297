''' <summary>
''' Holds the reply to an operational status query as twenty-eight independent string properties,
''' each backed by one private field, and makes them available to callers and to COM clients through
''' the ComClass attribute. Nothing here parses, checks or relates the values: a getter returns the
''' last string its setter received, or Nothing if none was set. Because every value is text,
''' comparing figures such as mtTotal and mtUsada, or ordering dhAtual against dhUltima, needs
''' parsing by the caller. Several public names differ from their fields in case or spelling, which
''' matters when searching the code by field name.
''' </summary>
<ComClass()> _
Public Class RETORNO_ConsultarStatusOperacional
    Private _numeroSessao As String
    Private _codigoRetorno As String
    Private _mensagem As String
    Private _codigoReferencia As String
    Private _nSerie As String
    Private _tipoLan As String
    Private _lanIP As String
    ''' <summary>
    ''' Backs lanMac, whose casing differs from this field's, so a case-matching text search will
    ''' not link the two.
    ''' </summary>
    Private _lanMAC As String
    Private _lanMask As String
    Private _lanGW As String
    Private _lanDNS1 As String
    Private _lanDNS2 As String
    Private _statusLan As String
    ''' <summary>
    ''' Backs the property spelled statusbateria, all in lower case.
    ''' </summary>
    Private _statusBateria As String
    ''' <summary>
    ''' mtTotal and mtUsada are stored as unrelated strings, so nothing here checks that one stays
    ''' within the other, and any difference must be computed after the caller parses both.
    ''' </summary>
    Private _mtTotal As String
    Private _mtUsada As String
    Private _dhAtual As String
    Private _verSB As String
    Private _verLayout As String
    Private _ultimoCFeSAT As String
    ''' <summary>
    ''' listaInicial and listaFinal are kept apart with no ordering check, so this class alone gives
    ''' no guarantee that the first does not exceed the second.
    ''' </summary>
    Private _listaInicial As String
    Private _listaFinal As String
    Private _dhCFe As String
    Private _dhUltima As String
    ''' <summary>
    ''' certEmissao and certVencimento are plain strings, so comparing them with dhAtual requires
    ''' the caller to parse all three the same way.
    ''' </summary>
    Private _certEmissao As String
    Private _certVencimento As String
    Private _estadoOperacao As String
    ''' <summary>
    ''' Backs Ultimo_nCFe, whose underscore is absent here. This field is separate from
    ''' _ultimoCFeSAT, so setting one property leaves the other untouched.
    ''' </summary>
    Private _UltimonCFe As String

    Public Property numeroSessao() As String
        Get
            Return _numeroSessao
        End Get
        Set(ByVal Value As String)
            _numeroSessao = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as text, so leading zeros or padding in the code are kept, and string comparisons
    ''' against it are sensitive to them.
    ''' </summary>
    Public Property codigoRetorno() As String
        Get
            Return _codigoRetorno
        End Get
        Set(ByVal Value As String)
            _codigoRetorno = Value
        End Set
    End Property
    Public Property mensagem() As String
        Get
            Return _mensagem
        End Get
        Set(ByVal Value As String)
            _mensagem = Value
        End Set
    End Property
    Public Property codigoReferencia() As String
        Get
            Return _codigoReferencia
        End Get
        Set(ByVal Value As String)
            _codigoReferencia = Value
        End Set
    End Property
    Public Property nSerie() As String
        Get
            Return _nSerie
        End Get
        Set(ByVal Value As String)
            _nSerie = Value
        End Set
    End Property
    Public Property tipoLan() As String
        Get
            Return _tipoLan
        End Get
        Set(ByVal Value As String)
            _tipoLan = Value
        End Set
    End Property
    ''' <summary>
    ''' lanIP, lanMask, lanGW and the two DNS properties accept any text, and no address format is
    ''' checked when they are set.
    ''' </summary>
    Public Property lanIP() As String
        Get
            Return _lanIP
        End Get
        Set(ByVal Value As String)
            _lanIP = Value
        End Set
    End Property
    Public Property lanMac() As String
        Get
            Return _lanMAC
        End Get
        Set(ByVal Value As String)
            _lanMAC = Value
        End Set
    End Property
    Public Property lanMask() As String
        Get
            Return _lanMask
        End Get
        Set(ByVal Value As String)
            _lanMask = Value
        End Set
    End Property
    Public Property lanGW() As String
        Get
            Return _lanGW
        End Get
        Set(ByVal Value As String)
            _lanGW = Value
        End Set
    End Property
    Public Property lanDNS1() As String
        Get
            Return _lanDNS1
        End Get
        Set(ByVal Value As String)
            _lanDNS1 = Value
        End Set
    End Property
    Public Property lanDNS2() As String
        Get
            Return _lanDNS2
        End Get
        Set(ByVal Value As String)
            _lanDNS2 = Value
        End Set
    End Property
    Public Property statusLan() As String
        Get
            Return _statusLan
        End Get
        Set(ByVal Value As String)
            _statusLan = Value
        End Set
    End Property
    Public Property statusbateria() As String
        Get
            Return _statusBateria
        End Get
        Set(ByVal Value As String)
            _statusBateria = Value
        End Set
    End Property
    Public Property mtTotal() As String
        Get
            Return _mtTotal
        End Get
        Set(ByVal Value As String)
            _mtTotal = Value
        End Set
    End Property
    Public Property mtUsada() As String
        Get
            Return _mtUsada
        End Get
        Set(ByVal Value As String)
            _mtUsada = Value
        End Set
    End Property
    Public Property dhAtual() As String
        Get
            Return _dhAtual
        End Get
        Set(ByVal Value As String)
            _dhAtual = Value
        End Set
    End Property
    Public Property verSB() As String
        Get
            Return _verSB
        End Get
        Set(ByVal Value As String)
            _verSB = Value
        End Set
    End Property
    Public Property verLayout() As String
        Get
            Return _verLayout
        End Get
        Set(ByVal Value As String)
            _verLayout = Value
        End Set
    End Property
    Public Property ultimoCFeSAT() As String
        Get
            Return _ultimoCFeSAT
        End Get
        Set(ByVal Value As String)
            _ultimoCFeSAT = Value
        End Set
    End Property
    Public Property listaInicial() As String
        Get
            Return _listaInicial
        End Get
        Set(ByVal Value As String)
            _listaInicial = Value
        End Set
    End Property
    Public Property listaFinal() As String
        Get
            Return _listaFinal
        End Get
        Set(ByVal Value As String)
            _listaFinal = Value
        End Set
    End Property
    Public Property dhCFe() As String
        Get
            Return _dhCFe
        End Get
        Set(ByVal Value As String)
            _dhCFe = Value
        End Set
    End Property
    Public Property dhUltima() As String
        Get
            Return _dhUltima
        End Get
        Set(ByVal Value As String)
            _dhUltima = Value
        End Set
    End Property
    Public Property certEmissao() As String
        Get
            Return _certEmissao
        End Get
        Set(ByVal Value As String)
            _certEmissao = Value
        End Set
    End Property
    Public Property certVencimento() As String
        Get
            Return _certVencimento
        End Get
        Set(ByVal Value As String)
            _certVencimento = Value
        End Set
    End Property
    Public Property estadoOperacao() As String
        Get
            Return _estadoOperacao
        End Get
        Set(ByVal Value As String)
            _estadoOperacao = Value
        End Set
    End Property
    ''' <summary>
    ''' The public name carries an underscore that its field _UltimonCFe lacks, so callers must use
    ''' the underscored name.
    ''' </summary>
    Public Property Ultimo_nCFe() As String
        Get
            Return _UltimonCFe
        End Get
        Set(ByVal Value As String)
            _UltimonCFe = Value
        End Set
    End Property

End Class
