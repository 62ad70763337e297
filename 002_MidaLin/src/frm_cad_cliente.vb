''' <summary>
''' Maintains customer records in the cliente table through a keyed entry form. Typing a code and
''' leaving the field loads that row. Saving either inserts a new row with the next code or updates
''' the loaded one, and deletion removes it after confirmation. Function keys F2 to F5 and Escape
''' lead to the same save, delete, search, clear and close routines as the buttons. The
''' neighbourhood, city, duplicate-phone and CPF/CNPJ checks run when their fields lose focus, and
''' Enter is turned into Tab so moving through the form fires them in turn. Every query goes through
''' the connection Conexao and the recordset variable TB, which each lookup replaces, so code
''' reading TB must run right after the query that filled it.
''' </summary>
Public Class frm_cad_cliente

    ''' <summary>
    ''' F2 saves, F3 deletes, F5 clears and Escape closes through the same routines the buttons
    ''' call, so a change to one of those routines affects both paths.
    ''' </summary>
    Private Sub frm_cad_cliente_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar_Cliente()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir_Cliente()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_cliente.MdiParent = frm_menu
            frm_pesq_cliente.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar_Cliente()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab keystroke, so each field is left through a focus
    ''' change and its LostFocus lookup or formatting runs; for example, typing a code and pressing
    ''' Enter loads that customer.
    ''' </summary>
    Private Sub frm_cad_cliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' States are bound first, and then the form is reset to its defaults with focus on the code
    ''' field.
    ''' </summary>
    Private Sub frm_cad_cliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Carregar_Estado()

        Call Rotina_Limpar_Cliente()

    End Sub

    ''' <summary>
    ''' Doubles every backslash and every single quote so the value stays inside the quoted literal
    ''' it is placed in, e.g. O'Brien becomes O''Brien and a\b becomes a\\b; every value this form
    ''' builds into SQL goes through it.
    ''' </summary>
    Private Function Texto_Sql(ByVal texto As String) As String
        Return Replace(Replace(texto, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Updates the loaded row by its code with the current field values; registration date, last
    ''' consumption date and credit are not written, so they keep their stored values. Decimal
    ''' fields swap comma for point, e.g. 2,50 is sent as 2.50.
    ''' </summary>
    Private Sub Alterar_Cliente()

        sql = "update cliente set cnpj_cpf = '" & Texto_Sql(Me.txt_cpf.Text) & "', razao_social = '" & Texto_Sql(Me.txt_razao_social.Text) & "', endereco = '" & Texto_Sql(Me.txt_endereco.Text) & "', numero = '" & Texto_Sql(Me.txt_numero.Text) & "', complemento = '" & Texto_Sql(Me.txt_complemento.Text) & "', id_bairro = '" & Texto_Sql(Me.txt_id_bairro.Text) & "', bairro = '" & Texto_Sql(Me.cmb_bairro.Text) & "', uf = '" & Texto_Sql(Me.cmb_uf.Text) & "', cidade = '" & Texto_Sql(Me.cmb_cidade.Text) & "', cep = '" & Texto_Sql(Me.txt_cep.Text) & "', ie_rg = '" & Texto_Sql(Me.txt_rg.Text) & "', telefone_1 = '" & Texto_Sql(Me.txt_telefone_1.Text) & "', telefone_2 = '" & Texto_Sql(Me.txt_telefone_2.Text) & "', celular = '" & Texto_Sql(Me.txt_celular.Text) & "',  ponto_referencia = '" & Texto_Sql(Me.txt_ponto_referencia.Text) & "', taxa_entrega = '" & Texto_Sql(Replace(Me.txt_taxa_entrega.Text, ",", ".")) & "', status = '" & Texto_Sql(Me.cmb_status.Text) & "', observacao = '" & Texto_Sql(Me.txt_observacao.Text) & "', email = '" & Texto_Sql(Me.txt_email.Text) & "', consumidor_final = '" & Texto_Sql(Me.cmb_consumidor_final.Text) & "', desconto_do_cliente = '" & Texto_Sql(Replace(Me.txt_desconto_cliente.Text, ",", ".")) & "', sexo = '" & Texto_Sql(txt_sexo.Text) & "' where id_cliente = '" & Texto_Sql(Me.txt_id_cliente.Text) & "'"
        Conexao.Execute(sql)


        ' The name is copied into every contas_receber row with this code, so those rows show the
        ' new name after a rename.
        sql = "update contas_receber set razao_social = '" & Texto_Sql(Me.txt_razao_social.Text) & "' where id_cliente = '" & Texto_Sql(Me.txt_id_cliente.Text) & "'"
        Conexao.Execute(sql)

    End Sub

    ''' <summary>
    ''' Refills the neighbourhood list in name order; Items are cleared first so the repeated calls
    ''' from GotFocus don't duplicate entries.
    ''' </summary>
    Private Sub Carregar_Bairro()

        Me.cmb_bairro.Items.Clear()

        TB = CreateObject("ADODB.Recordset")
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from bairro order by nome_bairro", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do Until TB.EOF = True

                cmb_bairro.Items.Add(TB.Fields("nome_bairro").Value)

                TB.MoveNext()
            Loop
        End If

    End Sub
    ''' <summary>
    ''' Runs only when a code is present; answering No just clears the form, while Yes deletes the
    ''' row by code and then clears.
    ''' </summary>
    Private Sub Rotina_Excluir_Cliente()

        If Me.txt_id_cliente.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir este registro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")

            If vPergunta = vbNo Then
                Call Rotina_Limpar_Cliente()
                Exit Sub
            End If


            Conexao.Execute("delete from cliente where id_cliente = '" & Texto_Sql(Me.txt_id_cliente.Text) & "'")
            Call Rotina_Limpar_Cliente()

        End If

    End Sub

    ''' <summary>
    ''' The state list is bound as a data source, with SP placed ahead of the alphabetical rest so
    ''' it is the first entry.
    ''' </summary>
    Private Sub Carregar_Estado()
        Dim estados() As String = {"SP", "AC", "AL", "AM", "BA", "CE", "DF", "ES", "GO", _
                                   "MA", "MT", "MS", "MG", "PA", "PR", "PE", "PI", "RJ", _
                                   "RN", "RS", "RO", "RR", "SC", "SE", "TO"}
        cmb_uf.DataSource = estados

    End Sub

    ''' <summary>
    ''' A keystroke for which SoNumeros returns 0 is discarded and every other key passes unchanged;
    ''' the same filter is repeated on the CEP, phone, mobile, CPF/CNPJ, delivery fee and discount
    ''' fields.
    ''' </summary>
    Private Sub txt_numero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_numero.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_cep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cep.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_telefone_1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_telefone_1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_cpf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cpf.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_telefone_2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_telefone_2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_celular_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_celular.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the code as well as every data field and puts focus on the code field, ready for the
    ''' next lookup; the data-only reset is kept separate so loading a row can reuse it without
    ''' losing the code being loaded.
    ''' </summary>
    Private Sub Rotina_Limpar_Cliente()

        txt_id_cliente.Text = ""
        Limpar_Dados_Cliente()
        txt_id_cliente.Focus()

    End Sub

    ' Every field the customer row loads back to its empty default.
    Private Sub Limpar_Dados_Cliente()
        txt_cpf.Text = ""
        txt_razao_social.Text = ""
        txt_endereco.Text = ""
        txt_numero.Text = ""
        txt_complemento.Text = ""
        cmb_bairro.Text = ""
        txt_id_bairro.Text = ""
        cmb_uf.Text = ""
        cmb_cidade.Text = ""
        txt_cep.Text = ""
        txt_rg.Text = ""
        txt_telefone_1.Text = ""
        txt_telefone_2.Text = ""
        txt_celular.Text = ""
        txt_ponto_referencia.Text = ""
        ' Defaults for a new customer: fee, discount and credit start at 0,00, status at Sim and
        ' final consumer at S.
        txt_taxa_entrega.Text = "0,00"
        cmb_status.Text = "Sim"
        txt_sexo.Text = ""
        txt_observacao.Text = ""
        txt_email.Text = ""
        cmb_consumidor_final.Text = "S"
        txt_taxa_entrega.Text = "0,00"
        txt_desconto_cliente.Text = "0,00"
        lbl_valor_credito.Text = "0,00"
    End Sub
    ''' <summary>
    ''' Reloads the city list from the bacen table for the typed state each time the state field is
    ''' left with text; an empty state leaves the previous list in place.
    ''' </summary>
    Private Sub cmb_uf_LostFocus(sender As Object, e As EventArgs) Handles cmb_uf.LostFocus

        If Me.cmb_uf.Text <> "" Then

            Me.cmb_cidade.Items.Clear()

            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from bacen where UF = '" & Texto_Sql(Me.cmb_uf.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                Do Until TB.EOF = True

                    cmb_cidade.Items.Add(TB.Fields("municipio").Value)

                    TB.MoveNext()
                Loop
            End If

        End If


    End Sub

    Private Sub txt_taxa_entrega_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_entrega.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalizes the fee to two decimals, e.g. 5 becomes 5,00 under a comma-decimal culture; an
    ''' empty field becomes 0,00. CDbl reads the text in the current culture, so the typed separator
    ''' has to be that culture's.
    ''' </summary>
    Private Sub txt_taxa_entrega_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_entrega.LostFocus
        If Me.txt_taxa_entrega.Text <> "" Then
            Dim Valor As Double = CDbl(Me.txt_taxa_entrega.Text)
            Me.txt_taxa_entrega.Text = Valor.ToString("#0.00")
        Else
            Me.txt_taxa_entrega.Text = "0,00"
        End If
    End Sub
    ''' <summary>
    ''' Fills the form from the current row of TB, so it must be called right after a lookup has
    ''' positioned TB on the customer, as txt_id_cliente_LostFocus does.
    ''' </summary>
    Private Sub Atualizar_Formulario_Cliente()
        ' Every loaded field is first reset to its empty default.
        Limpar_Dados_Cliente()
        ' A column that cannot be assigned, such as a null, is skipped and its control keeps the
        ' default set above, while the remaining fields still load.
        On Error Resume Next
        dt_data_cadastro.Value = TB.Fields("data_cadastro").Value
        txt_cpf.Text = TB.Fields("cnpj_cpf").Value
        txt_razao_social.Text = TB.Fields("razao_social").Value
        txt_endereco.Text = TB.Fields("endereco").Value
        txt_numero.Text = TB.Fields("numero").Value
        txt_complemento.Text = TB.Fields("complemento").Value
        cmb_bairro.Text = TB.Fields("bairro").Value
        cmb_uf.Text = TB.Fields("uf").Value
        cmb_cidade.Text = TB.Fields("cidade").Value
        txt_cep.Text = TB.Fields("cep").Value
        txt_rg.Text = TB.Fields("ie_rg").Value
        txt_telefone_1.Text = TB.Fields("telefone_1").Value
        txt_telefone_2.Text = TB.Fields("telefone_2").Value
        txt_celular.Text = TB.Fields("celular").Value
        txt_ponto_referencia.Text = TB.Fields("ponto_referencia").Value
        ' Amounts are shown with two decimals, e.g. a stored 3.5 shows as 3,50 under a
        ' comma-decimal culture; the save routines turn the comma back into a point.
        txt_taxa_entrega.Text = Format(TB.Fields("taxa_entrega").Value, "##0.00")
        txt_id_bairro.Text = TB.Fields("id_bairro").Value
        cmb_status.Text = TB.Fields("status").Value
        txt_sexo.Text = TB.Fields("sexo").Value
        txt_observacao.Text = TB.Fields("observacao").Value
        ' The last consumption date and the credit are loaded for display only; neither save
        ' routine in this form writes them.
        dt_data_ultimo_consumo.Value = TB.Fields("data_ultimo_consumo").Value
        txt_email.Text = TB.Fields("email").Value
        cmb_consumidor_final.Text = TB.Fields("consumidor_final").Value
        txt_desconto_cliente.Text = Format(TB.Fields("desconto_do_cliente").Value, "#0.00")
        lbl_valor_credito.Text = Format(TB.Fields("valor_credito").Value, "#0.00")

    End Sub

    ''' <summary>
    ''' The typed code is padded to six digits before the lookup, so 42 searches for 000042, the
    ''' same form the save routine gives generated codes.
    ''' </summary>
    Private Sub txt_id_cliente_LostFocus(sender As Object, e As EventArgs) Handles txt_id_cliente.LostFocus

        If Me.txt_id_cliente.Text <> "" Then
            Me.txt_id_cliente.Text = Me.txt_id_cliente.Text.PadLeft(6, "0")

            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where id_cliente = '" & Texto_Sql(Me.txt_id_cliente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' With no match the code is cleared and the other fields are left as they are, so a
            ' save creates a new customer.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Call Atualizar_Formulario_Cliente()
            Else
                Me.txt_id_cliente.Text = ""


            End If
        End If
    End Sub


    ''' <summary>
    ''' Looks up the neighbourhood by its exact name and fills its id and delivery fee, overwriting
    ''' any fee typed earlier; an unknown name only shows a message and leaves the id and fee as
    ''' they were.
    ''' </summary>
    Private Sub cmb_bairro_LostFocus(sender As Object, e As EventArgs) Handles cmb_bairro.LostFocus

        If Me.cmb_bairro.Text <> "" Then

            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from bairro where nome_bairro = '" & Texto_Sql(Me.cmb_bairro.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                Me.txt_id_bairro.Text = TB.Fields("id_bairro").Value
                Me.txt_taxa_entrega.Text = Format(TB.Fields("taxa_entrega").Value, "##0.00")
            Else
                MsgBox("Bairro não encontrado.", MsgBoxStyle.Information, "Informação")

                Exit Sub
            End If
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click

        Rotina_Salvar_Cliente()

    End Sub

    ''' <summary>
    ''' A non-empty code here means a lookup found the row, because txt_id_cliente_LostFocus clears
    ''' codes with no match, so the row is updated; an empty code means a new customer.
    ''' </summary>
    Private Sub Rotina_Salvar_Cliente()

        ' The name is the only required field; without it nothing is written and focus returns to
        ' the code field.
        If Me.txt_razao_social.Text = "" Then
            MsgBox("Informe a nome do cliente.", MsgBoxStyle.Critical, "Erro.")
            Me.txt_id_cliente.Focus()
            Exit Sub
        End If

        ' The next code is the highest existing one plus one. Rows are ordered by code, which
        ' sorts correctly as text because codes are zero-padded to six digits: a last code of
        ' 000041 gives 41 + 1 = 42, padded to 000042. With no rows the first code is 000001.
        If Me.txt_id_cliente.Text = "" Then
            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente order by id_cliente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveLast()

                Me.txt_id_cliente.Text = TB.Fields("id_cliente").Value + 1

                Me.txt_id_cliente.Text = Me.txt_id_cliente.Text.PadLeft(6, "0")

            Else
                Me.txt_id_cliente.Text = "000001"
            End If
            Call Gravar_Cliente()

        Else
            Call Alterar_Cliente()
        End If

        ' After either write the whole form is cleared, so the saved values are no longer shown.
        Rotina_Limpar_Cliente()
        Me.txt_id_cliente.Focus()

    End Sub

    ''' <summary>
    ''' Inserts a new row with the generated code; the registration date is written in year, month,
    ''' day order, and the fee and discount have their comma turned into a point. Last consumption
    ''' date and credit are not included.
    ''' </summary>
    Private Sub Gravar_Cliente()

        sql = "insert into cliente (id_cliente,data_cadastro,cnpj_cpf,razao_social,endereco,numero,complemento,bairro,uf,cidade,cep,ie_rg, telefone_1,telefone_2,celular,ponto_referencia,taxa_entrega,id_bairro,status,sexo,observacao,email,consumidor_final,desconto_do_cliente) values ('" & Texto_Sql(Me.txt_id_cliente.Text) & "','" & Format(Me.dt_data_cadastro.Value, "yyyy/MM/dd") & "', '" & Texto_Sql(Me.txt_cpf.Text) & "','" & Texto_Sql(Me.txt_razao_social.Text) & "','" & Texto_Sql(Me.txt_endereco.Text) & "','" & Texto_Sql(Me.txt_numero.Text) & "','" & Texto_Sql(Me.txt_complemento.Text) & "', '" & Texto_Sql(Me.cmb_bairro.Text) & "','" & Texto_Sql(Me.cmb_uf.Text) & "','" & Texto_Sql(Me.cmb_cidade.Text) & "','" & Texto_Sql(Me.txt_cep.Text) & "','" & Texto_Sql(Me.txt_rg.Text) & "', '" & Texto_Sql(Me.txt_telefone_1.Text) & "','" & Texto_Sql(Me.txt_telefone_2.Text) & "','" & Texto_Sql(Me.txt_celular.Text) & "','" & Texto_Sql(Me.txt_ponto_referencia.Text) & "','" & Texto_Sql(Replace(Me.txt_taxa_entrega.Text, ",", ".")) & "', '" & Texto_Sql(Me.txt_id_bairro.Text) & "','" & Texto_Sql(Me.cmb_status.Text) & "','" & Texto_Sql(Me.txt_sexo.Text) & "','" & Texto_Sql(Me.txt_observacao.Text) & "','" & Texto_Sql(Me.txt_email.Text) & "','" & Texto_Sql(Me.cmb_consumidor_final.Text) & "', '" & Texto_Sql(Replace(txt_desconto_cliente.Text, ",", ".")) & "')"
        Conexao.Execute(sql)


    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        frm_pesq_cliente.MdiParent = frm_menu
        frm_pesq_cliente.Show()

    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_Cliente()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Cliente()
    End Sub

    ''' <summary>
    ''' Upper-cases the entry and accepts only M or F; anything else shows a message and puts focus
    ''' back, leaving the value in place.
    ''' </summary>
    Private Sub txt_sexo_LostFocus(sender As Object, e As EventArgs) Handles txt_sexo.LostFocus

        If Me.txt_sexo.Text <> "" Then

            Me.txt_sexo.Text = Me.txt_sexo.Text.ToUpper

            If Me.txt_sexo.Text <> "M" And Me.txt_sexo.Text <> "F" Then
                MsgBox("Informação incorreta. Informe M para masculino e F para feminino.", MsgBoxStyle.Information, "Informação.")
                Me.txt_sexo.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only for a new customer: if any row already has this first phone number, a message is shown
    ''' and the whole form is cleared, code included.
    ''' </summary>
    Private Sub txt_telefone_1_LostFocus(sender As Object, e As EventArgs) Handles txt_telefone_1.LostFocus
        If Me.txt_id_cliente.Text = "" And Me.txt_telefone_1.Text <> "" Then

            TB = CreateObject("ADODB.Recordset")
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where telefone_1 = '" & Texto_Sql(Me.txt_telefone_1.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

            If TB.RecordCount > 0 Then

                MsgBox("Telefone já cadastrado.", MsgBoxStyle.Information, "Informação.")

                Call Rotina_Limpar_Cliente()
            End If

        End If
    End Sub

    Private Sub txt_razao_social_LostFocus(sender As Object, e As EventArgs) Handles txt_razao_social.LostFocus
        Me.txt_razao_social.Text = Me.txt_razao_social.Text.ToUpper
    End Sub

    ''' <summary>
    ''' The length picks the check: 11 characters are checked as a CPF and 14 as a CNPJ. A failed
    ''' check only warns and the value stays, while any other length warns and returns focus to the
    ''' field.
    ''' </summary>
    Private Sub txt_cpf_LostFocus(sender As Object, e As EventArgs) Handles txt_cpf.LostFocus

        If Me.txt_cpf.Text <> "" Then

            If Len(Me.txt_cpf.Text) = 11 Then
                If CheckCPF(Me.txt_cpf.Text) = False Then
                    vMensagem = MsgBox("CPF inválido", MsgBoxStyle.Critical, "Aviso")
                End If

            ElseIf Len(Me.txt_cpf.Text) = 14 Then
                If checkCGC(Me.txt_cpf.Text) = False Then
                    vMensagem = MsgBox("CNPJ inválido", MsgBoxStyle.Critical, "Aviso")
                End If
            Else
                MsgBox("Quantidade de caracteres inválida.", MsgBoxStyle.Information, "Informação.")
                Me.txt_cpf.Focus()
            End If

        End If

    End Sub

    Private Sub txt_cpf_TextChanged(sender As Object, e As EventArgs) Handles txt_cpf.TextChanged

    End Sub

    Private Sub cmb_bairro_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_bairro.SelectedIndexChanged

    End Sub

    Private Sub cmb_bairro_Click(sender As Object, e As EventArgs) Handles cmb_bairro.Click

    End Sub

    ''' <summary>
    ''' The neighbourhood list is rebuilt from the database every time the combo gets focus, so
    ''' neighbourhoods added elsewhere appear without reopening the form.
    ''' </summary>
    Private Sub cmb_bairro_GotFocus(sender As Object, e As EventArgs) Handles cmb_bairro.GotFocus
        Call Carregar_Bairro()
    End Sub

    Private Sub txt_razao_social_TextChanged(sender As Object, e As EventArgs) Handles txt_razao_social.TextChanged

    End Sub

    Private Sub txt_desconto_cliente_TextChanged(sender As Object, e As EventArgs) Handles txt_desconto_cliente.TextChanged

    End Sub

    Private Sub txt_desconto_cliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_desconto_cliente.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Points are turned into commas before parsing, so 5.5 becomes 5,5, which CDbl reads as 5.5
    ''' under a comma-decimal culture and shows as 5,50; an empty field becomes 0,00.
    ''' </summary>
    Private Sub txt_desconto_cliente_LostFocus(sender As Object, e As EventArgs) Handles txt_desconto_cliente.LostFocus

        txt_desconto_cliente.Text = Replace(txt_desconto_cliente.Text, ".", ",")

        If txt_desconto_cliente.Text <> "" Then
            Dim Valor As Double = CDbl(txt_desconto_cliente.Text)
            txt_desconto_cliente.Text = Valor.ToString("#0.00")

        Else
            txt_desconto_cliente.Text = "0,00"
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_X_Help.ShowDialog()


    End Sub
End Class
