''' <summary>
''' Plain holder for three string values, nDup, dVenc and vDup, each stored and returned exactly as
''' assigned, with no parsing, formatting or validation; an unset property returns Nothing.
''' </summary>
Public Class Duplicata_2

    Private _nDup As String
    Private _dVenc As String
    Private _vDup As String
    Public Property nDup() As String
        Get
            Return _nDup
        End Get
        Set(ByVal value As String)
            _nDup = value
        End Set
    End Property
    Public Property dVenc() As String
        Get
            Return _dVenc
        End Get
        Set(ByVal value As String)
            _dVenc = value
        End Set
    End Property
    Public Property vDup() As String
        Get
            Return _vDup
        End Get
        Set(ByVal value As String)
            _vDup = value
        End Set
    End Property
End Class
