' Displays the issued fiscal coupon Crystal report in a maximized window, filtered to the date
' range taken from the pickers on frm_pesq_cupom; Button1 closes it.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frm_rel_cupom_fiscal_emitido_mostra

    Private Sub frm_rel_cupom_fiscal_emitido_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Format builds Crystal's date(yyyy,MM,dd) literals, and both bounds are inclusive; the
        ' formula is set before ReportSource and Refresh so the viewer loads filtered rows.
        rpt_cupom_fiscal_emitido1.RecordSelectionFormula = "{cupom_fiscal1.data} >= date(" & Format(frm_pesq_cupom.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {cupom_fiscal1.data} <= date(" & Format(frm_pesq_cupom.dt_data_final.Value, "yyyy,MM,dd") & ")"
        rpt_relatorio.ReportSource = rpt_cupom_fiscal_emitido1

        rpt_relatorio.Refresh()
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
