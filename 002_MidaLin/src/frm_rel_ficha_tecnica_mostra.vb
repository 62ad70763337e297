''' <summary>
''' Filters the technical-sheet report to product descriptions between the two combo-box texts of
''' frm_rel_ficha_tecnica. Single quotes are doubled so the texts stay inside the formula's string
''' literals. The report is then shown maximized and the selection form is closed.
''' </summary>
Public Class frm_rel_ficha_tecnica_mostra
    Private Sub frm_rel_ficha_tecnica_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rpt_ficha_tecnica1.RecordSelectionFormula = "{produto1.descricao} >= '" & frm_rel_ficha_tecnica.cmb_produto_inicial.Text.Replace("'", "''") & "' " & " and {produto1.descricao} <= '" & frm_rel_ficha_tecnica.cmb_produto_final.Text.Replace("'", "''") & "'"
        rpt_relatorio.ReportSource = rpt_ficha_tecnica1
        rpt_relatorio.Refresh()
        Me.WindowState = FormWindowState.Maximized
        frm_rel_ficha_tecnica.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
