''' <summary>
''' Declares a class whose body defines no fields, methods or behavior.
''' </summary>
Public Class frm_cad_caixa_informa_produto

End Class
