''' <summary>
''' Shows the inbound invoice report limited to the launch-date range and supplier-name range read
''' from frm_pesq_nf_entrada's controls, then maximizes the window; Button1 closes it.
''' </summary>
Public Class frm_pesq_nf_entrada_produto_mostra

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_nf_entrada_produto_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Dates are formatted "yyyy,MM,dd" so date() gets year, month and day as separate numbers,
        ' and doubled single quotes keep an apostrophe inside the quoted name.
        rel_nf_entrada1.RecordSelectionFormula = "{nf_compra_a1.data_lancamento} >= date(" & Format$(frm_pesq_nf_entrada.dt_data_inicial.Value, "yyyy,MM,dd") & ") " & _
                                                "and {nf_compra_a1.data_lancamento} <= date(" & Format$(frm_pesq_nf_entrada.dt_data_final.Value, "yyyy,MM,dd") & ") " & _
                                                "And {nf_compra_a1.razao_social} >= '" & frm_pesq_nf_entrada.cmb_fornecedor_inicial.Text.Replace("'", "''") & _
                                                "' and {nf_compra_a1.razao_social} <= '" & frm_pesq_nf_entrada.cmb_fornecedor_final.Text.Replace("'", "''") & "'"

        rpt_relatorio.ReportSource = rel_nf_entrada1
        rpt_relatorio.Refresh

        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
