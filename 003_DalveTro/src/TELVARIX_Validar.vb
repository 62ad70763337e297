''' <summary>
''' Schema validation of the files sent. TELVARIX_Cancelamento makes one but calls nothing on it,
''' so it has no members.
''' </summary>
Public Class TELVARIX_Validar
End Class
