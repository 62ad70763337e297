''' <summary>
''' Shows the receivables report filtered by the choices left on frm_rel_contas_receber_1. On load
''' it reads that form's customer, status and due-date ranges, then closes it. Button1 closes this
''' viewer and reopens the filter form under frm_menu.
''' </summary>
Public Class frm_rel_contas_receber_1_mostra
    Private Sub frm_rel_contas_receber_1_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If frm_rel_contas_receber_1.cmb_status.Text = "Todos" Then

            ' Single quotes are doubled so a name such as A'B stays inside its quoted literal.
            ' Dates are formatted as year, month and day separated by commas to fill date(y,m,d).
            rpt_contas_receber_11.RecordSelectionFormula = "{contas_receber1.razao_social} >= '" & Replace(frm_rel_contas_receber_1.cmb_fornecedor_inicial.Text, "'", "''") & "' and {contas_receber1.razao_social} <= '" & Replace(frm_rel_contas_receber_1.cmb_fornecedor_final.Text, "'", "''") & "' and {contas_receber1.data_vencimento} >= date(" & Format(frm_rel_contas_receber_1.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {contas_receber1.data_vencimento} <= date(" & Format(frm_rel_contas_receber_1.dt_data_final.Value, "yyyy,MM,dd") & ")"


        ElseIf frm_rel_contas_receber_1.cmb_status.Text <> "Todos" Then

            rpt_contas_receber_11.RecordSelectionFormula = "{contas_receber1.razao_social} >= '" & Replace(frm_rel_contas_receber_1.cmb_fornecedor_inicial.Text, "'", "''") & "' and {contas_receber1.razao_social} <= '" & Replace(frm_rel_contas_receber_1.cmb_fornecedor_final.Text, "'", "''") & "' and {contas_receber1.status} = '" & Replace(frm_rel_contas_receber_1.cmb_status.Text, "'", "''") & "' and {contas_receber1.data_vencimento} >= date(" & Format(frm_rel_contas_receber_1.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {contas_receber1.data_vencimento} <= date(" & Format(frm_rel_contas_receber_1.dt_data_final.Value, "yyyy,MM,dd") & ")"

        End If


        relatorio.ReportSource = rpt_contas_receber_11
        relatorio.Refresh()
        Me.WindowState = FormWindowState.Maximized

        ' The filter form is closed only after all its values have been copied into the formula.
        frm_rel_contas_receber_1.Close()


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Close()
        frm_rel_contas_receber_1.MdiParent = frm_menu
        frm_rel_contas_receber_1.Show()


    End Sub
End Class
