''' <summary>
''' Shows the time-card report for the date range and user id read from the frm_cad_cartao_ponto
''' form, which must still hold those values when this form loads. Dates become Crystal
''' date(yyyy,MM,dd) literals, and single quotes in the id are doubled so the string literal stays
''' intact.
''' </summary>
Public Class frm_rel_cartao_ponto_mostra

    Private Sub frm_rel_cartao_ponto_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        rpt_cartao_ponto1.RecordSelectionFormula = "{cartaoponto1.data} >= date(" & Format(frm_cad_cartao_ponto.dt_data_inicial.Value, "yyyy,MM,dd") _
            & ") and {cartaoponto1.data} <= date(" & Format(frm_cad_cartao_ponto.dt_data_final.Value, "yyyy,MM,dd") & ")" _
            & " and {cartaoponto1.id_usuario} = '" & Replace(frm_cad_cartao_ponto.txt_id_usuario.Text, "'", "''") _
            & "' AND {usuario1.id_usuario} = '" & Replace(frm_cad_cartao_ponto.txt_id_usuario.Text, "'", "''") & "'"

        cry_relatorio.ReportSource = rpt_cartao_ponto1
        cry_relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()

    End Sub
End Class
