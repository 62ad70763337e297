Public Class frm_rel_contas_receber_4_mostra
    Private Sub frm_rel_contas_receber_4_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Summary by client: frm_rel_contas_receber_1.Efetuar_Pesquisa has just totalled, per
        ' client, the open ('Aberto') bills due in the date range, whatever the client and status
        ' boxes hold; the selection is that same one. Both dates are inclusive.
        rpt_contas_receber_11.RecordSelectionFormula = "{contas_receber1.status} = 'Aberto'" &
            " and {contas_receber1.data_vencimento} >= date(" & Format(frm_rel_contas_receber_1.dt_data_inicial.Value, "yyyy,MM,dd") &
            ") and {contas_receber1.data_vencimento} <= date(" & Format(frm_rel_contas_receber_1.dt_data_final.Value, "yyyy,MM,dd") & ")"

        relatorio.ReportSource = rpt_contas_receber_11
        relatorio.Refresh()
        Me.WindowState = FormWindowState.Maximized

        ' Closed only after the formula has read its dates.
        frm_rel_contas_receber_1.Close()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Reopens the filter screen inside the menu window.
        Close()
        frm_rel_contas_receber_1.MdiParent = frm_menu
        frm_rel_contas_receber_1.Show()

    End Sub
End Class
