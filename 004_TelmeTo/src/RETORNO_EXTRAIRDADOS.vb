''' <summary>
''' Holds the reply to an extraction call as five string properties, exposed to COM through the
''' ComClass attribute, each returning exactly what was last stored or Nothing when unset.
''' </summary>
<ComClass()> _
Public Class RETORNO_EXTRAIRDADOS
    Private _numeroSessao As String
    Private _codigoRetorno As String
    Private _mensagem As String
    Private _codigoReferencia As String
    ''' <summary>
    ''' Log is kept as one string of any length, and nothing here splits, trims or decodes it, so
    ''' the caller gets the text exactly as it was set.
    ''' </summary>
    Private _Log As String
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
    Public Property Log() As String
        Get
            Return _Log
        End Get
        Set(ByVal Value As String)
            _Log = Value
        End Set
    End Property

End Class
