''' <summary>
''' Most fields start as empty strings, but dhRecbto, xMotivo, cStat and tMed start as Nothing.
''' Callers should allow for both, as Recepcao does for nRec with Trim(x &amp; "").
''' </summary>
<ComClass()> Public Class TELVARIX_RETORNO
    ''' <summary>
    ''' No member of this class resets a field. A reused instance keeps whatever an earlier caller
    ''' set until it is overwritten, so a fresh object is the only way back to the starting values.
    ''' </summary>
    Private _dhRecbto As String
    Private _nProt As String = ""
    Private _nRec As String = ""
    Private _xmotivo As String
    Private _cStat As String
    Private _Sequencia As String = ""
    Private _Evento As String = ""
    Private _NumRecibo As String = ""
    Private _ChaveCCe As String = ""
    Private _ChaveNFe As String = ""
    Private _DataRecibo As String = ""
    Private _cSit As String = ""
    Private _xObs As String = ""

    Private xdhRegEvento As String = ""
    Private xCNPJDest As String = ""
    Private xtMed As String

    ''' <summary>
    ''' Because the class carries ComClass, COM clients see its Public properties. The Private
    ''' NumRecibo and cSit are not exposed.
    ''' </summary>
    Public Property dhRecbto() As String
        Get
            ' The first five getters assign to the property name instead of using Return. Both
            ' forms return the same value.
            dhRecbto = _dhRecbto
        End Get
        Set(ByVal value As String)
            _dhRecbto = value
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
    ''' <summary>
    ''' nRec and nProt start as "", so reading them before they are set gives an empty string rather
    ''' than Nothing.
    ''' </summary>
    Public Property nRec() As String
        Get
            nRec = _nRec
        End Get
        Set(ByVal value As String)
            _nRec = value
        End Set
    End Property
    Public Property xMotivo() As String
        Get
            xMotivo = _xmotivo
        End Get
        Set(ByVal value As String)
            _xmotivo = value
        End Set
    End Property
    ''' <summary>
    ''' cStat is text, so status checks compare strings. Under the VB = operator, Nothing compares
    ''' equal to "", but String.Equals treats the two as different.
    ''' </summary>
    Public Property cStat() As String
        Get
            cStat = _cStat
        End Get
        Set(ByVal value As String)
            _cStat = value
        End Set
    End Property
    Public Property Sequencia() As String
        Get
            Return _Sequencia
        End Get
        Set(ByVal value As String)
            _Sequencia = value
        End Set
    End Property
    Public Property Evento() As String
        Get
            Return _Evento
        End Get
        Set(ByVal value As String)
            _Evento = value
        End Set
    End Property
    ''' <summary>
    ''' Private, so callers read the receipt number through nRec.
    ''' </summary>
    Private Property NumRecibo() As String
        Get
            Return _NumRecibo
        End Get
        Set(ByVal value As String)
            _NumRecibo = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _ChaveCCe, so the field name differs from the property name.
    ''' </summary>
    Public Property ChaveEvento() As String
        Get
            Return _ChaveCCe
        End Get
        Set(ByVal value As String)
            _ChaveCCe = value
        End Set
    End Property
    Public Property ChaveNFe() As String
        Get
            Return _ChaveNFe
        End Get
        Set(ByVal value As String)
            _ChaveNFe = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _DataRecibo.
    ''' </summary>
    Public Property DataConsulta() As String
        Get
            Return _DataRecibo
        End Get
        Set(ByVal value As String)
            _DataRecibo = value
        End Set
    End Property
    Private Property cSit() As String
        Get
            Return _cSit
        End Get
        Set(ByVal value As String)
            _cSit = value
        End Set
    End Property
    Public Property xObs() As String
        Get
            Return _xObs
        End Get
        Set(ByVal value As String)
            _xObs = value
        End Set
    End Property

    ''' <summary>
    ''' These last three fields use an x prefix instead of an underscore, so searching for an
    ''' underscored name such as _dhRegEvento finds nothing.
    ''' </summary>
    Public Property dhRegEvento() As String
        Get
            Return xdhRegEvento
        End Get
        Set(ByVal value As String)
            xdhRegEvento = value
        End Set
    End Property

    ''' <summary>
    ''' CNPJDest is stored as given, with no formatting or digit check.
    ''' </summary>
    Public Property CNPJDest() As String
        Get
            Return xCNPJDest
        End Get
        Set(ByVal value As String)
            xCNPJDest = value
        End Set
    End Property

    Public Property tMed() As String
        Get
            Return xtMed
        End Get
        Set(ByVal value As String)
            ' tMed is held as text, so a caller that wants a number must parse it and first handle
            ' Nothing or non-numeric content.
            xtMed = value
        End Set
    End Property
End Class
