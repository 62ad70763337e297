' Shows deliveries in a grid so a dispatcher can assign a courier to an order or mark an order as
' paid and delivered. Every query fills the shared recordset TB, and Montar_Grid then turns it
' into grid rows, the running total label and the row colours. TB is reopened by almost every
' handler, so a method that reads TB must run straight after the query that filled it. Edits work
' in two steps. A double-click or a courier lookup fills the hidden id labels, and bt_salvar
' writes from those labels before Filtrar_Por_Status refreshes the grid.
Imports ADODB

Public Class frm_cad_controle_entrega
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Close()
    End Sub

    Private Sub frm_cad_controle_entrega_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' F3 and F4 only move focus to the phone box and the date picker. The searches run in
        ' those controls' LostFocus handlers, when the user leaves them.
        If e.KeyCode = Keys.F3 Then
            txt_telefone.Focus()
        ElseIf e.KeyCode = Keys.F4 Then
            dt_data_entrega.Focus()
        ElseIf e.KeyCode = Keys.F5 Then
            Pesquisar()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub frm_cad_controle_entrega_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Header cell colours are ignored while visual styles are on, so this switch has to come
        ' before the 20 header colour assignments below.
        dbg_pesquisa.EnableHeadersVisualStyles = False

        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue 'telefone
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue 'cliente
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue 'valor
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue 'pago
        dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue 'atendente
        dbg_pesquisa.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue 'horario_pedido
        dbg_pesquisa.Columns(5).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue 'status_acompanhamento
        dbg_pesquisa.Columns(6).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(7).HeaderCell.Style.BackColor = Color.SteelBlue 'status_motoboy
        dbg_pesquisa.Columns(7).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(8).HeaderCell.Style.BackColor = Color.SteelBlue 'valor_taxa
        dbg_pesquisa.Columns(8).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(9).HeaderCell.Style.BackColor = Color.SteelBlue 'horario_entrega
        dbg_pesquisa.Columns(9).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(10).HeaderCell.Style.BackColor = Color.SteelBlue 'id_comanda
        dbg_pesquisa.Columns(10).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(11).HeaderCell.Style.BackColor = Color.SteelBlue 'id_entrega
        dbg_pesquisa.Columns(11).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(12).HeaderCell.Style.BackColor = Color.SteelBlue 'maquina_cartao
        dbg_pesquisa.Columns(12).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(13).HeaderCell.Style.BackColor = Color.SteelBlue 'troco_para
        dbg_pesquisa.Columns(13).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(14).HeaderCell.Style.BackColor = Color.SteelBlue 'data_entrega
        dbg_pesquisa.Columns(14).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(15).HeaderCell.Style.BackColor = Color.SteelBlue 'observacao
        dbg_pesquisa.Columns(15).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(16).HeaderCell.Style.BackColor = Color.SteelBlue 'id_interno
        dbg_pesquisa.Columns(16).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(17).HeaderCell.Style.BackColor = Color.SteelBlue 'motoboy
        dbg_pesquisa.Columns(17).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(18).HeaderCell.Style.BackColor = Color.SteelBlue 'data_retirada
        dbg_pesquisa.Columns(18).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(19).HeaderCell.Style.BackColor = Color.SteelBlue 'status_retirada
        dbg_pesquisa.Columns(19).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' Carregar_Funcionario reassigns the shared TB, so it must run before the delivery query
        ' below. Otherwise Montar_Grid would read the courier list instead of deliveries.
        Carregar_Funcionario()

        '**************************carrega grid
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from delivery where pago = 'Nao'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        '************************mostra grid
        If TB.RecordCount > 0 Then
            ' No MoveFirst is needed here, because a freshly opened non-empty ADO recordset is
            ' already on its first record.
            Montar_Grid()
        End If
    End Sub
    ''' <summary>
    ''' Fills the courier combo with the names of users whose funcao is 'Entregador', in
    ''' alphabetical order. cmb_entregador_alteracao_LostFocus later turns the chosen name back into
    ''' an id.
    ''' </summary>
    Private Sub Carregar_Funcionario()

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where funcao = 'Entregador' order by nome", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        '*************************se encontrar busca a descrição
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF

                cmb_entregador_alteracao.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()

            End While
        End If
    End Sub
    ''' <summary>
    ''' Builds the same columns as Montar_Grid from unpaid deliveries. It leaves column 17 (courier
    ''' name) empty, and it resets vSOMA_TOTAL without adding to it or updating LBL_TOTAL.
    ''' </summary>
    Private Sub Carregar_Grid_Entrega()
        dbg_pesquisa.Rows.Clear()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from delivery where pago = 'Nao'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vSOMA_TOTAL = 0
            While Not TB.EOF

                Dim Myrow As DataGridViewRow = New DataGridViewRow
                Myrow.CreateCells(dbg_pesquisa)
                Myrow.Cells(0).Value = TB.Fields("telefone").Value
                Myrow.Cells(1).Value = TB.Fields("nome_cliente").Value
                ' Format with "##0.00" always gives two decimals and at least one integer digit,
                ' so 5 becomes "5.00" and 0.5 becomes "0.50".
                Myrow.Cells(2).Value = Format(TB.Fields("valor").Value, "##0.00")
                Myrow.Cells(3).Value = TB.Fields("pago").Value
                Myrow.Cells(4).Value = TB.Fields("id_usuario_atendente").Value
                Myrow.Cells(5).Value = Format(TB.Fields("horario_pedido").Value, "HH:mm")
                Myrow.Cells(6).Value = TB.Fields("status_acompanhamento").Value
                Myrow.Cells(7).Value = TB.Fields("status_pago_motoboy").Value
                Myrow.Cells(8).Value = Format(TB.Fields("valor_taxa").Value, "##0.00")
                Myrow.Cells(9).Value = TB.Fields("horario_entrega").Value
                Myrow.Cells(10).Value = TB.Fields("id_comanda").Value
                Myrow.Cells(11).Value = TB.Fields("id_entrega").Value
                Myrow.Cells(12).Value = TB.Fields("maquina_cartao").Value
                Myrow.Cells(13).Value = TB.Fields("troco_para").Value
                Myrow.Cells(14).Value = Format(TB.Fields("data_entrega").Value, "dd/MM/yyyy")
                Myrow.Cells(15).Value = TB.Fields("observacao").Value
                Myrow.Cells(16).Value = TB.Fields("id_interno").Value
                ' Column 17 is skipped. Only Montar_Grid fills it, with a per-row user lookup.
                Myrow.Cells(18).Value = Format(TB.Fields("data_retirada").Value, "dd/MM/yyyy")
                Myrow.Cells(19).Value = TB.Fields("status_retirada").Value

                dbg_pesquisa.Rows.Add(Myrow)

                TB.MoveNext()
            End While
        End If
    End Sub

    Private Sub txt_telefone_LostFocus(sender As Object, e As EventArgs) Handles txt_telefone.LostFocus

        If txt_telefone.Text <> "" Then
            dbg_pesquisa.Rows.Clear()
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' The Command built by Criar_Comando already carries Conexao as its ActiveConnection,
            ' so the connection argument is left out. The phone is passed as a parameter, not
            ' spliced into the SQL.
            TB.Open(Criar_Comando("Select * from delivery where telefone = ?", txt_telefone.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' If no delivery matches, the grid stays cleared and LBL_TOTAL keeps the total from
            ' the previous search.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Montar_Grid()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads TB from its current record to EOF without rewinding, so callers must position it
    ''' first. It also leaves TB at EOF afterwards.
    ''' </summary>
    Private Sub Montar_Grid()
        dbg_pesquisa.Rows.Clear()
        ' The total is rebuilt from zero on each call, so LBL_TOTAL only reflects the rows now
        ' shown.
        vSOMA_TOTAL = 0
        While Not TB.EOF

            ' Once active, this applies to the rest of the procedure. A field that is missing or
            ' fails to format leaves that cell unset, while the row is still added and the loop
            ' goes on.
            On Error Resume Next

            Dim Myrow As DataGridViewRow = New DataGridViewRow
            Myrow.CreateCells(dbg_pesquisa)
            Myrow.Cells(0).Value = TB.Fields("telefone").Value
            Myrow.Cells(1).Value = TB.Fields("nome_cliente").Value
            Myrow.Cells(2).Value = Format(TB.Fields("valor").Value, "##0.00")
            Myrow.Cells(3).Value = TB.Fields("pago").Value
            Myrow.Cells(4).Value = TB.Fields("id_usuario_atendente").Value
            Myrow.Cells(5).Value = Format(TB.Fields("horario_pedido").Value, "HH:mm")
            Myrow.Cells(6).Value = TB.Fields("status_acompanhamento").Value
            Myrow.Cells(7).Value = TB.Fields("status_pago_motoboy").Value
            Myrow.Cells(8).Value = Format(TB.Fields("valor_taxa").Value, "##0.00")
            Myrow.Cells(9).Value = TB.Fields("horario_entrega").Value
            Myrow.Cells(10).Value = TB.Fields("id_comanda").Value
            Myrow.Cells(11).Value = TB.Fields("id_entrega").Value
            Myrow.Cells(12).Value = TB.Fields("maquina_cartao").Value
            Myrow.Cells(13).Value = TB.Fields("troco_para").Value
            Myrow.Cells(14).Value = Format(TB.Fields("data_entrega").Value, "dd/MM/yyyy")
            Myrow.Cells(15).Value = TB.Fields("observacao").Value
            Myrow.Cells(16).Value = TB.Fields("id_interno").Value


            ' *******************grid motoboy
            TBPESQ = New Recordset
            TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
            ' Runs one user query per delivery row to turn id_usuario_motoboy into a name. TBPESQ
            ' is separate from TB so the outer loop position is kept.
            TBPESQ.Open("Select * from usuario where id_usuario = '" & TB.Fields("id_usuario_motoboy").Value & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            '*************************se encontrar busca a descrição
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                Myrow.Cells(17).Value = TBPESQ.Fields("nome").Value
            End If
            '******************************************************

            Myrow.Cells(18).Value = Format(TB.Fields("data_retirada").Value, "dd/MM/yyyy")
            Myrow.Cells(19).Value = TB.Fields("status_retirada").Value


            dbg_pesquisa.Rows.Add(Myrow)

            ' Adds the raw valor, not the formatted text. For rows of 25.5 and 10, LBL_TOTAL shows
            ' "35.50". If the addition raises an error, the statement is skipped and the total
            ' keeps its previous value.
            vSOMA_TOTAL = vSOMA_TOTAL + TB.Fields("valor").Value
            TB.MoveNext()
        End While
        LBL_TOTAL.Text = Format((vSOMA_TOTAL), "##0.00")

        ' Colours rows by status column 6 after every row is added. 'Viagem' rows get a green
        ' background and 'Entregue' rows get red text. Any other status keeps the default colours,
        ' with gray on alternating rows from Load.
        For I As Integer = 0 To dbg_pesquisa.RowCount - 1
            If dbg_pesquisa.Rows(I).Cells(6).Value = "Viagem" Then
                dbg_pesquisa.Rows(I).DefaultCellStyle.BackColor = Color.Green
            End If
            If dbg_pesquisa.Rows(I).Cells(6).Value = "Entregue" Then
                dbg_pesquisa.Rows(I).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists only 'Aberto' deliveries for the picked day, paid or not. The date is turned into
    ''' yyyy-MM-dd text and compared as a string literal in the SQL.
    ''' </summary>
    Private Sub dt_data_entrega_LostFocus(sender As Object, e As EventArgs) Handles dt_data_entrega.LostFocus
        dbg_pesquisa.Rows.Clear()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from delivery where data_entrega = '" & Format(dt_data_entrega.Value, "yyyy-MM-dd") & "' and status_acompanhamento = 'Aberto'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Montar_Grid()
        End If
    End Sub
    Private Sub cmb_status_LostFocus(sender As Object, e As EventArgs) Handles cmb_status.LostFocus
        Filtrar_Por_Status()
    End Sub
    Private Sub Filtrar_Por_Status()
        If cmb_status.Text <> "" Then
            dbg_pesquisa.Rows.Clear()
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient

            If cmb_status.Text <> "Todos" Then
                TB.Open("Select * from delivery where pago = 'Nao'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Else
                TB.Open("Select * from delivery", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Montar_Grid()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saving needs a comanda, a phone and a courier id. The first two come from a grid
    ''' double-click, and the id comes from cmb_entregador_alteracao_LostFocus. An empty comanda and
    ''' an empty phone show the same message.
    ''' </summary>
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        If txt_id_comanda_alteracao.Text <> "" Then

            If txt_telefone_alteracao.Text <> "" Then

                If lbl_id_entregador_alteracao.Text <> "" Then
                    Rotina_Salvar_Alteracao()
                    ' The refresh goes through Filtrar_Por_Status, so it only happens when a
                    ' status is selected.
                    Filtrar_Por_Status()
                Else
                    MsgBox("Informe o nome do entregador", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação.")
                    cmb_entregador_alteracao.Focus()
                End If
            Else
                MsgBox("Informe a comanda que esta sendo entregue.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação.")
            End If
        Else
            MsgBox("Informe a comanda que esta sendo entregue.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação.")

        End If
    End Sub
    Private Sub Rotina_Salvar_Alteracao()
        ' The update is keyed on id_comanda, not id_interno, so every delivery row with that
        ' comanda gets status 'Viagem' and the chosen courier.
        Criar_Comando("update delivery set status_acompanhamento = 'Viagem', id_usuario_motoboy = ? where id_comanda = ?", lbl_id_entregador_alteracao.Text, txt_id_comanda_alteracao.Text).Execute()
        ' Clearing the labels means the next save needs a fresh double-click and courier choice.
        ' An accidental second click then fails validation instead of saving again.
        Limpar_Formulario()
    End Sub
    Private Sub Limpar_Formulario()
        txt_id_comanda_alteracao.Text = ""
        txt_telefone_alteracao.Text = ""
        cmb_entregador_alteracao.Text = ""
        lbl_id_entregador_alteracao.Text = ""
        lbl_id_interno.Text = ""
    End Sub
    ''' <summary>
    ''' Builds a text command bound to Conexao, adding one input varchar parameter per value in the
    ''' order given, to match the ? markers left to right. The size is the value's length with a
    ''' minimum of 1. For example, "12345" gets size 5 and "" gets size 1, so an empty value still
    ''' has a positive size.
    ''' </summary>
    Private Function Criar_Comando(sql As String, ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandType = CommandTypeEnum.adCmdText
        cmd.CommandText = sql
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function
    Private Sub dbg_pesquisa_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellDoubleClick
        ' Column 16 holds id_interno, the key used for both actions below. The row comes from
        ' CurrentRow, which is the row the double-click selected.
        vPesquisa = dbg_pesquisa.Item(16, dbg_pesquisa.CurrentRow.Index).Value 'chave primária
        ' With the checkbox off, a double-click only loads the delivery into the edit fields. With
        ' it on, the delivery is settled at once, with no confirmation.
        If chk_baixar_delivery.Checked = False Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from delivery where id_interno = ?", vPesquisa), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                lbl_id_interno.Text = TB.Fields("id_interno").Value
                txt_id_comanda_alteracao.Text = TB.Fields("id_comanda").Value
                txt_telefone_alteracao.Text = TB.Fields("telefone").Value
            End If
        Else
            Criar_Comando("update delivery set pago = 'Sim', status_acompanhamento = 'Entregue', status_retirada = 'F' where id_interno = ?", vPesquisa).Execute()
            Filtrar_Por_Status()
        End If
    End Sub

    Private Sub cmb_entregador_alteracao_LostFocus(sender As Object, e As EventArgs) Handles cmb_entregador_alteracao.LostFocus
        If cmb_entregador_alteracao.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' Looks up the typed or chosen name exactly. If several users share a name, the first
            ' returned row supplies the id.
            TB.Open(Criar_Comando("Select * from usuario where nome = ?", cmb_entregador_alteracao.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            '*************************se encontrar busca a descrição
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                lbl_id_entregador_alteracao.Text = TB.Fields("id_usuario").Value
            Else
                ' Focus goes back to the combo so the user must pick a known name before moving
                ' on.
                MsgBox("Funcionário não encontrado.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação.")
                cmb_entregador_alteracao.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from wherever TB currently points, with no new query.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs)
        Montar_Grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Opens the print form as a child window of the main menu form, using the forms' default
        ' instances.
        frm_cad_controle_entrega_impressao.MdiParent = frm_menu
        frm_cad_controle_entrega_impressao.Show()
    End Sub

    Private Sub cmb_status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_status.SelectedIndexChanged

    End Sub

    Private Sub dt_data_entrega_ValueChanged(sender As Object, e As EventArgs) Handles dt_data_entrega.ValueChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Pesquisar()
    End Sub
    ''' <summary>
    ''' Both F5 and Button2 come here, so a search always reapplies the status filter and ignores
    ''' the phone and date boxes.
    ''' </summary>
    Private Sub Pesquisar()
        Filtrar_Por_Status()
    End Sub

    Private Sub txt_telefone_TextChanged(sender As Object, e As EventArgs) Handles txt_telefone.TextChanged

    End Sub

    Private Sub cmb_entregador_alteracao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_entregador_alteracao.SelectedIndexChanged

    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub

    Private Sub txt_telefone_alteracao_TextChanged(sender As Object, e As EventArgs) Handles txt_telefone_alteracao.TextChanged

    End Sub

    ''' <summary>
    ''' Clicking the phone field hands its text to the cashier form's comanda box and runs that
    ''' form's lookup there.
    ''' </summary>
    Private Sub txt_telefone_alteracao_Click(sender As Object, e As EventArgs) Handles txt_telefone_alteracao.Click
        frm_cad_caixa.txt_comanda.Text = txt_telefone_alteracao.Text
        frm_cad_caixa.Consultar_Comanda()
    End Sub
End Class
