Imports System.Xml.XPath


''' <summary>
''' Plain holder. Values are stored exactly as set, and ChaveAcesso is neither built from nor
''' checked against the other parts.
''' </summary>
Public Class TELVARIX_REF_NFE
    ''' <summary>
    ''' None of these seven fields has an initializer, so each property returns Nothing until it is
    ''' set. Setting only ChaveAcesso leaves the other six parts as Nothing.
    ''' </summary>
    Private sChaveAcesso As String
    Private _cUF As String
    Private _AAMM As String
    Private _CNPJ As String
    Private _mod As String
    Private _serie As String
    Private _nNF As String

    Public Property ChaveAcesso() As String
        Get
            Return sChaveAcesso
        End Get
        Set(ByVal value As String)
            sChaveAcesso = value
        End Set
    End Property
    Public Property cUF() As String
        Get
            Return _cUF
        End Get
        Set(ByVal value As String)
            _cUF = value
        End Set
    End Property
    ''' <summary>
    ''' AAMM is stored as given, with no length or digit check, so a caller that needs fixed-width
    ''' parts must pad or validate them itself.
    ''' </summary>
    Public Property AAMM() As String
        Get
            Return _AAMM
        End Get
        Set(ByVal value As String)
            _AAMM = value
        End Set
    End Property
    Public Property CNPJ() As String
        Get
            Return _CNPJ
        End Get
        Set(ByVal value As String)
            _CNPJ = value
        End Set
    End Property
    ''' <summary>
    ''' The brackets let the Visual Basic keyword mod serve as the property name. The backing field
    ''' _mod differs from it only by the underscore.
    ''' </summary>
    Public Property [mod]() As String
        Get
            Return _mod
        End Get
        Set(ByVal value As String)
            _mod = value
        End Set
    End Property
    Public Property serie() As String
        Get
            Return _serie
        End Get
        Set(ByVal value As String)
            _serie = value
        End Set
    End Property
    ''' <summary>
    ''' nNF and serie are strings, so numeric text keeps its leading zeros and is not range-checked.
    ''' </summary>
    Public Property nNF() As String
        Get
            Return _nNF
        End Get
        Set(ByVal value As String)
            _nNF = value
        End Set
    End Property
End Class
