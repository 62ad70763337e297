' Shows the minimum-stock report in a Crystal Reports viewer, filtered by the product-description
' and family ranges entered on frm_rel_estoque_minimo_maximo. Load builds the filter, binds the
' report, maximizes and closes the criteria form; Button1 reopens it under frm_menu.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frm_rel_estoque_minimo_mostra

    Private Sub frm_rel_estoque_minimo_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Doubling each single quote keeps a typed apostrophe inside the quoted literal; all four
        ' bounds are compared as text and are inclusive.
        rpt_estoque_minimo1.RecordSelectionFormula = "{produto1.descricao} >= " & "'" & frm_rel_estoque_minimo_maximo.cmb_produto_inicial.Text.Replace("'", "''") & "'" & " and {produto1.descricao} <= " & "'" & frm_rel_estoque_minimo_maximo.cmb_produto_final.Text.Replace("'", "''") & "' and {produto1.id_familia} >= " & "'" & frm_rel_estoque_minimo_maximo.txt_familia_inicial.Text.Replace("'", "''") & "' and {produto1.id_familia} <= " & "'" & frm_rel_estoque_minimo_maximo.txt_familia_final.Text.Replace("'", "''") & "'"

        rpt_relatorio.ReportSource = rpt_estoque_minimo1
        rpt_relatorio.Refresh()
        Me.WindowState = FormWindowState.Maximized
        ' The criteria form closes only after its four texts have been copied into the formula.
        frm_rel_estoque_minimo_maximo.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        frm_rel_estoque_minimo_maximo.MdiParent = frm_menu
        frm_rel_estoque_minimo_maximo.Show()
    End Sub
End Class
