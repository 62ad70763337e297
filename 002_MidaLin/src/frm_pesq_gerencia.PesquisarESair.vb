Partial Public Class frm_pesq_gerencia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refaz o painel para o período escolhido em dt_data_inicial/dt_data_final: as mesmas rotinas
    ''' Gerar_* que a abertura da tela chama, sem voltar as datas para hoje, e as vendas por dia da aba
    ''' "Vendas por dia", que só esta pesquisa preenche. As grades de estoque e de contas a pagar
    ''' recebem linhas a cada Gerar_*, por isso são esvaziadas antes.
    ''' </summary>
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        dbg_pesquisa.Rows.Clear()
        dbg_contas_pagar.Rows.Clear()
        Gerar_Rotina_Mesa()
        Gerar_Apuracao_Periodo()
        Gerar_Contas_A_Pagar()
        Gerar_Turnos()
        Gerar_Qtde_Mesas()
        Gerar_Cupom_Emitido()
        Gerar_Quantidade_Produtos_Vendidos()
        Gerar_Valor_Receber()
        Gerar_Valor_Pagar()
        Gerar_Movimento_Despesa()
        Gerar_Valor_Recebido()
        Gerar_Estoque()
        Gerar_Vendas_Por_Dia()
        lbl_valor_realizado.Text = Format(CDbl(lbl_valor_recebido.Text) - CDbl(lbl_valor_despesas.Text), "#0.00")
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

End Class
