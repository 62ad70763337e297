' A supplier search form that fills a grid from the fornecedor table with the rows whose name
' matches the typed text, using a parameterised ADODB query. The grid loads once when the form
' opens and reloads each time the search box loses focus. Double-clicking a row copies that
' supplier's id into frm_cad_fornecedor and closes the search form. The TB recordset is closed and
' reopened on every reload.
Imports ADODB

Public Class frm_pesq_fornecedor

    Private Sub frm_pesq_fornecedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Custom header colours only take effect once header visual styles are turned off.
        Me.dbg_pesq_fornecedor.EnableHeadersVisualStyles = False
        Me.dbg_pesq_fornecedor.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesq_fornecedor.Columns(0).HeaderCell.Style.ForeColor = Color.White

        Me.dbg_pesq_fornecedor.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesq_fornecedor.Columns(1).HeaderCell.Style.ForeColor = Color.White

        Me.dbg_pesq_fornecedor.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesq_fornecedor.Columns(2).HeaderCell.Style.ForeColor = Color.White

        Me.dbg_pesq_fornecedor.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesq_fornecedor.Columns(2).HeaderCell.Style.ForeColor = Color.White

        Me.dbg_pesq_fornecedor.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesq_fornecedor.Columns(3).HeaderCell.Style.ForeColor = Color.White

        Me.dbg_pesq_fornecedor.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' At this point the search box is still empty, so the grid first shows the whole supplier
        ' list.
        Carregar_Grid_Pesquisa()
        txt_pesquisa.Focus()

    End Sub

    Private Sub Carregar_Grid_Pesquisa()
        dbg_pesq_fornecedor.Rows.Clear()
        ' TB is reused on every reload, so any open recordset is closed before it is replaced.
        If TB IsNot Nothing AndAlso TB.State <> ObjectStateEnum.adStateClosed Then TB.Close()
        TB = New Recordset
        ' A client-side cursor makes RecordCount hold the real row count, which the check below
        ' relies on.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        Dim cmd As New Command
        cmd.ActiveConnection = Conexao
        ' Suppliers whose name contains the typed text are listed in name order; empty text matches
        ' every non-null name.
        cmd.CommandText = "Select * from fornecedor where razao_social like ? order by razao_social"
        ' Size covers the text plus the two wildcards: empty text gives size 2, "Acme" gives 6.
        cmd.Parameters.Append(cmd.CreateParameter("razao_social", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(Me.txt_pesquisa.Text) + 2, "%" & Me.txt_pesquisa.Text & "%"))
        TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' When nothing matches, the loop is skipped and the grid stays empty because it was
        ' cleared above.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            Do While Not TB.EOF

                Dim upLinha As New DataGridViewRow

                On Error Resume Next

                upLinha.CreateCells(dbg_pesq_fornecedor)

                ' Cell order (id, name, two phones) must match grid columns 0 to 3, and the
                ' double-click handler reads the id from column 0.
                upLinha.Cells(0).Value = TB.Fields("id_fornecedor").Value
                upLinha.Cells(1).Value = TB.Fields("razao_social").Value
                upLinha.Cells(2).Value = TB.Fields("telefone_01").Value
                upLinha.Cells(3).Value = TB.Fields("telefone_02").Value

                dbg_pesq_fornecedor.Rows.Add(upLinha)

                TB.MoveNext()
            Loop

        End If

    End Sub

    Private Sub dbg_pesq_fornecedor_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesq_fornecedor.CellDoubleClick
        vPesquisa = CStr(dbg_pesq_fornecedor.Item(0, dbg_pesq_fornecedor.CurrentRow.Index).Value)
        ' Focusing the id box on the registration form lets that form react to the chosen
        ' supplier.
        frm_cad_fornecedor.txt_id_fornecedor.Text = vPesquisa
        frm_cad_fornecedor.txt_id_fornecedor.Focus()
        Me.Close()


    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The list refreshes when the user leaves the box, not on each keystroke.
    ''' </summary>
    Private Sub txt_pesquisa_LostFocus(sender As Object, e As EventArgs) Handles txt_pesquisa.LostFocus
        Carregar_Grid_Pesquisa()
    End Sub

End Class
