''' <summary>
''' Displays the sold-products report filtered by the dates and product descriptions chosen on the
''' selection form, then closes that form. Its button goes back to the selection form for a new
''' search.
''' </summary>
Public Class frm_rel_produtos_vendidos_mostra

    Private Sub frm_rel_produtos_vendidos_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Dates and descriptions are both inclusive ranges, compared alphabetically. The
        ' "yyyy,MM,dd" format yields the three comma-separated numbers that date() takes. Doubling
        ' quotes turns D'Água into D''Água, so the quote does not end the string literal.
        rpt_produtos_vendidos1.RecordSelectionFormula = "{comanda_b1.data_emissao} >= date(" & Format(frm_rel_produtos_vendidos.dt_data_inicial.Value, "yyyy,MM,dd") _
                                                   & ") and {comanda_b1.data_emissao} <= date(" & Format(frm_rel_produtos_vendidos.dt_data_final.Value, "yyyy,MM,dd") & ") and {comanda_b1.descricao_produto} >= '" _
                                                   & Replace(frm_rel_produtos_vendidos.cmb_produto_inicial.Text, "'", "''") & "' " & " and {comanda_b1.descricao_produto} <= '" & Replace(frm_rel_produtos_vendidos.cmb_produto_final.Text, "'", "''") & "'"

        rpt_relatorio.ReportSource = rpt_produtos_vendidos1
        rpt_relatorio.Refresh()
        Me.WindowState = FormWindowState.Maximized
        frm_rel_produtos_vendidos.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The selection form is shown again as a child of frm_menu so a new range can be chosen.
        Me.Close()

        frm_rel_produtos_vendidos.MdiParent = frm_menu
        frm_rel_produtos_vendidos.Show()
    End Sub
End Class
