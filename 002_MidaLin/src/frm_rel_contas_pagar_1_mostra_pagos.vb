''' <summary>
''' Shows the paid payables report filtered by supplier name range, status and payment date range,
''' all read from frm_rel_contas_pagar_1. It then maximizes itself and closes that filter form, so
''' the formula is built while those values can still be read. Quotes are doubled and dates become
''' Crystal date(yyyy,MM,dd). Button1 closes this viewer and reopens the filter form inside
''' frm_menu.
''' </summary>
Public Class frm_rel_contas_pagar_1_mostra_pagos


    Private Sub frm_rel_contas_pagar_1_mostra_pagos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        rpt_contas_pagar_titulos_pagos1.RecordSelectionFormula = "{contas_pagar1.razao_social} >= '" & Replace(frm_rel_contas_pagar_1.cmb_fornecedor_inicial.Text, "'", "''") _
            & "' and {contas_pagar1.razao_social} <= '" & Replace(frm_rel_contas_pagar_1.cmb_fornecedor_final.Text, "'", "''") _
            & "' and {contas_pagar1.status} = '" & Replace(frm_rel_contas_pagar_1.cmb_status.Text, "'", "''") _
            & "' and {contas_pagar1.data_pagamento} >= date(" & Format(frm_rel_contas_pagar_1.dt_data_inicial.Value, "yyyy,MM,dd") _
            & ") and {contas_pagar1.data_pagamento} <= date(" & Format(frm_rel_contas_pagar_1.dt_data_final.Value, "yyyy,MM,dd") & ")"


        cry_relatorio.ReportSource = rpt_contas_pagar_titulos_pagos1

        cry_relatorio.Refresh()

        WindowState = FormWindowState.Maximized

        frm_rel_contas_pagar_1.Close()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        frm_rel_contas_pagar_1.MdiParent = frm_menu
        frm_rel_contas_pagar_1.Show()
    End Sub
End Class
