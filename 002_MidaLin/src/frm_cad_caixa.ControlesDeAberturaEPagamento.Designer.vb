Partial Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As Panel
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_abrir As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_usuario As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents pnl_controle As Panel
    Friend WithEvents dbg_mesas As DataGridView
    Friend WithEvents Panel4 As Panel
    Friend WithEvents txt_valor_ticket As TextBox
    Friend WithEvents txt_valor_cartao_credito As TextBox
    Friend WithEvents txt_valor_cartao_debito As TextBox
    Friend WithEvents txt_valor_cheque As TextBox
    Friend WithEvents txt_valor_dinheiro As TextBox
    Friend WithEvents txt_valor_desconto As TextBox
    Friend WithEvents txt_comanda As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dbg_itens As DataGridView
    Friend WithEvents lbl_hora As Label
    Friend WithEvents lbl_prox_caixa As Label
    Friend WithEvents bt_fechar_mesa As Button
    Friend WithEvents bt_fechar_caixa As Button
    Friend WithEvents bt_aferir As Button
    Friend WithEvents bt_sangria As Button
    Friend WithEvents bt_entrada_avulsa As Button
    Friend WithEvents bt_imprimir_conta As Button
    Friend WithEvents bt_pagamento_parcial As Button
    Friend WithEvents bt_cancelar_item As Button
    Friend WithEvents bt_juncao_mesa As Button
End Class
