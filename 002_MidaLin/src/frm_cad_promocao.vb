''' <summary>
''' Form class that binds the Click events of four buttons to handlers through Handles clauses;
''' every handler body is empty, so a click runs no code.
''' </summary>
Public Class frm_cad_promocao

    ''' <summary>
    ''' No Handles clause, so this declaration binds it to no event.
    ''' </summary>
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
    End Sub

End Class
