''' <summary>
''' Shows the stock report filtered by the product and family ranges on
''' frm_rel_estoque_minimo_maximo. It closes that form after loading, and Button1 reopens it under
''' frm_menu.
''' </summary>
Public Class frm_rel_estoque_maximo_mostra


    Private Sub frm_rel_estoque_maximo_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Both ranges are inclusive at each end. Embedded single quotes are doubled to keep each
        ' value inside its quoted literal.
        rpt_estoque_maximo1.RecordSelectionFormula = "{produto1.descricao} >= '" & Replace(frm_rel_estoque_minimo_maximo.cmb_produto_inicial.Text, "'", "''") & "' and {produto1.descricao} <= '" & Replace(frm_rel_estoque_minimo_maximo.cmb_produto_final.Text, "'", "''") & "' and {produto1.id_familia} >= '" & Replace(frm_rel_estoque_minimo_maximo.txt_familia_inicial.Text, "'", "''") & "' and {produto1.id_familia} <= '" & Replace(frm_rel_estoque_minimo_maximo.txt_familia_final.Text, "'", "''") & "'"

        rpt_relatorio.ReportSource = rpt_estoque_maximo1
        rpt_relatorio.Refresh()
        Me.WindowState = FormWindowState.Maximized

        ' Closing must follow building the formula, which reads this form's controls.
        frm_rel_estoque_minimo_maximo.Close()


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Close()
        frm_rel_estoque_minimo_maximo.MdiParent = frm_menu
        frm_rel_estoque_minimo_maximo.Show()


    End Sub
End Class
