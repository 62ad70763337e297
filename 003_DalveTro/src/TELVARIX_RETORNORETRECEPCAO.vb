''' <summary>
''' Holds the fields of a receipt query reply as plain strings, exposed to COM through the ComClass
''' attribute. TELVARIX_RecepcaoRetorno.RetRecepcao creates a fresh instance on each call and writes
''' its own failure reasons into xMotivo, often with cStat "999". When the web service answers, it
''' replaces this object with the one Util.RetornoRetRecepcao builds from the reply XML, then reads
''' cStat, chNFe and nProt from it. Each property only reads or writes its backing field, with no
''' checks or conversion.
''' </summary>
<ComClass()> _
Public Class TELVARIX_RETORNORETRECEPCAO

#Region "Declaração das Variaveis - TELVARIX_RETORNORETRECEPCAO"

    Private _cUF As String
    Private _ID As String
    Private _tpAmb As String
    Private _verAplic As String
    ''' <summary>
    ''' Only cStat, dhRecbto and xMotivo start as empty strings, and the rest start as Nothing.
    ''' RetRecepcao's certificate, environment and state checks set only xMotivo, so after them
    ''' cStat reads "" rather than "999".
    ''' </summary>
    Private _cStat As String = ""
    Private _dhRecbto As String = ""
    Private _xMotivo As String = ""
    Private _nRec As String
    Private _cMsg As String
    Private _xMsg As String
    ''' <summary>
    ''' RetRecepcao compares this, trimmed, with the key read from the signed XML, and a non-empty
    ''' mismatch becomes cStat "999".
    ''' </summary>
    Private _chNFe As String
    ''' <summary>
    ''' When this is non-empty, RetRecepcao saves the reply as "&lt;nProt&gt;-InfRec.xml"; when it
    ''' is blank, it saves the reply as "&lt;receipt&gt;-InfRecERRO.xml".
    ''' </summary>
    Private _nProt As String
    Private _digVal As String

#End Region

#Region "Declaração de Propriedades - TELVARIX_RETORNORETRECEPCAO"

    Public Property cUF() As String
        Get
            cUF = _cUF
        End Get
        Set(ByVal value As String)
            _cUF = value
        End Set
    End Property

    Public Property ID() As String
        Get
            ID = _ID
        End Get
        Set(ByVal value As String)
            _ID = value
        End Set
    End Property

    Public Property tpAmb() As String
        Get
            tpAmb = _tpAmb
        End Get
        Set(ByVal value As String)
            _tpAmb = value
        End Set
    End Property

    Public Property verAplic() As String
        Get
            verAplic = _verAplic
        End Get
        Set(ByVal value As String)
            _verAplic = value
        End Set
    End Property

    ''' <summary>
    ''' Compared as exact, untrimmed text: with matching keys, RetRecepcao returns True at once only
    ''' for "100", "150", "302" or "110".
    ''' </summary>
    Public Property cStat() As String
        Get
            cStat = _cStat
        End Get
        Set(ByVal value As String)
            _cStat = value
        End Set
    End Property

    Public Property dhRecbto() As String
        Get
            dhRecbto = _dhRecbto
        End Get
        Set(ByVal value As String)
            _dhRecbto = value
        End Set
    End Property

    Public Property xMotivo() As String
        Get
            xMotivo = _xMotivo
        End Get
        Set(ByVal value As String)
            _xMotivo = value
        End Set
    End Property

    Public Property nRec() As String
        Get
            nRec = _nRec
        End Get
        Set(ByVal value As String)
            _nRec = value
        End Set
    End Property

    Public Property cMsg() As String
        Get
            cMsg = _cMsg
        End Get
        Set(ByVal value As String)
            _cMsg = value
        End Set
    End Property

    Public Property xMsg() As String
        Get
            xMsg = _xMsg
        End Get
        Set(ByVal value As String)
            _xMsg = value
        End Set
    End Property

    Public Property chNFe() As String
        Get
            chNFe = _chNFe
        End Get
        Set(ByVal value As String)
            _chNFe = value
        End Set
    End Property

    Public Property nProt() As String
        Get
            nProt = _nProt
        End Get
        Set(ByVal value As String)
            _nProt = value
        End Set
    End Property

    Public Property digVal() As String
        Get
            digVal = _digVal
        End Get
        Set(ByVal value As String)
            _digVal = value
        End Set
    End Property

#End Region

End Class
