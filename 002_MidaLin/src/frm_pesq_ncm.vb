Imports ADODB

Public Class frm_pesq_ncm

    ' Search of the registered NCM codes (tbl_ncm); a double click puts the code in the product form.

    Private Sub frm_pesq_ncm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then Me.Close()

    End Sub

    Private Sub frm_pesq_ncm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Without this line the header colours set below are ignored; columns 0 and 1 must already
        ' exist in the grid.
        Me.dbg_pesq_ncm.EnableHeadersVisualStyles = False
        Me.dbg_pesq_ncm.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesq_ncm.Columns(0).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesq_ncm.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesq_ncm.Columns(1).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesq_ncm.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' The search box is still empty here, so the filter becomes "%%" and every NCM is listed.
        Carregar_Grid_Pesquisa()
        txt_pesquisa.Focus()

    End Sub

    ''' <summary>
    ''' Lists the NCMs whose code or description holds the typed text; empty text lists them all.
    ''' </summary>
    Private Sub Carregar_Grid_Pesquisa()

        ' The grid is cleared first so that each search replaces the earlier rows instead of
        ' adding to them.
        dbg_pesq_ncm.Rows.Clear()

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        Dim cmd As New Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from tbl_ncm where ncm like ? or descricao like ? order by descricao"
        ' The typed text is wrapped in % so it can match anywhere in the value, and the same
        ' filter is sent for both placeholders. For example, typing 84 gives "%84%", with a
        ' parameter size of 4.
        Dim vFiltro As String = "%" & Me.txt_pesquisa.Text & "%"
        cmd.Parameters.Append(cmd.CreateParameter("ncm", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(vFiltro), vFiltro))
        cmd.Parameters.Append(cmd.CreateParameter("descricao", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(vFiltro), vFiltro))
        TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            Do While Not TB.EOF

                Dim upLinha As New DataGridViewRow

                ' From here on, any runtime error in this procedure is skipped and execution moves
                ' on to the next statement.
                On Error Resume Next

                upLinha.CreateCells(dbg_pesq_ncm)
                upLinha.Cells(0).Value = TB.Fields("ncm").Value
                upLinha.Cells(1).Value = TB.Fields("descricao").Value
                dbg_pesq_ncm.Rows.Add(upLinha)

                TB.MoveNext()
            Loop

        End If

    End Sub

    Private Sub dbg_pesq_ncm_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesq_ncm.CellDoubleClick

        ' The code comes from column 0 of the current row and is written into the product form's
        ' NCM box before this search closes.
        vPesquisa = CStr(dbg_pesq_ncm.Item(0, dbg_pesq_ncm.CurrentRow.Index).Value)
        frm_cad_produto.txt_ncm.Text = vPesquisa
        frm_cad_produto.txt_ncm.Focus()
        Me.Close()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub txt_pesquisa_LostFocus(sender As Object, e As EventArgs) Handles txt_pesquisa.LostFocus

        Carregar_Grid_Pesquisa()

    End Sub

    Private Sub txt_pesquisa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_pesquisa.KeyPress

        ' The grid reloads when the user presses Enter and also when focus leaves the box. Handled
        ' stops the Return character from being processed any further.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then

            e.Handled = True
            Carregar_Grid_Pesquisa()

        End If

    End Sub

End Class
