''' <summary>
''' Supplier registration form in which keyboard shortcuts and buttons lead to the same save,
''' delete, search and clear routines. Saving inserts a new row when the id box is empty, with an id
''' one above the highest stored id and padded to six digits; otherwise it updates the row with that
''' id. Leaving the id box loads the matching row into the fields, and leaving the state combo fills
''' the city combo from the bacen table. All SQL goes through Novo_Comando, which binds values in
''' order as positional parameters on Conexao. The shared recordset TB is reused by the lookup, the
''' city load and the id generation.
''' </summary>
Public Class frm_cad_fornecedor

    ''' <summary>
    ''' F4 and the search button open the same search form as an MDI child of frm_menu. Form-level
    ''' keys only reach this handler while a control has focus if the form's KeyPreview is on.
    ''' </summary>
    Private Sub frm_cad_fornecedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then

            Call Rotina_Salvar_Fornecedor()

        ElseIf e.KeyCode = Keys.F3 Then

            Call Rotina_Excluir_Fornecedor()

        ElseIf e.KeyCode = Keys.F4 Then

            frm_pesq_fornecedor.MdiParent = frm_menu
            frm_pesq_fornecedor.Show()

        ElseIf e.KeyCode = Keys.F5 Then

            Call Rotina_Limpar_Fornecedor()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Private Sub frm_cad_fornecedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        ' Enter (character 13) is swallowed and replaced by a Tab, so pressing Enter moves to the
        ' next field instead of being typed or triggering a default button.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then

            e.Handled = True
            SendKeys.Send("{TAB}")

        End If

    End Sub

    Private Sub frm_cad_fornecedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Carregar_Estado()

    End Sub

    ''' <summary>
    ''' SP comes first, so it is the item the combo shows as soon as the array is bound.
    ''' </summary>
    Private Sub Carregar_Estado()
        Dim ar_Estados() As String = {"SP", "AC", "AL", "AM", "BA", "CE", "DF", "ES", "GO", "MA", "MT", "MS", "MG", "PA", "PR", "PE", "PI", "RJ", "RN", "RS", "RO", "RR", "SC", "SE", "TO"}

        cmb_uf.DataSource = ar_Estados

    End Sub

    ''' <summary>
    ''' Each value fills one '?' in order, so callers must pass exactly as many values as there are
    ''' placeholders, in the same sequence. The declared size is at least 1 so an empty text box
    ''' still gives a valid varchar parameter. The size otherwise equals the text length.
    ''' </summary>
    Private Function Novo_Comando(texto As String, ParamArray valores() As String) As ADODB.Command

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto

        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, valor.Length), valor))
        Next

        Return cmd

    End Function

    ''' <summary>
    ''' Only runs when a state is chosen. The city list is rebuilt from scratch, so switching states
    ''' never mixes municipalities.
    ''' </summary>
    Private Sub cmb_uf_LostFocus(sender As Object, e As EventArgs) Handles cmb_uf.LostFocus

        If cmb_uf.Text <> "" Then

            cmb_cidade.Items.Clear()

            ' State is a bit set, so the open flag is tested with And. Reopening a recordset that
            ' is already open would fail.
            If TB IsNot Nothing AndAlso (TB.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then TB.Close()

            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real row count, which the
            ' following check relies on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Novo_Comando("Select * from bacen where UF = ?", cmb_uf.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                Do While TB.EOF = False

                    cmb_cidade.Items.Add(TB.Fields("municipio").Value)

                    TB.MoveNext()

                Loop

            End If

            TB.Close()

        End If

    End Sub

    ''' <summary>
    ''' A SoNumeros result of 0 marks the key as rejected, and setting Handled drops the character.
    ''' The CNPJ box below uses the same rule.
    ''' </summary>
    Private Sub txt_cep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cep.KeyPress

        Dim vTecla As Int16

        vTecla = Asc(e.KeyChar)

        vTecla = SoNumeros(vTecla)

        If vTecla = 0 Then

            e.Handled = True

        End If

    End Sub

    Private Sub txt_cnpj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cnpj.KeyPress

        Dim vTecla As Int16

        vTecla = Asc(e.KeyChar)

        vTecla = SoNumeros(vTecla)

        If vTecla = 0 Then

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Requires TB to be positioned on a fornecedor row. Each field maps to the column of the same
    ''' meaning, and the email column is named e_mail.
    ''' </summary>
    Private Sub Atualizar_Formulario_Fornecedor()

        txt_razao_social.Text = TB.Fields("razao_social").Value

        txt_nome_fantasia.Text = TB.Fields("nome_fantasia").Value

        txt_endereco.Text = TB.Fields("endereco").Value

        txt_bairro.Text = TB.Fields("bairro").Value

        cmb_cidade.Text = TB.Fields("cidade").Value

        cmb_uf.Text = TB.Fields("uf").Value

        txt_cep.Text = TB.Fields("cep").Value

        txt_cnpj.Text = TB.Fields("cnpj").Value

        txt_inscricao.Text = TB.Fields("inscricao").Value

        txt_telefone_01.Text = TB.Fields("telefone_01").Value

        txt_telefone_02.Text = TB.Fields("telefone_02").Value

        txt_email.Text = TB.Fields("e_mail").Value

        txt_site.Text = TB.Fields("site").Value

        txt_nome_vendedor.Text = TB.Fields("vendedor").Value

        txt_telefone_vendedor.Text = TB.Fields("telefone_vendedor").Value

        txt_email_vendedor.Text = TB.Fields("e_mail_vendedor").Value

        txt_celular_vendedor.Text = TB.Fields("celular_vendedor").Value

    End Sub

    ''' <summary>
    ''' The id is not generated here; Rotina_Salvar_Fornecedor sets it just before. There are 18
    ''' columns and 18 values in the same order.
    ''' </summary>
    Private Sub Salvar_Fornecedor()

        sql = "insert into fornecedor(id_fornecedor,razao_social,nome_fantasia,endereco,bairro,cidade,uf,cep,cnpj,inscricao,telefone_01,telefone_02, e_mail,site,vendedor,telefone_vendedor,e_mail_vendedor,celular_vendedor) values (?,?,?,?, ?,?,?,?,?,?,?, ?,?,?,?, ?, ?,?)"
        Novo_Comando(sql, txt_id_fornecedor.Text, txt_razao_social.Text, txt_nome_fantasia.Text, txt_endereco.Text, txt_bairro.Text, cmb_cidade.Text, cmb_uf.Text, txt_cep.Text, txt_cnpj.Text, txt_inscricao.Text, txt_telefone_01.Text, txt_telefone_02.Text, txt_email.Text, txt_site.Text, txt_nome_vendedor.Text, txt_telefone_vendedor.Text, txt_email_vendedor.Text, txt_celular_vendedor.Text).Execute()

    End Sub

    Private Sub Rotina_Excluir_Fornecedor()

        If txt_id_fornecedor.Text <> "" Then

            ' Answering No only clears the form; Yes deletes the row by id and then clears. With
            ' an empty id, nothing happens.
            vPergunta = MsgBox("Deseja realmente excluir este registro?", vbYesNo + vbQuestion, "Exclusão")

            If vPergunta = vbNo Then

                Call Rotina_Limpar_Fornecedor()

            Else

                Novo_Comando("delete from fornecedor where id_fornecedor = ?", txt_id_fornecedor.Text).Execute()

                Call Rotina_Limpar_Fornecedor()

            End If

        End If

    End Sub

    Private Sub Rotina_Limpar_Fornecedor()

        txt_id_fornecedor.Text = ""

        txt_razao_social.Text = ""

        txt_nome_fantasia.Text = ""

        txt_endereco.Text = ""

        txt_bairro.Text = ""

        cmb_cidade.Text = ""

        cmb_uf.Text = ""

        txt_cep.Text = ""

        txt_cnpj.Text = ""

        txt_inscricao.Text = ""

        txt_telefone_01.Text = ""

        txt_telefone_02.Text = ""

        txt_email.Text = ""

        txt_site.Text = ""

        txt_nome_vendedor.Text = ""

        txt_telefone_vendedor.Text = ""

        txt_email_vendedor.Text = ""

        txt_celular_vendedor.Text = ""

    End Sub

    Private Sub Alterar_Fornecedor()

        ' The id is passed last because the WHERE placeholder is the final '?'.
        sql = "update fornecedor set razao_social = ?, nome_fantasia = ?, endereco = ?, bairro = ?, cidade = ?, uf = ?, cep = ?, cnpj = ?, inscricao = ?, telefone_01 = ?, telefone_02 = ?, e_mail = ?, site = ?, vendedor = ?, telefone_vendedor = ?, e_mail_vendedor = ?, celular_vendedor = ? where id_fornecedor = ?"
        Novo_Comando(sql, txt_razao_social.Text, txt_nome_fantasia.Text, txt_endereco.Text, txt_bairro.Text, cmb_cidade.Text, cmb_uf.Text, txt_cep.Text, txt_cnpj.Text, txt_inscricao.Text, txt_telefone_01.Text, txt_telefone_02.Text, txt_email.Text, txt_site.Text, txt_nome_vendedor.Text, txt_telefone_vendedor.Text, txt_email_vendedor.Text, txt_celular_vendedor.Text, txt_id_fornecedor.Text).Execute()

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click

        Call Rotina_Salvar_Fornecedor()

    End Sub

    Private Sub Rotina_Salvar_Fornecedor()

        ' Razao social is the only required field. Without it nothing is written and focus returns
        ' to the id box.
        If txt_razao_social.Text <> "" Then

            If txt_id_fornecedor.Text = "" Then


                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Ordering by id makes MoveLast land on the highest id, which is the base for the
                ' next one.
                TB.Open("Select * from fornecedor order by id_fornecedor", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then


                    TB.MoveLast()

                    ' Example: if the last id is "000041", Value + 1 gives 42, which is padded to
                    ' "000042". An empty table starts at "000001".
                    txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value + 1

                    txt_id_fornecedor.Text = txt_id_fornecedor.Text.PadLeft(6, "0")

                Else

                    txt_id_fornecedor.Text = "000001"

                End If

                Salvar_Fornecedor()

            Else

                Alterar_Fornecedor()

            End If

            ' The form is cleared after both insert and update, ready for the next entry.
            Call Rotina_Limpar_Fornecedor()

            txt_id_fornecedor.Focus()

        Else

            MsgBox("Informe a descrição da familia.", vbCritical, "Erro.")
            txt_id_fornecedor.Focus()
            Exit Sub

        End If

    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click

        Call Rotina_Excluir_Fornecedor()

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click

        frm_pesq_fornecedor.MdiParent = frm_menu
        frm_pesq_fornecedor.Show()
        ' The position is applied after Show, placing the search window at 150,50 inside the MDI
        ' parent.
        frm_pesq_fornecedor.Location = New Point(150, 50)

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click

        Call Rotina_Limpar_Fornecedor()

    End Sub

    ''' <summary>
    ''' A typed id such as "7" becomes "000007" before the lookup, matching the six-digit format
    ''' used when saving. If no row matches, the other fields keep their current text.
    ''' </summary>
    Private Sub txt_id_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles txt_id_fornecedor.LostFocus

        If txt_id_fornecedor.Text <> "" Then

            txt_id_fornecedor.Text = txt_id_fornecedor.Text.PadLeft(6, "0")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Novo_Comando("Select * from fornecedor where id_fornecedor = ?", txt_id_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                Call Atualizar_Formulario_Fornecedor()

            End If

        End If

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub


End Class
