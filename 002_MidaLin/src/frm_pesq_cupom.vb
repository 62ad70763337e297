''' <summary>
''' Lists the cupom_fiscal rows whose date falls between two picked dates in a five-column grid,
''' showing a running total of their values and a row count. A search runs from the search button or
''' F4, and Escape or the exit button closes the form. Each search reuses the shared TB recordset
''' over the shared Conexao connection. A further button opens the issued-receipt report form as a
''' child of frm_menu and then closes this form.
''' </summary>
Public Class frm_pesq_cupom
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_cupom_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Pesquisa_Cupom()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_cupom_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Turning off visual header styles lets the SteelBlue/White header colours set below take
        ' effect.
        dbg_cupom.EnableHeadersVisualStyles = False
        dbg_cupom.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cupom.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_cupom.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cupom.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_cupom.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cupom.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_cupom.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cupom.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_cupom.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cupom.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_cupom.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
    End Sub
    Private Sub Pesquisa_Cupom()
        ' Totals and grid are reset first so repeated searches do not add onto earlier results.
        lbl_valor_acumulado.Text = "0,00"
        lbl_quantidade.Text = "0"
        dbg_cupom.Rows.Clear()
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Both date bounds are inclusive, and the client-side cursor gives a usable
            ' RecordCount for the check below.
            .Open("Select * from cupom_fiscal where data >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then
                .MoveFirst()
                While Not TB.EOF
                    Dim x As New DataGridViewRow
                    x.CreateCells(dbg_cupom)
                    x.Cells(0).Value = .Fields("codigo_cupom").Value
                    x.Cells(1).Value = Format(.Fields("data").Value, "dd/MM/yyyy")
                    x.Cells(2).Value = Format(.Fields("valor").Value, "#0.00")
                    x.Cells(3).Value = .Fields("cpf").Value
                    x.Cells(4).Value = .Fields("caminho").Value
                    dbg_cupom.Rows.Add(x)
                    ' The label text is the accumulator: it is read back with CDbl and the row's
                    ' valor is added, so values 10 and 2.5 end as 12.50 in the current culture's
                    ' format.
                    lbl_valor_acumulado.Text = Format(CDbl(lbl_valor_acumulado.Text) + .Fields("valor").Value, "#0.00")
                    lbl_quantidade.Text = CInt(lbl_quantidade.Text) + 1
                    .MoveNext()
                End While
            End If
            .Close()
        End With
    End Sub
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Pesquisa_Cupom()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The report opens inside the frm_menu MDI container before this search form closes.
        frm_rel_cupom_fiscal_emitido_mostra.MdiParent = frm_menu
        frm_rel_cupom_fiscal_emitido_mostra.Show()
        Me.Close()
    End Sub
End Class
