''' <summary>
''' Shows a report limited to the id_caixa range typed on frm_pesq_apuracao_caixa, with quotes
''' doubled so the text stays inside the formula literals; it reads those boxes before closing that
''' form, then maximizes.
''' </summary>
Public Class frm_rel_apuracao_caixa_mostra

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_apuracao_caixa_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.rpt_apuracao_caixa3.RecordSelectionFormula = "{caixa_af1.id_caixa} >= '" & frm_pesq_apuracao_caixa.txt_caixa_inicial.Text.Replace("'", "''") & "' and {caixa_af1.id_caixa} <= '" & frm_pesq_apuracao_caixa.txt_caixa_final.Text.Replace("'", "''") & "'"
        Me.rpt_relatorio.ReportSource = Me.rpt_apuracao_caixa3
        Me.rpt_relatorio.Refresh()
        Me.WindowState = FormWindowState.Maximized
        frm_pesq_apuracao_caixa.Close()
    End Sub
End Class
