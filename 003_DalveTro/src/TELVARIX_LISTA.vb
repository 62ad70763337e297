''' <summary>
''' Keeps three ArrayList instances that are created empty in the constructor and returned by
''' read-only properties, so callers can add to or clear each list but cannot replace it with a
''' different instance.
''' </summary>
Friend Class TELVARIX_LISTA
    Private ecf As ArrayList
    Private NFe As ArrayList
    Private _obterXml As ArrayList
    Sub New()
        NFe = New ArrayList
        ecf = New ArrayList
        _obterXml = New ArrayList
    End Sub
    Public ReadOnly Property RefECF() As ArrayList
        Get
            Return ecf
        End Get
    End Property
    Public ReadOnly Property RefNFe() As ArrayList
        Get
            Return NFe
        End Get
    End Property
    Public ReadOnly Property ObterXml() As ArrayList
        Get
            Return _obterXml
        End Get
    End Property
End Class
