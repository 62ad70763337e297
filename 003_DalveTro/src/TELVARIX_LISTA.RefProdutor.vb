Imports System.Runtime.CompilerServices

' GALNEVO (006) builds its NF-e XML with these lists and the other Friend helpers of this library.
<Assembly: InternalsVisibleTo("GALNEVO")>

Partial Friend Class TELVARIX_LISTA
    Private _refProdutor As New ArrayList
    ''' <summary>Rural producer notes referenced (TELVARIX_REF_PRODUTOR items).</summary>
    Public ReadOnly Property RefProdutor() As ArrayList
        Get
            Return _refProdutor
        End Get
    End Property
End Class
