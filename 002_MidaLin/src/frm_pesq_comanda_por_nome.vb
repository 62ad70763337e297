' Lets the user find a comanda by name and send its number to frm_cad_caixa. On load the grid is
' filled with mesa rows that have a client name. Typing in txt_nome reruns a query against mesa
' or, when chk_procurar_por_cliente is ticked, against cliente, and the grid is cleared before the
' new rows go in. Each query assigns a new client-side Recordset to TB on Conexao and copies an id
' column and a name column into the grid's two columns. Double-clicking a row writes its id into
' frm_cad_caixa.txt_comanda, focuses that form's product field and closes this form.
Imports ADODB

Public Class frm_pesq_comanda_por_nome
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub frm_pesq_comanda_por_nome_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' KeyPreview lets the form see Esc even when the text box or grid has focus.
        If (e.KeyCode = Keys.Escape) Then Me.Close()
    End Sub
    ''' <summary>
    ''' Runs on every keystroke, so the grid always reflects the current text and the checkbox state
    ''' at that moment.
    ''' </summary>
    Private Sub txt_nome_TextChanged(sender As Object, e As EventArgs) Handles txt_nome.TextChanged

        dbg_pesquisa.Rows.Clear()
        ' The earlier recordset is closed before TB is reassigned, and only if its state flag says
        ' it is open.
        If TB IsNot Nothing AndAlso (TB.State And ADODB.ObjectStateEnum.adStateOpen) = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()

        If chk_procurar_por_cliente.Checked = False Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The filter is a range, not a prefix match: typing "M" lists "Maria" and also every
            ' name sorting after it, such as "Zeca". Backslashes and single quotes are doubled so
            ' the typed text stays inside the SQL literal.
            TB.Open("Select * from mesa where nome_cliente >= '" & Replace(Replace(Me.txt_nome.Text, "\", "\\"), "'", "''") & "' order by nome_cliente", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While TB.EOF = False
                    Dim dg_1 As New DataGridViewRow
                    On Error Resume Next
                    dg_1.CreateCells(Me.dbg_pesquisa)
                    dg_1.Cells(0).Value = TB.Fields("id_mesa").Value
                    dg_1.Cells(1).Value = TB.Fields("nome_cliente").Value
                    Me.dbg_pesquisa.Rows.Add(dg_1)
                    TB.MoveNext()

                End While
            Else

            End If
        Else

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Client search matches the text anywhere in razao_social; an empty box matches every
            ' client.
            TB.Open("select * from cliente where razao_social like '%" & Replace(Replace(Me.txt_nome.Text, "\", "\\"), "'", "''") & "%' order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While TB.EOF = False
                    Dim dg_2 As New DataGridViewRow
                    On Error Resume Next
                    dg_2.CreateCells(Me.dbg_pesquisa)
                    dg_2.Cells(0).Value = TB.Fields("id_cliente").Value
                    dg_2.Cells(1).Value = TB.Fields("razao_social").Value
                    Me.dbg_pesquisa.Rows.Add(dg_2)
                    TB.MoveNext()

                End While
            Else

            End If
        End If
    End Sub

    Private Sub frm_pesq_comanda_por_nome_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Header colours are ignored while visual styles are on, so this must be turned off before
        ' the colours below take effect.
        dbg_pesquisa.EnableHeadersVisualStyles = False
        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        dbg_pesquisa.Rows.Clear()
        Call Pesquisar_Comanda()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

        frm_pesq_comanda_por_nome_indexar.ShowDialog()

    End Sub
    Private Sub Pesquisar_Comanda()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Unlike the typed search, this lists only mesas whose nome_cliente is not empty.
        TB.Open("Select * from mesa where nome_cliente <> '' order by nome_cliente", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                Dim dg As New DataGridViewRow
                On Error Resume Next
                dg.CreateCells(Me.dbg_pesquisa)
                dg.Cells(0).Value = TB.Fields("id_mesa").Value
                dg.Cells(1).Value = TB.Fields("nome_cliente").Value
                Me.dbg_pesquisa.Rows.Add(dg)
                TB.MoveNext()

            End While
        Else

        End If

    End Sub

    Private Sub chk_procurar_por_cliente_CheckedChanged(sender As Object, e As EventArgs) Handles chk_procurar_por_cliente.CheckedChanged

        dbg_pesquisa.Rows.Clear()
        If chk_procurar_por_cliente.Checked = True Then
            ' Clearing non-empty text raises TextChanged, which already loads client rows because
            ' the box is now checked. The grid is cleared again below so those rows are not listed
            ' twice.
            Me.txt_nome.Text = ""
            dbg_pesquisa.Rows.Clear()

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("select * from cliente where razao_social like '%" & Replace(Replace(Me.txt_nome.Text, "\", "\\"), "'", "''") & "%' order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While TB.EOF = False
                    Dim dg_2 As New DataGridViewRow
                    On Error Resume Next
                    dg_2.CreateCells(Me.dbg_pesquisa)
                    dg_2.Cells(0).Value = TB.Fields("id_cliente").Value
                    dg_2.Cells(1).Value = TB.Fields("razao_social").Value
                    Me.dbg_pesquisa.Rows.Add(dg_2)
                    TB.MoveNext()

                End While
            Else

            End If
        Else
            ' Assigning "" to a box that is already empty raises no TextChanged, so the handler is
            ' called directly to reload the mesa list. When the box has text, the assignment below
            ' triggers that reload instead.
            If Me.txt_nome.Text = "" Then txt_nome_TextChanged(Me.txt_nome, EventArgs.Empty)
            Me.txt_nome.Text = ""
        End If
    End Sub

    Private Sub dbg_pesquisa_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellDoubleClick
        If chk_procurar_por_cliente.Checked = True Then
            ' In client mode only part of the client id is used: four characters starting at the
            ' third, so an id "001234" gives "1234".
            frm_cad_caixa.txt_comanda.Text = Mid(dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value, 3, 4)
            frm_cad_caixa.txt_id_produto.Focus()
            Me.Close()
        Else
            ' In mesa mode the id_mesa value is copied unchanged.
            frm_cad_caixa.txt_comanda.Text = dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value
            frm_cad_caixa.txt_id_produto.Focus()
            Me.Close()
        End If
    End Sub
End Class
