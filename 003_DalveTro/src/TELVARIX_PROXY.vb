''' <summary>
''' Holds proxy settings (address, user name, password and port) in private fields behind plain
''' read/write properties with no checks, and is exposed to COM. TELVARIX_Recepcao creates one in
''' its constructor and hands it to DalveTro.Proxy.InicializaServicoProxy only when IP is not blank.
''' </summary>
<ComClass()> Public Class TELVARIX_PROXY
    Private _IP As String
    Private _prxUsr As String
    Private _prxPsw As String
    Private _prxPorta As Integer
    Property IP() As String
        Get
            IP = _IP
        End Get
        Set(ByVal value As String)
            _IP = value
        End Set
    End Property
    Property Usuario() As String
        Get
            Usuario = _prxUsr
        End Get
        Set(ByVal value As String)
            _prxUsr = value
        End Set
    End Property
    Property Senha() As String
        Get
            Senha = _prxPsw
        End Get
        Set(ByVal value As String)
            _prxPsw = value
        End Set
    End Property
    Property Porta() As Integer
        Get
            Porta = _prxPorta
        End Get
        Set(ByVal value As Integer)
            _prxPorta = value
        End Set
    End Property
End Class
