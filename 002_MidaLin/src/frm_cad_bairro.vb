''' <summary>
''' Maintains neighborhood records (id, name, delivery fee) through ADODB on the shared connection
''' Conexao, driven by function keys and buttons that lead to save, delete, clear, search and fee
''' propagation. Every SQL statement goes through Criar_Comando, which binds values as text
''' parameters in the order of the question marks. Lookup, automatic id and fee propagation each
''' reopen the shared recordset TB, closing it first if it is open. Saving tries an update, inserts
''' when no row matched, and then copies the fee onto the cliente rows of that neighborhood.
''' Clearing resets the fields to an empty id and a 0,00 fee.
''' </summary>
Public Class frm_cad_bairro

    Private Sub frm_cad_bairro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar_Bairro()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir_Bairro()
        ElseIf e.KeyCode = Keys.F4 Then
            ' The search form is shown as a child of the main MDI menu form instead of as a
            ' separate window.
            frm_pesq_bairro.MdiParent = frm_menu
            frm_pesq_bairro.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar_Bairro()
        ElseIf e.KeyCode = Keys.F12 Then
            Arrumar_Taxas()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Values are appended as input parameters in argument order, so callers must pass them in the
    ''' same order as the question marks in texto.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = texto
        For Each valor As Object In valores
            ' Concatenating with an empty string turns Nothing into "" and any number into its
            ' text, so every parameter is bound as varchar.
            Dim parametro As String = "" & valor
            ' The declared size is the text length but at least 1, so an empty value still gets a
            ' positive size; "12.50" is declared with size 5.
            comando.Parameters.Append(comando.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(parametro.Length, 1), parametro))
        Next
        Return comando
    End Function
    ''' <summary>
    ''' Walks every neighborhood row and issues one update per row, so each client takes the fee of
    ''' its own neighborhood.
    ''' </summary>
    Private Sub Arrumar_Taxas()
        'Essa rotina Serve para atualizar os valores da tabela CLIENTE (taxa de entrega)
        'a partir da taxa de entrega cadastrada em cada bairro

        'Rotina para fazer atualizações na tabela clientes (taxa entrega)
        If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from bairro", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' The comma is swapped for a dot so the fee text reaches the database with a point
                ' decimal separator, e.g. 5,50 is sent as 5.50.
                Criar_Comando("update cliente set taxa_entrega = ? where id_bairro = ?", Replace(TB.Fields("taxa_entrega").Value, ",", "."), TB.Fields("id_bairro").Value).Execute()
                TB.MoveNext()
            Loop

        End If

    End Sub
    Private Sub Rotina_Limpar_Bairro()
        txt_id_bairro.Text = ""
        txt_nome.Text = ""
        ' The fee defaults to 0,00, the same comma format the LostFocus handler produces.
        txt_taxa.Text = "0,00"

        txt_id_bairro.Focus()
    End Sub

    Private Sub frm_cad_bairro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is consumed and replaced by Tab, so pressing Enter moves focus to the next field.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Sub Salvar_Bairro()
        sql = "insert into bairro (id_bairro,nome_bairro,taxa_entrega) values (?,?,?)"
        Criar_Comando(sql, txt_id_bairro.Text, txt_nome.Text, Replace(txt_taxa.Text, ",", ".")).Execute()

    End Sub

    Private Sub Alterar_Bairro()
        sql = "update bairro set " &
            "nome_bairro = ?, " &
            "taxa_entrega = ? " &
            "where id_bairro= ?"
        ' Execute fills afetados with the number of rows the update changed.
        Dim afetados As Object = Nothing
        Criar_Comando(sql, txt_nome.Text, Replace(txt_taxa.Text, ",", "."), txt_id_bairro.Text).Execute(afetados)
        ' No matching row means the typed id is new, so the same values are inserted instead.
        If CInt(afetados) = 0 Then Salvar_Bairro()

        'Atualiza a tabela de clientes mudando a taxa de entrega
        sql = "update cliente set taxa_entrega = ? where id_bairro = ?"
        ' Clients in this neighborhood get the new fee right away, just as Arrumar_Taxas would do
        ' for all neighborhoods.
        Criar_Comando(sql, Replace(txt_taxa.Text, ",", "."), txt_id_bairro.Text).Execute()

    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Bairro()

    End Sub

    Private Sub txt_taxa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_taxa.KeyPress
        Dim codigo As Short
        codigo = Asc(e.KeyChar)
        codigo = SoNumeros(codigo)
        ' A result of zero from SoNumeros marks the key as rejected, so it never reaches the text
        ' box.
        If codigo = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txt_taxa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_taxa.LostFocus
        If txt_taxa.Text <> "" Then
            Dim valor As Double
            ' The text is converted to Double with the current culture, then shown with two
            ' decimals, e.g. 5 becomes 5,00 where the decimal separator is a comma.
            valor = txt_taxa.Text
            txt_taxa.Text = valor.ToString("#0.00")
        Else
            txt_taxa.Text = "0,00"
        End If

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_Bairro()

    End Sub
    Private Sub Rotina_Excluir_Bairro()
        ' Nothing is deleted when no id is loaded.
        If txt_id_bairro.Text = "" Then Exit Sub
        vPergunta = MsgBox("Deseja realmente excluir este registro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")
        If vPergunta = vbNo Then
            Rotina_Limpar_Bairro()
            Exit Sub
        End If
        Criar_Comando("delete from bairro where id_bairro = ?", txt_id_bairro.Text).Execute()
        Rotina_Limpar_Bairro()

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar_Bairro()

    End Sub
    Private Sub Rotina_Salvar_Bairro()
        ' The fee text is compared as a number, so 0,00 and negative fees stop the save.
        If (txt_taxa.Text > 0) = False Then
            MsgBox("Valor inválido", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Faltam dados.")
            txt_taxa.Focus()
            Exit Sub
        End If

        If txt_nome.Text = "" Then
            MsgBox("Informe a descrição do bairro.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
            txt_nome.Focus()
            Exit Sub
        End If

        'Se o COD. estiver vazio ele será automático
        If txt_id_bairro.Text = "" Then
            If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from bairro order by ID_BAIRRO", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Rows are ordered by id, so the last row holds the highest id.
                TB.MoveLast()
                ' The next id is the highest plus one, padded to four digits: 0041 gives 0042.
                txt_id_bairro.Text = TB.Fields("id_bairro").Value + 1
                txt_id_bairro.Text = txt_id_bairro.Text.PadLeft(4, "0")
            Else
                txt_id_bairro.Text = "0001"
            End If
            Salvar_Bairro()

        Else
            'se o CODIGO estiver preenchido ele ATUALIZA o bairro
            Alterar_Bairro()
        End If
        ' Clearing after saving leaves the form ready for a new entry.
        Rotina_Limpar_Bairro()
        txt_id_bairro.Focus()

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_bairro.MdiParent = frm_menu
        frm_pesq_bairro.Show()
        frm_pesq_bairro.txt_pesquisa_bairro.Focus()

    End Sub

    Private Sub txt_id_bairro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_bairro.LostFocus
        If txt_id_bairro.Text = "" Then Exit Sub

        ' Padding makes a typed 7 match the stored 0007.
        txt_id_bairro.Text = txt_id_bairro.Text.PadLeft(4, "0")
        If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The command already carries the connection, so no connection argument is passed to Open.
        TB.Open(Criar_Comando("Select * from bairro where ID_BAIRRO = ?", txt_id_bairro.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The fields are only filled when the id exists, so an unknown id keeps what the user
            ' typed.
            Rotina_Atualizar_Formulário()
        End If

    End Sub
    Private Sub Rotina_Atualizar_Formulário()
        txt_nome.Text = TB.Fields("nome_bairro").Value
        txt_taxa.Text = Format(TB.Fields("taxa_entrega").Value, "#0.00")
    End Sub

    Private Sub frm_cad_bairro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Rotina_Limpar_Bairro()

    End Sub

    Private Sub frm_cad_bairro_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub
End Class
