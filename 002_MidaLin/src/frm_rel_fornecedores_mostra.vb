''' <summary>
''' Displays the supplier report filtered by the range chosen on frm_rel_fornecedores, then closes
''' that form; the button reopens it inside frm_menu.
''' </summary>
Public Class frm_rel_fornecedores_mostra
    Private Sub frm_rel_fornecedores_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Keeps suppliers whose name lies between the two combo texts, inclusive, for the current
        ' company; quotes are doubled so names containing apostrophes stay inside the literal.
        rpt_rel_fornecedores1.RecordSelectionFormula = "{fornecedor1.razao_social} >= " & "'" & frm_rel_fornecedores.cmb_fornecedor_inicial.Text.Replace("'", "''") & "' and {fornecedor1.razao_social} <= " & "'" & frm_rel_fornecedores.cmb_fornecedor_final.Text.Replace("'", "''") & "'" & " and {empresa1.id_empresa} = '" & vID_Empresa & "'"
        relatorio.ReportSource = rpt_rel_fornecedores1
        relatorio.Refresh()
        Me.WindowState = FormWindowState.Maximized
        ' Closed only after its combo texts were read above.
        frm_rel_fornecedores.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        frm_rel_fornecedores.MdiParent = frm_menu
        frm_rel_fornecedores.Show()
    End Sub
End Class
