''' <summary>
''' Holds the fields of a status reply as plain strings, exposed to COM through the ComClass
''' attribute, and each property only reads or writes its backing field, with no checks or
''' conversion.
''' </summary>
<ComClass()> _
Public Class TELVARIX_RETORNOSTATUS

#Region "Declaração das Variaveis - TELVARIX_RETORNORETSTATUS"

    Private _tMed As String
    Private _cUF As String
    Private _ID As String
    Private _tpAmb As String
    Private _verAplic As String
    ''' <summary>
    ''' Only cStat, dhRecbto and xMotivo start as empty strings, while tMed, cUF, ID, tpAmb and
    ''' verAplic stay Nothing until set, so code reading an unset value must allow for both.
    ''' </summary>
    Private _cStat As String = ""
    Private _dhRecbto As String = ""
    Private _xMotivo As String = ""

#End Region

#Region "Declaração de Propriedades - TELVARIX_RETORNORETSTATUS"

    ''' <summary>
    ''' Kept as text like every other field here, so any numeric use needs the caller to parse it,
    ''' and an unset value is Nothing.
    ''' </summary>
    Public Property tMed() As String
        Get
            tMed = _tMed
        End Get
        Set(ByVal value As String)
            _tMed = value
        End Set
    End Property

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
    ''' Stored without trimming or validation, so a comparison against a code sees exactly the text
    ''' that was set.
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

#End Region

End Class
