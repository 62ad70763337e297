''' <summary>
''' Shows the price-list report limited to products whose description lies between
''' frm_rel_lista_preco's start and end combo texts. Their id_familia must also lie between its two
''' family text boxes, compared as quoted text with single quotes doubled. Closing returns to
''' frm_rel_lista_preco inside frm_menu.
''' </summary>
Public Class frm_rel_lista_preco_familia_mostra
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        frm_rel_lista_preco.MdiParent = frm_menu
        frm_rel_lista_preco.Show()
    End Sub

    Private Sub frm_rel_lista_preco_familia_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rpt_relacao_preco_familia1.RecordSelectionFormula = "{produto1.descricao} >= '" & frm_rel_lista_preco.cmb_produto_inicial.Text.Replace("'", "''") & "' " & "and {produto1.descricao} <= '" & frm_rel_lista_preco.cmb_produto_final.Text.Replace("'", "''") & "' " & "and {produto1.id_familia} >= '" & frm_rel_lista_preco.txt_familia_inicial.Text.Replace("'", "''") & "' " & "and {produto1.id_familia} <= '" & frm_rel_lista_preco.txt_familia_final.Text.Replace("'", "''") & "'"
        rpt_relatorio.ReportSource = rpt_relacao_preco_familia1
        rpt_relatorio.Refresh()

    End Sub
End Class
