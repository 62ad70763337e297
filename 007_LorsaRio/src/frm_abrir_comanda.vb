''' <summary>
''' Opens a table or tab record for a customer. It checks that the typed id exists in mesa and is
''' closed, marks it open with the customer name, and copies the id into frm_cad_pdv's comanda
''' field. The save button first requires an id and a name, and it may register the customer by
''' phone when vCad_Cliente_Comanda is "Sim". F2 opens without those checks or the registration.
''' Lost-focus handlers pad the id, warn about blocked tabs, and fill in name, phone and observation
''' from cliente. Every query goes through Comando and replaces the shared recordset TB.
''' </summary>
Public Class frm_abrir_comanda
    Private Sub frm_abrir_comanda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 calls the short routine, which skips the empty-field checks in bt_salvar_Click and
        ' never registers a customer.
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Abrir_Comanda_1()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Builds a command on Conexao and appends one input parameter per value, in order, so the
    ''' values bind to the "?" marks from left to right.
    ''' </summary>
    Private Function Comando(ByVal sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each valor As String In valores
            ' The size is at least 1, so an empty string still gets a positive length; for
            ' example, "" gets size 1 and "0007" gets size 4.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Abrir_Comanda()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("Select * from mesa where id_mesa = ?", txt_id_mesa.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            ' Appending "" turns a Null field into "", so a Null mesa_aberta does not equal "Nao"
            ' and goes to the already-open message.
            If TB.Fields("mesa_aberta").Value & "" = "Nao" Then
                Comando("update mesa set mesa_aberta = 'Sim', nome_cliente = ?, retira = 'Nao' where id_mesa = ?", txt_nome.Text, txt_id_mesa.Text).Execute()
                frm_cad_pdv.txt_id_comanda.Text = txt_id_mesa.Text

                ' The customer is looked up by phone only. A customer with this phone who already
                ' exists is only reported and is not inserted again.
                If vCad_Cliente_Comanda = "Sim" Then
                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open(Comando("Select * from cliente where telefone_1 = ?", txt_telefone.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TB.RecordCount > 0 Then
                        MsgBox("Cliente encontra-se cadastrado", MsgBoxStyle.Information, "Informação.")
                    Else
                        TB = New ADODB.Recordset
                        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' Ordering by id_cliente and moving to the last row gives the highest id,
                        ' which becomes the base for the next one.
                        TB.Open("Select * from cliente order by id_cliente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TB.RecordCount > 0 Then
                            TB.MoveLast()
                            ' The field value is converted to a number before adding 1, and the
                            ' next line pads it to six digits; for example, "000041" becomes 42
                            ' and then "000042".
                            txt_id_cliente.Text = TB.Fields("id_cliente").Value + 1
                            txt_id_cliente.Text = txt_id_cliente.Text.PadLeft(6, "0")
                        Else
                            txt_id_cliente.Text = "000001"
                        End If
                        ' Only id, registration date, CPF, name and phone are stored, and the date
                        ' is written as yyyy/MM/dd.
                        Comando("insert into cliente(id_cliente,data_cadastro,cnpj_cpf,razao_social,telefone_1) value (?, ?, ?, ?, ?)", txt_id_cliente.Text, Format(Now, "yyyy/MM/dd"), txt_cpf.Text, txt_nome.Text, txt_telefone.Text).Execute()
                    End If
                End If

                ' The form closes only after a successful opening, so a failed lookup leaves the
                ' typed values in place for correction.
                Me.Close()
            Else
                MsgBox("Mesa encontra-se em aberta. Verifique", MsgBoxStyle.Information, "Informação.")
            End If
        Else
            MsgBox("Comanda/Mesa não encontrada", MsgBoxStyle.Information, "Informação.")
            txt_id_mesa.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same steps as Rotina_Abrir_Comanda, but without the customer registration branch.
    ''' </summary>
    Private Sub Rotina_Abrir_Comanda_1()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("Select * from mesa where id_mesa = ?", txt_id_mesa.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            If TB.Fields("mesa_aberta").Value & "" = "Nao" Then
                Comando("update mesa set mesa_aberta = 'Sim', nome_cliente = ?, retira = 'Nao' where id_mesa = ?", txt_nome.Text, txt_id_mesa.Text).Execute()
                frm_cad_pdv.txt_id_comanda.Text = txt_id_mesa.Text

                Me.Close()
            Else
                MsgBox("Mesa encontra-se em aberta. Verifique", MsgBoxStyle.Information, "Informação.")
            End If
        Else
            MsgBox("Comanda/Mesa não encontrada", MsgBoxStyle.Information, "Informação.")
            txt_id_mesa.Focus()
        End If
    End Sub

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when the user leaves the id field, so the padded id is already in place before a save
    ''' or F2 reads it.
    ''' </summary>
    Private Sub txt_id_mesa_LostFocus(sender As Object, e As System.EventArgs) Handles txt_id_mesa.LostFocus
        If txt_id_mesa.Text <> "" Then
            ' Pads to four digits to match the stored ids, so "7" becomes "0007".
            txt_id_mesa.Text = txt_id_mesa.Text.PadLeft(4, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando("Select * from mesa where id_mesa = ?", txt_id_mesa.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' A blocked tab is only reported in frm_mensagem. Nothing here stops a later save
                ' from opening it.
                If TB.Fields("comanda_bloqueada").Value = "Sim" Then
                    frm_mensagem.Show()
                    frm_mensagem.lbl_mensagem.Text = "Comanda bloqueada. Verifique."
                    Exit Sub
                Else

                End If
            Else

            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Both the id and the name must be filled in before opening, and focus moves to the first
    ''' empty one.
    ''' </summary>
    Private Sub bt_salvar_Click(sender As System.Object, e As System.EventArgs) Handles bt_salvar.Click
        If txt_id_mesa.Text <> "" Then
            If txt_nome.Text <> "" Then
                Call Rotina_Abrir_Comanda()
            Else
                MsgBox("Informe o nome do cliente.", MsgBoxStyle.Information, "Informação")
                txt_nome.Focus()
            End If
        Else
            MsgBox("Informe o codigo da comanda ou da mesa.", MsgBoxStyle.Information, "Informação.")
            txt_id_mesa.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Hides the observation button and clears every field, so values from an earlier use of the
    ''' form do not carry over.
    ''' </summary>
    Private Sub frm_abrir_comanda_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Button1.Visible = False
        txt_id_mesa.Text = ""
        txt_id_cliente.Text = ""
        txt_nome.Text = ""
        txt_cpf.Text = ""
        txt_telefone.Text = ""
        txt_id_mesa.Focus()
    End Sub

    Private Sub txt_cpf_LostFocus(sender As Object, e As System.EventArgs) Handles txt_cpf.LostFocus
        If txt_cpf.Text <> "" Then
            ' Anything under 11 characters is rejected and focus is sent back; for example, a
            ' 10-digit entry shows the warning.
            If Len(txt_cpf.Text) < 11 Then
                MsgBox("Quantidade de números do CPF incorretos", MsgBoxStyle.Information, "Informação.")
                txt_cpf.Focus()
            Else
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Comando("Select * from cliente where cnpj_cpf = ?", txt_cpf.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    ' From here on, any error in this procedure skips to the next statement, so a
                    ' failing field read leaves the earlier values as they were.
                    On Error Resume Next

                    txt_nome.Text = TB.Fields("razao_social").Value
                    txt_telefone.Text = TB.Fields("telefone_1").Value

                    lbl_mensagem_cliente.Text = TB.Fields("observacao").Value
                    Dim temObservacao As Boolean = False
                    ' The label and Button1 are shown only when the customer has a non-empty
                    ' observation.
                    temObservacao = TB.Fields("observacao").Value <> ""
                    If temObservacao Then
                        lbl_mensagem_cliente.Visible = True
                        Button1.Visible = True
                    Else
                        lbl_mensagem_cliente.Visible = False
                        Button1.Visible = False
                    End If
                End If
            End If
        Else

        End If
    End Sub

    Private Sub txt_telefone_LostFocus(sender As Object, e As System.EventArgs) Handles txt_telefone.LostFocus
        If txt_telefone.Text <> "" Then
            ' The error skipping starts before the query, so a failed open or read here also
            ' continues silently.
            On Error Resume Next
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando("Select * from cliente where telefone_1 = ?", txt_telefone.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_nome.Text = TB.Fields("razao_social").Value
                txt_telefone.Text = TB.Fields("telefone_1").Value

                lbl_mensagem_cliente.Text = TB.Fields("observacao").Value
                Dim temObservacao As Boolean = False
                temObservacao = TB.Fields("observacao").Value <> ""
                If temObservacao Then
                    lbl_mensagem_cliente.Visible = True
                    Button1.Visible = True
                Else
                    lbl_mensagem_cliente.Visible = False
                    Button1.Visible = False
                End If
            End If
        Else

        End If
    End Sub

    Private Sub txt_telefone_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_telefone.TextChanged

    End Sub

    Private Sub frm_abrir_comanda_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and sent as Tab, so it moves between fields instead of submitting.
        If e.KeyChar = Convert.ToChar(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Hides the observation and closes the form without opening the tab.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        lbl_mensagem_cliente.Visible = False
        Button1.Visible = False
        Me.Close()
    End Sub
End Class
