''' <summary>
''' Lists, for each user in an ID range whose funcao is not 'Entregador', the summed quantity and
''' value of that user's comanda_b rows dated within the chosen period, plus the average value per
''' unit. Loading the form styles the grid, clears the filters and rewrites the user IDs of app
''' orders. F4, F5 and Escape reach the same search, clear and close routines as the buttons. The
''' recordset TB and the vPesquisa variables are reused by several routines, so each routine opens
''' its own recordset before reading it. Double-clicking a result row opens frm_pesq_prod_garcom for
''' that user and period.
''' </summary>
Public Class frm_pesq_atend_garcom

    Private Sub frm_pesq_atend_garcom_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Pesquisa_Relatorio()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar_Pesquisa()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Each value becomes a 255-character adVarChar input parameter, appended in order, so values
    ''' bind to the ? placeholders by position. There must be exactly one value per placeholder, and
    ''' dates and numbers are sent as text.
    ''' </summary>
    Private Function Criar_Comando(ByVal sql As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each valor As Object In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, valor))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Pesquisa_Relatorio()
        ' Blank bounds are written back into the text boxes as "0" and "ZZ", so the user sees the
        ' range that was searched. With both blank, the query asks for id_usuario >= "0" and <=
        ' "ZZ".
        If txt_usuario_inicial.Text = "" Then
            txt_usuario_inicial.Text = "0"
        End If
        If txt_usuario_final.Text = "" Then
            txt_usuario_final.Text = "ZZ"
        End If
        dbg_resultado.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The client-side cursor makes RecordCount available, and the loop below relies on it to
        ' skip empty results.
        TB.Open(Criar_Comando("Select * from usuario where id_usuario >= ? and id_usuario <= ? and funcao <> 'Entregador'", txt_usuario_inicial.Text, txt_usuario_final.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' This query runs once for each user. Both dates are passed as "yyyy-MM-dd" text,
                ' so the time part of the pickers is dropped.
                TBPESQ.Open(Criar_Comando("Select * from comanda_b where id_usuario = ? and data_emissao >= ? and data_emissao <= ?", TB.Fields("id_usuario").Value, Format(dt_data_inicial.Value, "yyyy-MM-dd"), Format(dt_data_final.Value, "yyyy-MM-dd")), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' The totals are reset for each user, so a user without orders shows zero.
                vSoma_Quantidade = 0
                vSoma_Valor = 0
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    Do While TBPESQ.EOF = False
                        vSoma_Quantidade = vSoma_Quantidade + TBPESQ.Fields("quantidade").Value
                        vSoma_Valor = vSoma_Valor + TBPESQ.Fields("valor_total").Value
                        TBPESQ.MoveNext()
                    Loop
                End If
                TBPESQ.Close()
                Dim row As New DataGridViewRow
                ' From here until the row is added, a runtime error moves on to the next
                ' statement, so a failing field leaves its cell empty.
                On Error Resume Next
                row.CreateCells(dbg_resultado)
                row.Cells(0).Value = TB.Fields("id_usuario").Value
                row.Cells(1).Value = TB.Fields("nome").Value
                row.Cells(2).Value = vSoma_Quantidade
                row.Cells(3).Value = Format(vSoma_Valor, "##0.00")
                ' The average is computed only when both totals are positive, which avoids a
                ' division by zero. For example, 12 units worth 90.00 give 7.50. Otherwise the
                ' cell gets the literal "0,00", which has a fixed comma, while Format uses the
                ' separator of the current culture.
                If vSoma_Valor > 0 And vSoma_Quantidade > 0 Then
                    row.Cells(4).Value = Format(vSoma_Valor / vSoma_Quantidade, "##0.00")
                Else
                    row.Cells(4).Value = "0,00"
                End If
                dbg_resultado.Rows.Add(row)
                ' Normal error handling is restored before moving to the next user.
                On Error GoTo 0
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Rotina_Limpar_Pesquisa()
        txt_usuario_inicial.Text = ""
        txt_usuario_final.Text = ""
        dbg_resultado.Rows.Clear()
        txt_usuario_inicial.Focus()
    End Sub

    Private Sub frm_pesq_atend_garcom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Header BackColor and ForeColor only take effect when header visual styles are turned
        ' off.
        dbg_resultado.EnableHeadersVisualStyles = False
        dbg_resultado.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_resultado.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_resultado.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_resultado.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_resultado.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_resultado.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_resultado.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_resultado.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_resultado.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_resultado.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_resultado.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' The filters are cleared first, then the order IDs are rewritten, before any search can
        ' run.
        Rotina_Limpar_Pesquisa()
        Corrigir_Id_Garcom()
    End Sub

    ''' <summary>
    ''' Runs on every load. For each app order whose id_usuario starts with a lowercase "g", the ID
    ''' is replaced by up to ten characters taken from the fifth character on. For example,
    ''' "gabc123" becomes "123".
    ''' </summary>
    Private Sub Corrigir_Id_Garcom()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from comanda_b where pedido_app = 'S'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                If Mid(TB.Fields("id_usuario").Value, 1, 1) = "g" Then
                    vPesquisa = Mid(TB.Fields("id_usuario").Value, 5, 10)
                    vPesquisa1 = TB.Fields("id_interno").Value
                    ' id_interno goes through CInt before being sent as text, so a value that is
                    ' not numeric or lies outside the Integer range throws here.
                    Criar_Comando("update comanda_b set id_usuario = ? where id_interno = ?", vPesquisa, CStr(CInt(vPesquisa1))).Execute()
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Pesquisa()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisa_Relatorio()

    End Sub

    Private Sub dbg_resultado_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_resultado.CellContentClick

    End Sub

    Private Sub dbg_resultado_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_resultado.CellDoubleClick

        ' Column 0 of the current row holds the user ID filled in by the search.
        vPesquisa = dbg_resultado.Item(0, dbg_resultado.CurrentRow.Index).Value
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from usuario where id_usuario = ?", vPesquisa), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' If no user matches, nothing opens.
        If TB.RecordCount > 0 Then
            vPesquisa3 = TB.Fields("nome").Value
            vPesquisa2 = TB.Fields("id_usuario").Value
            ' The message uses the same period as the search, formatted as dd/MM/yyyy.
            My.Forms.frm_pesq_prod_garcom.lbl_mensagem.Text = "Relação do vendedor " & TB.Fields("nome").Value & " no periodo de " & Format(dt_data_inicial.Value, "dd/MM/yyyy") & " à " & Format(dt_data_final.Value, "dd/MM/yyyy")
            ' Uses the default instance from My.Forms, so repeated double-clicks reuse and refresh
            ' the same child window of frm_menu.
            My.Forms.frm_pesq_prod_garcom.MdiParent = My.Forms.frm_menu
            My.Forms.frm_pesq_prod_garcom.Show()
        End If
    End Sub
End Class
