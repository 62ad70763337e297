''' <summary>
''' Lets the user search incoming purchase invoices by an entry-date range and a supplier-name
''' range, then lists the matching invoice headers in a grid with a running total. The load handler
''' fills both supplier combos, and the search handler turns the pickers and combos into query
''' parameters. Each query reuses the recordset variable TB on the connection Conexao.
''' Double-clicking a row passes the invoice number and supplier id through vPesquisa and vPesquisa1
''' to the product-detail form, which then runs its own search.
''' </summary>
Public Class frm_pesq_nf_entrada

    Private Sub frm_pesq_nf_entrada_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray


        Carregar_Fornecedores()

    End Sub

    ''' <summary>
    ''' Adds every supplier name in alphabetical order to both combos, so the start and end of the
    ''' range come from the same sorted list.
    ''' </summary>
    Private Sub Carregar_Fornecedores()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_fornecedor_inicial.Items.Add(TB.Fields("razao_social").Value)
                cmb_fornecedor_final.Items.Add(TB.Fields("razao_social").Value)
            TB.MoveNext()
            Loop

        End If
    End Sub

    ''' <summary>
    ''' Hides the grid and gives header cells of columns 0 to 5 white text on steel blue. Turning
    ''' off EnableHeadersVisualStyles first is what lets these colours show.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        dbg_pesquisa.Visible = False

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

        dbg_pesquisa.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue

        dbg_pesquisa.Columns(5).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        dbg_pesquisa.Rows.Clear()
        ' Reset so the label never shows an earlier result while the new query runs.
        lbl_total.Text = "0,00'"

        Dim total As Double

        dbg_pesquisa.Visible = True

        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        ' The four placeholders are filled by position, in the order the parameters are appended
        ' below. Both ranges are inclusive, and supplier names are compared as text.
        Cmd.CommandText = "Select * from nf_compra_a where data_lancamento >= ? and data_lancamento <= ? and razao_social >= ? and razao_social <= ?"
        ' Dates are sent as ten-character yyyy-MM-dd strings, so the bounds compare in the same
        ' order as the calendar dates.
        Cmd.Parameters.Append(Cmd.CreateParameter("data_inicial", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(dt_data_inicial.Value, "yyyy-MM-dd")))
        Cmd.Parameters.Append(Cmd.CreateParameter("data_final", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(dt_data_final.Value, "yyyy-MM-dd")))
        ' The parameter size is the text length but at least 1. An empty combo still gets size 1,
        ' with an empty value.
        Cmd.Parameters.Append(Cmd.CreateParameter("fornecedor_inicial", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_fornecedor_inicial.Text)), cmb_fornecedor_inicial.Text))
        Cmd.Parameters.Append(Cmd.CreateParameter("fornecedor_final", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_fornecedor_final.Text)), cmb_fornecedor_final.Text))

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF

                ' From here, a failing field read or format moves on to the next statement, so a
                ' row can still be added with some cells left blank.
                On Error Resume Next

                Dim LINHA As DataGridViewRow = New DataGridViewRow

                LINHA.CreateCells(dbg_pesquisa)

                LINHA.Cells(0).Value = Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy")
                LINHA.Cells(1).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                LINHA.Cells(2).Value = TB.Fields("numero_nf").Value
                LINHA.Cells(3).Value = TB.Fields("id_fornecedor").Value
                LINHA.Cells(4).Value = TB.Fields("razao_social").Value
                ' For example, a value of 1234.5 is shown as 1234.50. The comma or point follows
                ' the current culture.
                LINHA.Cells(5).Value = Format(TB.Fields("valor_total_nota").Value, "#0.00")

                ' Adds the raw field value rather than the formatted text, so rounding for display
                ' does not change the sum.
                total = total + TB.Fields("valor_total_nota").Value

                dbg_pesquisa.Rows.Add(LINHA)

                TB.MoveNext()
            Loop


        End If
        TB.Close()
        lbl_total.Text = Format(total, "#0.00")

    End Sub

    Private Sub dt_data_final_ValueChanged(sender As Object, e As EventArgs) Handles dt_data_final.ValueChanged

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub

    Private Sub dbg_pesquisa_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellDoubleClick

        ' Column 2 holds numero_nf and column 3 holds id_fornecedor. The product form reads these
        ' two shared variables.
        vPesquisa = dbg_pesquisa.Item(2, dbg_pesquisa.CurrentRow.Index).Value
        vPesquisa1 = dbg_pesquisa.Item(3, dbg_pesquisa.CurrentRow.Index).Value

        ' Show comes before the search call, so the form is loaded when its rows are filled.
        frm_pesq_nf_entrada_produto.Show()
        frm_pesq_nf_entrada_produto.Pesquisar_Produtos_Nota()

    End Sub

    Private Sub bt_imprimir_Click(sender As Object, e As EventArgs) Handles bt_imprimir.Click
        ' Opens the display form as a child window inside frm_menu.
        frm_pesq_nf_entrada_produto_mostra.MdiParent = frm_menu
        frm_pesq_nf_entrada_produto_mostra.Show()
    End Sub
End Class
