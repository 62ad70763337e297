''' <summary>
''' Carries the result of a cancellation as a flat set of string properties. Whatever code builds it
''' fills the values, and callers read them back, including COM clients through the ComClass
''' attribute. No property validates, converts or depends on another, so each getter returns exactly
''' what its setter last stored, and a property never set returns Nothing. Values that look numeric
''' or date-like stay as text, so any parsing or formatting is up to the caller. Each instance keeps
''' its own fields and shares no state with the other result classes.
''' </summary>
<ComClass()> _
Public Class RETORNO_CANCELAMENTO
    Private _numeroSessao As String
    Private _codigoRetorno As String
    Private _codigoCancelamento As String
    Private _mensagem As String
    Private _codigoReferencia As String
    Private _mensagemSEFAZ As String
    Private _XML As String
    ''' <summary>
    ''' Backs the timeStamp property, not a property of its own name, so a search for a property
    ''' called dataHoraCancelamento finds nothing.
    ''' </summary>
    Private _dataHoraCancelamento As String
    Private _chaveConsulta As String
    Private _valorTotal As String
    Private _CPFCNPJAdquirente As String
    Private _assinaturaQRCODE As String
    Private _nCFeCancelamento As String

    Public Property numeroSessao() As String
        Get
            Return _numeroSessao
        End Get
        Set(ByVal Value As String)
            _numeroSessao = Value
        End Set
    End Property
    Public Property codigoRetorno() As String
        Get
            Return _codigoRetorno
        End Get
        Set(ByVal Value As String)
            _codigoRetorno = Value
        End Set
    End Property
    Public Property codigoCancelamento() As String
        Get
            Return _codigoCancelamento
        End Get
        Set(ByVal Value As String)
            _codigoCancelamento = Value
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
    Public Property mensagemSEFAZ() As String
        Get
            Return _mensagemSEFAZ
        End Get
        Set(ByVal Value As String)
            _mensagemSEFAZ = Value
        End Set
    End Property
    Public Property XML() As String
        Get
            Return _XML
        End Get
        Set(ByVal Value As String)
            _XML = Value
        End Set
    End Property
    ''' <summary>
    ''' Exposed as timeStamp, the same public name RETORNO_ENVIADADOS uses, while the value is
    ''' stored in _dataHoraCancelamento.
    ''' </summary>
    Public Property timeStamp() As String
        Get
            Return _dataHoraCancelamento
        End Get
        Set(ByVal Value As String)
            _dataHoraCancelamento = Value
        End Set
    End Property
    Public Property chaveConsulta() As String
        Get
            Return _chaveConsulta
        End Get
        Set(ByVal Value As String)
            _chaveConsulta = Value
        End Set
    End Property
    ''' <summary>
    ''' Held as a string, so no rounding and no decimal separator is applied here; any text set,
    ''' including an empty string, comes back unchanged.
    ''' </summary>
    Public Property valorTotal() As String
        Get
            Return _valorTotal
        End Get
        Set(ByVal Value As String)
            _valorTotal = Value
        End Set
    End Property
    Public Property CPFCNPJAdquirente() As String
        Get
            Return _CPFCNPJAdquirente
        End Get
        Set(ByVal Value As String)
            _CPFCNPJAdquirente = Value
        End Set
    End Property
    Public Property assinaturaQRCODE() As String
        Get
            Return _assinaturaQRCODE
        End Get
        Set(ByVal Value As String)
            _assinaturaQRCODE = Value
        End Set
    End Property
    Public Property nCFeCancelamento() As String
        Get
            Return _nCFeCancelamento
        End Get
        Set(ByVal Value As String)
            _nCFeCancelamento = Value
        End Set
    End Property

End Class
