''' <summary>
''' Lets the user look up customers whose company name starts with the typed text, fills the grid
''' with their phones, district and credit, and totals that credit in a label.
''' Carregar_Grid_Pesquisa is the single search routine; it runs on load, on Enter, on the search
''' button and whenever the search box loses focus. Double-clicking a row hands the customer id back
''' through shared variables, either to the cashier form when vOnde_Vou asks for it or to the
''' customer register form otherwise.
''' </summary>
Public Class frm_pesq_cliente
    Private Sub frm_pesq_cliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_pesq_cliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Header colours only take effect with visual styles off; otherwise the system theme draws
        ' the headers and ignores these settings.
        dbg_pesquisa.EnableHeadersVisualStyles = False
        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(5).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(6).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Carregar_Grid_Pesquisa()

    End Sub
    Private Sub Carregar_Grid_Pesquisa()

        ' With an empty box nothing runs, so the grid and the credit total keep whatever they last
        ' showed.
        If txt_pesquisa.Text <> "" Then

            lbl_credito_atual.Text = "0,00"
            dbg_pesquisa.Rows.Clear()

            Dim r As DataGridViewRow

            TB = New ADODB.Recordset

            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Quotes and backslashes in the input are doubled, and the wildcard goes only at the
            ' end, so this is a prefix match: D'Ávila becomes 'D''Ávila%'. The client-side cursor
            ' gives a real RecordCount.
            TB.Open("Select * from cliente where razao_social like  '" & txt_pesquisa.Text.Replace("\", "\\").Replace("'", "''") & "%' order by razao_social", conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF
                    r = New DataGridViewRow
                    ' From here to the end of the method, a failing statement is skipped and the
                    ' next one runs, so the loop keeps going past a bad field.
                    On Error Resume Next
                    r.CreateCells(dbg_pesquisa)
                    r.Cells(0).Value = TB.Fields("id_cliente").Value
                    r.Cells(1).Value = TB.Fields("razao_social").Value
                    r.Cells(2).Value = TB.Fields("telefone_1").Value
                    r.Cells(3).Value = TB.Fields("telefone_2").Value
                    r.Cells(4).Value = TB.Fields("celular").Value
                    r.Cells(5).Value = TB.Fields("bairro").Value
                    r.Cells(6).Value = Format(TB.Fields("valor_credito").Value, "#0.00")
                    ' The total is rebuilt from the label's own text each row: "10,00" plus a
                    ' credit of 2,5 gives "12,50" when the culture uses a comma decimal separator.
                    lbl_credito_atual.Text = Format(CDbl(lbl_credito_atual.Text) + CDbl(TB.Fields("valor_credito").Value), "#0.00")
                    dbg_pesquisa.Rows.Add(r)

                    TB.MoveNext()
                End While
            End If
            TB.Close()

        End If

    End Sub
    ''' <summary>
    ''' Pressing Enter moves focus away with TAB, so this can run the search a second time.
    ''' </summary>
    Private Sub txt_pesquisa_LostFocus(sender As Object, e As EventArgs) Handles txt_pesquisa.LostFocus

        Carregar_Grid_Pesquisa()

    End Sub
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub dbg_pesquisa_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellDoubleClick
        If dbg_pesquisa.CurrentRow Is Nothing Then Exit Sub
        If vOnde_Vou = "frm_cad_caixa" Then
            ' The cashier's request is answered once; the customer form's own search comes back to it.
            vOnde_Vou = ""
            ' The chosen id goes to the cashier's credit-customer variable, and focus returns to
            ' that form's close-table button.
            vPesquisa_Cliente_Fiado = CStr(dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value)
            frm_cad_caixa.bt_fechar_mesa.Focus()
            Me.Close()
        Else
            vPesquisa = CStr(dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value)
            ' The id is stored in vPesquisa and written into the customer form's id box before
            ' focus moves there.
            frm_cad_cliente.txt_id_cliente.Text = vPesquisa
            frm_cad_cliente.txt_id_cliente.Focus()
            Me.Close()
        End If
    End Sub

    Private Sub txt_pesquisa_TextChanged(sender As Object, e As EventArgs) Handles txt_pesquisa.TextChanged

    End Sub

    Private Sub txt_pesquisa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_pesquisa.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then
            ' Marking the key handled stops Enter from reaching the text box.
            e.Handled = True
            Carregar_Grid_Pesquisa()
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_pesquisar_cliente_Click(sender As Object, e As EventArgs) Handles bt_pesquisar_cliente.Click
        Carregar_Grid_Pesquisa()
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub
End Class
