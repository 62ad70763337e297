''' <summary>
''' Holds a status reply as five independent string properties, visible to COM clients through the
''' ComClass attribute; values are stored and returned unchanged, with Nothing for any property
''' never set.
''' </summary>
<ComClass()> _
Public Class RETORNO_STATUS
    Private _numeroSessao As String
    Private _codigoRetorno As String
    Private _mensagem As String
    Private _codigoReferencia As String
    ''' <summary>
    ''' mensagemSEFAZ is separate from mensagem, so a caller must read both, and filling one leaves
    ''' the other Nothing unless it is set too.
    ''' </summary>
    Private _mensagemSEFAZ As String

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
    Public Property mensagemSEFAZ() As String
        Get
            Return _mensagemSEFAZ
        End Get
        Set(ByVal Value As String)
            _mensagemSEFAZ = Value
        End Set
    End Property

End Class
