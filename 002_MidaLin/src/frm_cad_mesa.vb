''' <summary>
''' Windows Forms screen that creates a range of table records, sets or clears each table's blocked
''' flag, and lists every table in a grid with blocked ones shown in red. Saving (button or F2)
''' inserts one row per number from the start field to the end field. Blocking and unblocking
''' (buttons, F3, F4) act on the table in the start field. Every write goes through
''' Executar_Sql_Mesa on the shared Conexao connection, and Carregar_Status_Mesa rebuilds the grid
''' from the shared TB recordset. The buttons reload the grid after writing; the keys do not.
''' </summary>
Public Class frm_cad_mesa
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_mesa_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_mesa_inicial.LostFocus

        If Not txt_mesa_inicial.Text = "" Then
            ' Pads with zeros to four characters, so "7" becomes "0007". Text already four or more
            ' characters long is left as typed.
            txt_mesa_inicial.Text = txt_mesa_inicial.Text.PadLeft(4, "0")

        End If
    End Sub

    Private Sub txt_mesa_final_LostFocus(sender As Object, e As EventArgs) Handles txt_mesa_final.LostFocus

        If Not txt_mesa_final.Text = "" Then
            txt_mesa_final.Text = txt_mesa_final.Text.PadLeft(4, "0")
        End If
    End Sub
    Private Sub frm_cad_mesa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            Rotina_Gravar_Mesa()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Bloquear_Comanda()
        ElseIf e.KeyCode = Keys.F4 Then
            Rotina_Desbloquear_Comanda()

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
    Private Sub Rotina_Bloquear_Comanda()
        If Not txt_mesa_inicial.Text = "" Then
            ' The start field's text, padded or not, is bound to the single ? placeholder. No row
            ' changes if it matches no id_mesa.
            Executar_Sql_Mesa("update mesa set comanda_bloqueada = 'Sim' where id_mesa = ?", txt_mesa_inicial.Text)
            Limpar_Form_Mesa()
        Else
            MsgBox("Informe o codigo da mesa a ser bloqueada.", MsgBoxStyle.Information, "Informação")
        End If
    End Sub
    Private Sub Rotina_Desbloquear_Comanda()
        If Not txt_mesa_inicial.Text = "" Then
            Executar_Sql_Mesa("update mesa set comanda_bloqueada = 'Nao' where id_mesa = ?", txt_mesa_inicial.Text)
            Limpar_Form_Mesa()
        Else
            MsgBox("Informe o codigo da mesa a ser bloqueada.", MsgBoxStyle.Information, "Informação")
        End If
    End Sub
    ''' <summary>
    ''' Binds id_mesa as the one positional parameter, a varchar of up to 50 characters, so any
    ''' command passed here must contain exactly one ?.
    ''' </summary>
    Private Sub Executar_Sql_Mesa(comando As String, id_mesa As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando
        cmd.Parameters.Append(cmd.CreateParameter("id_mesa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 50, id_mesa))
        cmd.Execute()
    End Sub
    Private Sub frm_cad_mesa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter (character 13) is swallowed and replaced by a Tab keystroke, so Enter moves focus
        ' to the next control.
        If e.KeyChar = Convert.ToChar(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Gravar_Mesa()
        Carregar_Status_Mesa()
    End Sub
    Private Sub Rotina_Gravar_Mesa()
        ' Both fields must be non-empty and parse as integers; otherwise nothing is inserted and
        ' no message is shown.
        If Not txt_mesa_inicial.Text = "" And Not txt_mesa_final.Text = "" And Integer.TryParse(txt_mesa_inicial.Text, Nothing) And Integer.TryParse(txt_mesa_final.Text, Nothing) Then

            ' The start text box is itself the loop counter. For start 0001 and end 0003, rows
            ' 0001, 0002 and 0003 are inserted, then the start becomes 0004 and the loop stops. A
            ' start above the end inserts nothing.
            Do Until CInt(txt_mesa_inicial.Text) > CInt(txt_mesa_final.Text)
                ' From here on, a failing statement is skipped and execution moves to the next
                ' line, so a failed insert still advances to the next number.
                On Error Resume Next

                ' Only id_mesa is a parameter. The other columns get fixed starting values: table
                ' not open, order not blocked, times 00:00:00, and today's date formatted
                ' yyyy/MM/dd.
                sql = "insert into mesa (id_mesa,mesa_aberta,pedido_fechamento,pagamento_parcial,id_comanda,comanda_bloqueada,garcom_abriu,garcom_fechou,nome_cliente, retira,observacao,hora_mesa_inicial,hora_mesa_final,hora_ultimo_pedido,data_abertura,cdb,numeracao_sequencial) values (" &
                "?, " &
                "'" & "Nao" & "','" &
                "" & "', " &
                "'" & 0 & "', " &
                "'" & "" & "','" &
                "Nao" & "','" &
                "" & "','" &
                "" & "','" &
                "" & "','" &
                "" & "','" &
                "" & "', " &
                "'" & "00:00:00" & "','" &
                "00:00:00" & "','" &
                "00:00:00" & "','" &
                Format(Now, "yyyy/MM/dd") & "','" &
                "" & "','" &
                "" & "')"

                Executar_Sql_Mesa(sql, txt_mesa_inicial.Text)
                ' Increments and re-pads so each id keeps four digits; for example, "0009" becomes
                ' "0010".
                txt_mesa_inicial.Text = CStr(CInt(txt_mesa_inicial.Text) + 1)
                txt_mesa_inicial.Text = txt_mesa_inicial.Text.PadLeft(4, "0")

            Loop

            Limpar_Form_Mesa()
        End If
    End Sub
    ''' <summary>
    ''' Walks only the form's own Controls collection, so text boxes and combo boxes nested inside
    ''' containers keep their text.
    ''' </summary>
    Private Sub Limpar_Form_Mesa()
        For Each obj As Control In Controls
            If TypeOf (obj) Is TextBox Then
                DirectCast(obj, TextBox).Text = ""
            End If
        Next obj

        For Each obj As Control In Controls
            If TypeOf (obj) Is ComboBox Then
                DirectCast(obj, ComboBox).Text = ""
            End If
        Next obj


    End Sub

    Private Sub frm_cad_mesa_Load(sender As Object, e As EventArgs) Handles Me.Load
        dbg_status_mesa.RowTemplate.Height = 40
        dbg_status_mesa.EnableHeadersVisualStyles = False
        dbg_status_mesa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_status_mesa.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_status_mesa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_status_mesa.Columns(1).HeaderCell.Style.ForeColor = Color.White

        Carregar_Status_Mesa()

    End Sub
    Private Sub Carregar_Status_Mesa()
        dbg_status_mesa.Rows.Clear()

        ' TB is shared, so any recordset still open is closed before a new one replaces it.
        If TB IsNot Nothing AndAlso (TB.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then
            TB.Close()
        End If
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount reflect the number of rows fetched.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from mesa order by id_mesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()


            While Not TB.EOF
                Dim nova_linha As New DataGridViewRow
                ' An error while filling a row is skipped rather than stopping the load.
                On Error Resume Next


                nova_linha.CreateCells(dbg_status_mesa)
                nova_linha.Cells(0).Value = TB.Fields("id_mesa").Value
                nova_linha.Cells(1).Value = TB.Fields("comanda_bloqueada").Value

                dbg_status_mesa.Rows.Add(nova_linha)

                TB.MoveNext()

            End While
        End If


        ' Colouring runs after all rows are added. Only rows whose second cell equals "Sim" turn
        ' red, and all other rows keep default colours.
        For linha As Integer = 0 To dbg_status_mesa.RowCount - 1


            If dbg_status_mesa.Rows(linha).Cells(1).Value = "Sim" Then
                dbg_status_mesa.Rows(linha).Cells(0).Style.BackColor = Color.Red
                dbg_status_mesa.Rows(linha).Cells(0).Style.ForeColor = Color.White

                dbg_status_mesa.Rows(linha).Cells(1).Style.BackColor = Color.Red
                dbg_status_mesa.Rows(linha).Cells(1).Style.ForeColor = Color.White

            End If
        Next
    End Sub

    Private Sub bt_bloquear_Click(sender As Object, e As EventArgs) Handles bt_bloquear.Click
        Rotina_Bloquear_Comanda()
        Carregar_Status_Mesa()
        ' Empties the field and returns focus so the next table id can be typed straight away.
        txt_mesa_inicial.Text = ""
        txt_mesa_inicial.Focus()
    End Sub

    Private Sub bt_desbloquear_Click(sender As Object, e As EventArgs) Handles bt_desbloquear.Click
        Rotina_Desbloquear_Comanda()
        Carregar_Status_Mesa()
        txt_mesa_inicial.Text = ""
        txt_mesa_inicial.Focus()
    End Sub
End Class
