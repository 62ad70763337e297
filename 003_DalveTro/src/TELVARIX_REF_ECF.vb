Imports System.Xml.XPath

''' <summary>
''' Plain holder. MODELO reads and writes _MOD, and no value is checked.
''' </summary>
Public Class TELVARIX_REF_ECF
    ''' <summary>
    ''' None of these three fields has an initializer, so each property returns Nothing until it is
    ''' set, and code that concatenates or trims the value must allow for that.
    ''' </summary>
    Private _MOD As String
    Private _Numero_ECF As String
    Private _Numero_COO As String
    Public Property MODELO() As String
        Get
            Return _MOD
        End Get
        Set(ByVal value As String)
            _MOD = value
        End Set
    End Property
    ''' <summary>
    ''' Numero_ECF and Numero_COO are kept as strings, so any leading zeros in the values survive
    ''' unchanged.
    ''' </summary>
    Public Property Numero_ECF() As String
        Get
            Return _Numero_ECF
        End Get
        Set(ByVal value As String)
            _Numero_ECF = value
        End Set
    End Property
    Public Property Numero_COO() As String
        Get
            Return _Numero_COO
        End Get
        Set(ByVal value As String)
            _Numero_COO = value
        End Set
    End Property
End Class
