' Shows the client report limited to the name range chosen on frm_rel_clientes and closes that
' form; the exit button reopens it.
#Region "IMPORTAÇÕES"

Imports CrystalDecisions.CrystalReports.Engine

#End Region

Public Class frm_rel_clientes_mostra

#Region "LOAD"

    Private Sub frm_rel_clientes_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Quotes are doubled to keep names inside the literal; both bounds are inclusive.
        rpt_clientes2.RecordSelectionFormula() = "{cliente1.razao_social} >= " & "'" & frm_rel_clientes.cmb_fornecedor_inicial.Text.Replace("'", "''") & "'" & " and " & "{cliente1.razao_social} <= " & "'" & frm_rel_clientes.cmb_fornecedor_final.Text.Replace("'", "''") & "'"

        relatorio.Refresh()

        Me.WindowState = FormWindowState.Maximized

        frm_rel_clientes.Close()

    End Sub

#End Region

#Region "BOTÃO SAIR"

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()

        frm_rel_clientes.MdiParent = frm_menu
        frm_rel_clientes.Show()

    End Sub

#End Region

End Class
