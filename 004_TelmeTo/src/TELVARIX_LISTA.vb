' Owns three ArrayList instances created with the object, and each read-only property returns the
' same live list, so callers add and remove items directly but cannot replace any list.
Imports System.Collections
Friend Class TELVARIX_LISTA
    Private ecf As New ArrayList
    Private NFe As New ArrayList
    Private _obterXml As New ArrayList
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
