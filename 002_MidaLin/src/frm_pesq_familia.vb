''' <summary>
''' Lists every family in a grid and marks each with an icon: the first image if a family with the
''' same id exists for the current company (vCodigoEmpresa) on the second connection, ConexaoK, and
''' the second image otherwise. Loading styles the four column headers and then fills the grid.
''' Double-clicking a row returns its id through vPesquisa. It goes to a report's text box when
''' vOnde_Vou names one, and otherwise to the family registration form, and the form then closes.
''' Escape and the exit button also close it.
''' </summary>
Public Class frm_pesq_familia

    Private Sub frm_pesq_familia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()

        End If
    End Sub

    Private Sub frm_pesq_familia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

    End Sub

    Private Sub frm_pesq_familia_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Must be False, or the header colours set below are ignored while visual styles are
        ' active.
        dbg_pesquisa_familia.EnableHeadersVisualStyles = False

        dbg_pesquisa_familia.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_familia.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa_familia.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_familia.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa_familia.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_familia.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa_familia.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_familia.Columns(3).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa_familia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Carregar_Grid_Pesquisa()

    End Sub


    Private Sub Carregar_Grid_Pesquisa()

        dbg_pesquisa_familia.Rows.Clear()

        ' A client-side cursor makes RecordCount hold the real row count, so the check below can
        ' test it.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False

                On Error Resume Next
                Dim Row As New DataGridViewRow
                Row.CreateCells(dbg_pesquisa_familia)
                ' Cell 0 holds id_familia, which the double-click handler reads back as the chosen
                ' value.
                Row.Cells(0).Value = TB.Fields("id_familia").Value
                Row.Cells(1).Value = TB.Fields("descricao_familia").Value
                Row.Cells(2).Value = TB.Fields("aparecer_app").Value

                Dim cmdPesq As New ADODB.Command
                cmdPesq.ActiveConnection = ConexaoK
                cmdPesq.CommandText = "Select * from familia where id_familia = ? and id_restaurante = ?"
                ' Concatenating with "" turns a Null field into an empty string before it is used
                ' as a parameter value.
                cmdPesq.Parameters.Append(cmdPesq.CreateParameter("id_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "" & TB.Fields("id_familia").Value))
                cmdPesq.Parameters.Append(cmdPesq.CreateParameter("id_restaurante", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "" & vCodigoEmpresa))

                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPESQ.Open(cmdPesq, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Dim vEncontrado As Boolean = False
                ' Only whether a match exists matters, so the recordset is closed straight after
                ' the count is read.
                vEncontrado = TBPESQ.RecordCount > 0
                TBPESQ.Close()
                If vEncontrado Then
                    ' For example, family "12" found for the current company on ConexaoK gets
                    ' image 0; if it is not found there, it gets image 1.
                    Row.Cells(3).Value = ImageList1.Images(0)
                Else
                    Row.Cells(3).Value = ImageList1.Images(1)
                End If

                dbg_pesquisa_familia.Rows.Add(Row)

                TB.MoveNext()
            Loop

        End If
        TB.Close()

    End Sub


    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub


    Private Sub dbg_pesquisa_familia_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_familia.CellContentClick

    End Sub

    Private Sub dbg_pesquisa_familia_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_familia.CellDoubleClick
        vPesquisa = dbg_pesquisa_familia.Item(0, dbg_pesquisa_familia.CurrentRow.Index).Value
        ' vOnde_Vou of "frm_rel_x.txt_y" matches and targets box txt_y on open form frm_rel_x.
        If vOnde_Vou Like "frm_rel_*" Then
            ' A report's "…" set vOnde_Vou to its "form.box"; the code goes back to that box, unless
            ' the report has been closed since.
            Dim relatorio = Application.OpenForms(Split(vOnde_Vou, ".")(0))
            ' Find with True also searches nested containers, so the box may sit inside a panel or
            ' group.
            If relatorio IsNot Nothing Then relatorio.Controls.Find(Split(vOnde_Vou, ".")(1), True)(0).Text = vPesquisa
            ' Clearing it means the next search returns to the registration form unless a report
            ' sets it again.
            vOnde_Vou = ""
        Else
            frm_cad_familia.txt_id_familia.Text = vPesquisa
            frm_cad_familia.txt_id_familia.Focus()
        End If
        Me.Close()

    End Sub


End Class
