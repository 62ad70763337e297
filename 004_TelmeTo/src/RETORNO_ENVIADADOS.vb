''' <summary>
''' Holds the reply to a send operation as fourteen string properties, each a direct wrapper over
''' its own private field, and exposes them to COM clients through the ComClass attribute. Setters
''' store whatever text arrives, including empty strings, and getters hand it back unchanged, with
''' Nothing for a property never set. No property is computed from another, so the code that fills
''' the object decides which properties carry values.
''' </summary>
<ComClass()> _
Public Class RETORNO_ENVIADADOS
    Private _numeroSessao As String
    Private _codigoRetorno As String
    Private _codigoAlerta As String
    Private _mensagem As String
    Private _codigoReferencia As String
    Private _mensagemSEFAZ As String
    Private _xml As String
    Private _timeStamp As String
    Private _chaveConsulta As String
    Private _valorTotalCFe As String
    ''' <summary>
    ''' This property is called CPFCNPJValue here but CPFCNPJAdquirente in RETORNO_CANCELAMENTO, so
    ''' code handling both classes must map the names by hand.
    ''' </summary>
    Private _CPFCNPJValue As String
    Private _assinaturaQRCODE As String
    Private _nCFe As String
    ''' <summary>
    ''' Backs Retorno, which is independent of codigoRetorno; setting either one leaves the other as
    ''' it was, so reading one says nothing about whether the other was filled.
    ''' </summary>
    Private _retorno As String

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
    Public Property codigoAlerta() As String
        Get
            Return _codigoAlerta
        End Get
        Set(ByVal Value As String)
            _codigoAlerta = Value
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
    Public Property xml() As String
        Get
            Return _xml
        End Get
        Set(ByVal Value As String)
            _xml = Value
        End Set
    End Property
    Public Property timeStamp() As String
        Get
            Return _timeStamp
        End Get
        Set(ByVal Value As String)
            _timeStamp = Value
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
    ''' This property is called valorTotalCFe here but valorTotal in RETORNO_CANCELAMENTO, so code
    ''' working with both result types must use each class's own name.
    ''' </summary>
    Public Property valorTotalCFe() As String
        Get
            Return _valorTotalCFe
        End Get
        Set(ByVal Value As String)
            _valorTotalCFe = Value
        End Set
    End Property
    Public Property CPFCNPJValue() As String
        Get
            Return _CPFCNPJValue
        End Get
        Set(ByVal Value As String)
            _CPFCNPJValue = Value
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
    Public Property nCFe() As String
        Get
            Return _nCFe
        End Get
        Set(ByVal Value As String)
            _nCFe = Value
        End Set
    End Property
    Public Property Retorno() As String
        Get
            Return _retorno
        End Get
        Set(ByVal Value As String)
            _retorno = Value
        End Set
    End Property
End Class
