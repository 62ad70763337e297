Public Class frm_rel_lista_estoque_mostra

    Private Sub frm_rel_lista_estoque_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The same ranges the thermal print of frm_rel_lista_estoque reads from produto: both bounds
        ' inclusive, family codes compared as six-digit text, apostrophes doubled so each value stays
        ' inside its literal.
        rpt_lista_estoque1.RecordSelectionFormula = "{produto1.descricao} >= '" & Replace(frm_rel_lista_estoque.cmb_produto_inicial.Text, "'", "''") &
        "' and {produto1.descricao} <= '" & Replace(frm_rel_lista_estoque.cmb_produto_final.Text, "'", "''") &
        "' and {produto1.id_familia} >= '" & Replace(frm_rel_lista_estoque.txt_familia_inicial.Text, "'", "''") &
        "' and {produto1.id_familia} <= '" & Replace(frm_rel_lista_estoque.txt_familia_final.Text, "'", "''") & "'"

        ' As in the thermal print, only products with stock above zero when the box is checked.
        If frm_rel_lista_estoque.chk_estoque_maior_que_zero.Checked = True Then
            rpt_lista_estoque1.RecordSelectionFormula = rpt_lista_estoque1.RecordSelectionFormula & " and {produto1.quantidade_estoque} > 0"
        End If

        rpt_relatorio.ReportSource = rpt_lista_estoque1
        rpt_relatorio.Refresh()

        Me.WindowState = FormWindowState.Maximized
        ' Closed only after its fields are read above.
        frm_rel_lista_estoque.Close()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        frm_rel_lista_estoque.MdiParent = frm_menu
        frm_rel_lista_estoque.Show()
    End Sub
End Class
