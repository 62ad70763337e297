''' <summary>
''' Shows the price-list report limited to the product and family ranges chosen on
''' frm_rel_lista_preco, then closes that form; Button1 closes this viewer and reopens the filter
''' form inside frm_menu.
''' </summary>
Public Class frm_rel_lista_preco_mostra
    Private Sub frm_rel_lista_preco_mostra_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub frm_rel_lista_preco_mostra_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frm_rel_lista_preco_mostra_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' Quotes are doubled so the typed text stays inside each literal (O'Neil becomes O''Neil);
        ' all four bounds compare as text, so family "10" falls before "9".
        rpt_relacao_preco1.RecordSelectionFormula = "{produto1.descricao} >= '" & Replace(frm_rel_lista_preco.cmb_produto_inicial.Text, "'", "''") &
        "' and {produto1.descricao} <= '" & Replace(frm_rel_lista_preco.cmb_produto_final.Text, "'", "''") &
        "' and {produto1.id_familia} >= '" & Replace(frm_rel_lista_preco.txt_familia_inicial.Text, "'", "''") &
        "' and {produto1.id_familia} <= '" & Replace(frm_rel_lista_preco.txt_familia_final.Text, "'", "''") & "'"


        rpt_relatorio.ReportSource = rpt_relacao_preco1
        rpt_relatorio.Refresh()

        Me.WindowState = FormWindowState.Maximized
        frm_rel_lista_preco.Close()


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        frm_rel_lista_preco.MdiParent = frm_menu
        frm_rel_lista_preco.Show()
    End Sub
End Class
