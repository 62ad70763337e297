''' <summary>
''' Shows the payables report maximized, filtered by the supplier range, due-date range and status
''' picked on frm_rel_contas_pagar_1. On load it builds a Crystal Reports selection formula from
''' that form's controls, binds the report to the viewer, then closes the criteria form. The button
''' closes this window and reopens the criteria form inside frm_menu.
''' </summary>
Public Class frm_rel_contas_pagar_1_mostra

    Private Sub frm_rel_contas_pagar_1_mostra_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If frm_rel_contas_pagar_1.cmb_status.Text = "Todos" Then

            ' Quotes are doubled so a quote in a supplier name can't end the literal; both bounds
            ' are inclusive, and "yyyy,MM,dd" matches date()'s year, month, day arguments.
            Me.rpt_contas_pagar_11.RecordSelectionFormula = "{contas_pagar1.razao_social} >= '" & frm_rel_contas_pagar_1.cmb_fornecedor_inicial.Text.Replace("'", "''") & "'" &
                                                       " and {contas_pagar1.razao_social} <= '" & frm_rel_contas_pagar_1.cmb_fornecedor_final.Text.Replace("'", "''") & "'" &
                                                       " and {contas_pagar1.data_vencimento} >= date(" & Format(frm_rel_contas_pagar_1.dt_data_inicial.Value, "yyyy,MM,dd") & ")" &
                                                       " and {contas_pagar1.data_vencimento} <= date(" & Format(frm_rel_contas_pagar_1.dt_data_final.Value, "yyyy,MM,dd") & ")"


        Else
            If frm_rel_contas_pagar_1.cmb_status.Text <> "Todos" Then

                ' Same filters as above plus an exact status match.
                Me.rpt_contas_pagar_11.RecordSelectionFormula = "{contas_pagar1.razao_social} >= '" & frm_rel_contas_pagar_1.cmb_fornecedor_inicial.Text.Replace("'", "''") & "'" &
                                                       " and {contas_pagar1.razao_social} <= '" & frm_rel_contas_pagar_1.cmb_fornecedor_final.Text.Replace("'", "''") & "'" &
                                                       " and {contas_pagar1.status} = '" & frm_rel_contas_pagar_1.cmb_status.Text.Replace("'", "''") & "'" &
                                                       " and {contas_pagar1.data_vencimento} >= date(" & Format(frm_rel_contas_pagar_1.dt_data_inicial.Value, "yyyy,MM,dd") & ")" &
                                                       " and {contas_pagar1.data_vencimento} <= date(" & Format(frm_rel_contas_pagar_1.dt_data_final.Value, "yyyy,MM,dd") & ")"


            End If
        End If


        ' The formula is set before binding and refreshing, so the viewer loads rows already
        ' filtered.
        Me.relatorio.ReportSource = Me.rpt_contas_pagar_11
        Me.relatorio.Refresh()

        Me.WindowState = FormWindowState.Maximized
        ' Closed only after all its values were read above.
        frm_rel_contas_pagar_1.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()

        ' Needed again because the criteria form was closed on load.
        frm_rel_contas_pagar_1.MdiParent = frm_menu
        frm_rel_contas_pagar_1.Show()
    End Sub
End Class
