' Keeps the cashier screen's list of open tables current and prints a customer's bill from the
' unpaid rows of comanda_b_temp. A timer reloads the tables and recolours them by status, and it
' is paused while a bill is printed so the two do not run at once. Printing first re-sums the
' unpaid rows and goes ahead only if that sum matches the subtotal on screen. A matrix printer
' gets a fixed-width text file copied to the chosen printer path; other printers go through a
' PrintDocument. Each path then marks the table's closing state in mesa.
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is switched off for the length of the reload and recolouring, so a slow
        ' database read cannot let a second tick start on top of the first; it is switched back on
        ' at the end.
        Timer1.Enabled = False
        lbl_hora.Text = Now.ToLongTimeString

        If vFormatoMesa = "Lista" Then
            Carregar_Mesa_Aberta()
        Else
            Carregar_Mesa_Aberta_1()
        End If

        Carregar_Cores_Mesa()

        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Splits the unpaid total by the length of id_referencia. A 4-character reference counts as a
    ''' table and anything longer than 7 counts as delivery. A 5- to 7-character reference, or one
    ''' shorter than 4, is left out of both sums. The results go to the conference form's labels.
    ''' </summary>
    Public Sub Somar_Mesa_Aberta()
        vSoma_Valor = 0
        vSoma_Valor_delivery = 0
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from comanda_b_temp where pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vSoma_Valor = 0
            Do While TB.EOF = False
                If Len(TB("id_referencia").Value) = 4 Then
                    vSoma_Valor += CDbl(TB("valor_total").Value)
                Else
                    If Len(TB("id_referencia").Value) > 7 Then
                        vSoma_Valor_delivery += CDbl(TB("valor_total").Value)
                    End If
                End If

                TB.MoveNext()
            Loop
            frm_pesq_conferir_caixa.lbl_valor_aberto.Text = Format(vSoma_Valor, "##0.00")
            frm_pesq_conferir_caixa.lbl_valor_aberto_delivery.Text = Format(vSoma_Valor_delivery, "##0.00")
        Else
            ' With no unpaid rows the labels get the literal comma-decimal zero, which is the same
            ' form Format gives in the comma-decimal culture these screens use.
            frm_pesq_conferir_caixa.lbl_valor_aberto.Text = "0,00"
            frm_pesq_conferir_caixa.lbl_valor_aberto_delivery.Text = "0,00"
        End If

    End Sub

    ''' <summary>
    ''' Only the list layout is recoloured. Cell 3 holds the table status: 's' is orange, 'e' is red
    ''' and any other value is white. When preparation-time control is on, a row whose time in cell
    ''' 2 is already past gets PaleVioletRed, which overrides the status colour.
    ''' </summary>
    Private Sub Carregar_Cores_Mesa()
        If vFormatoMesa = "Lista" Then
            Dim wtotRowmes As Integer = dbg_mesas.RowCount - 1
            For i As Integer = 0 To wtotRowmes
                If dbg_mesas.Rows(i).Cells(3).Value = "s" Then
                    dbg_mesas.Rows(i).DefaultCellStyle.BackColor = Color.Orange
                ElseIf dbg_mesas.Rows(i).Cells(3).Value = "e" Then
                    dbg_mesas.Rows(i).DefaultCellStyle.BackColor = Color.Red
                Else
                    dbg_mesas.Rows(i).DefaultCellStyle.BackColor = Color.White
                End If

                If wControlar_Tempo_Preparo = "Sim" Then
                    Dim wHoraPreparo As String = Format(Now, "HH:mm")
                    ' The comparison is on text, so cell 2 must hold the same zero-padded HH:mm
                    ' form for the order to hold.
                    If (dbg_mesas.Rows(i).Cells(2).Value) < wHoraPreparo Then
                        dbg_mesas.Rows(i).DefaultCellStyle.BackColor = Color.PaleVioletRed
                    End If
                End If
            Next
        Else

        End If
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing or DBNull. It doubles backslashes and single quotes so
    ''' that the value can sit inside a quoted SQL literal, so O'Hara becomes O''Hara.
    ''' </summary>
    Private Function Sql_Texto(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    'Imprime somente
    Private Sub bt_imprimir_conta_Click(sender As Object, e As EventArgs) Handles bt_imprimir_conta.Click

        ' Printing is only allowed when the bill on screen matches the database, so the refresh is
        ' held off while the check and the print take place.
        Timer1.Enabled = False

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' With no second reference the rows are matched on id_referencia alone. Otherwise the
        ' id_mesa in the second box must match as well, which is the same choice Imprimir_Conta
        ' makes.
        If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then
            TBPESQ.Open("select * from comanda_b_temp where id_referencia = '" & Sql_Texto(txt_comanda.Text) & "' and pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TBPESQ.Open("select * from comanda_b_temp where id_referencia = '" & Sql_Texto(txt_comanda.Text) & "' and id_mesa = '" & Sql_Texto(txt_comanda1.Text) & "' and pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        Dim w_Soma As Object
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            Do While TBPESQ.EOF = False
                ' The running total is re-formatted to two decimals on each pass, so it ends up as
                ' text that can be compared with the subtotal box. For example, rows of 10 and 5,5
                ' give "10,00" and then "15,50".
                w_Soma = Format((w_Soma + TBPESQ("valor_total").Value), "#0.00")
                TBPESQ.MoveNext()
            Loop
        End If
        ' A mismatch means items were added or paid after the bill was loaded, so the operator
        ' must reload it before printing.
        If w_Soma = txt_valor_sub_total.Text Then
            Imprimir_Conta()
        Else
            MsgBox("Atualize a conta para a impressão.", MsgBoxStyle.Critical, "Aviso")
        End If

        vQuantidadeDeliveryAberto = 0
        vQuantidadeMesaAberta = 0
        ' This always reloads the card view, whatever vFormatoMesa says, after resetting the
        ' open-table and open-delivery counters.
        Carregar_Mesa_Aberta_1()
        Timer1.Enabled = True
    End Sub

    Private Sub Carregar_Detalhe_Abertos()
        flow_mesas.Controls.Clear()
    End Sub

    ''' <summary>
    ''' Needs a reference in txt_comanda. The matrix branch builds a 42-column text receipt and
    ''' sends it by copying the file. The other branch prints a PrintDocument picked by paper width.
    ''' Both set pedido_fechamento to 'e' for the table, and the status colouring shows that value
    ''' in red.
    ''' </summary>
    Private Sub Imprimir_Conta()
        Dim TotLinha As Double

        TotLinha = 0
        If txt_comanda.Text <> "" Then

            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then
                TBPESQ.Open("select * from comanda_b_temp where id_referencia = '" & Sql_Texto(txt_comanda.Text) & "' and pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                TBPESQ.Open("select * from comanda_b_temp where id_referencia = '" & Sql_Texto(txt_comanda.Text) & "' and id_mesa = '" & Sql_Texto(txt_comanda1.Text) & "' and pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
            If vMarcaImpressora = "MATRICIAL" Then
                ' From here on an error skips only the failing statement. Later writes and the copy
                ' still run, and both updates run only when the copy succeeds.
                On Error Resume Next
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then
                    TB.Open("select * from comanda_b_temp where id_referencia = '" & Sql_Texto(txt_comanda.Text) & "' and pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    TB.Open("select * from comanda_b_temp where id_referencia = '" & Sql_Texto(txt_comanda.Text) & "' and id_mesa = '" & Sql_Texto(txt_comanda1.Text) & "' and pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If
                ' TB stays on its first row here. That row supplies the waiter, the internal id
                ' and the reference for the header, and the item loop below then starts from the
                ' same row, so it still prints every item.
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPESQ.Open("Select * from usuario where id_usuario = '" & Sql_Texto(TB("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        vGarcomDaMesa = TBPESQ("nome").Value
                    End If
                    vPesquisa = TB("id_interno").Value
                    vPesquisa1 = TB("id_referencia").Value
                    Dim VNomeArq
                    ' The file name joins the reference, the current date and time, the first
                    ' item's id_interno and the suffix "CT.txt", so that bills printed at
                    ' different times do not overwrite each other.
                    VNomeArq = vPesquisa1 & Format(Now, "ddMMyyyyhhmmss") & vPesquisa & "CT.txt"
                    Dim regFile As StreamWriter = File.CreateText("c:\MidaLin\Comandas\" & VNomeArq)
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
                    If vMarcaImpressora = "EPSON" Then
                        regFile.WriteLine(Chr(27) & "E")
                    End If
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        regFile.WriteLine(TBPESQ("razao_social").Value)
                    End If
                    TBPESQ.Close()

                    regFile.WriteLine("COMANDA MESA/TELEFONE: " & vPesquisa1)
                    If txt_comanda1.Text <> "" Then
                        regFile.WriteLine("REFERENCIA 2:          " & txt_comanda1.Text)
                    End If

                    If vMarcaImpressora = "EPSON" Then
                        regFile.WriteLine(Chr(27) & "F")
                    End If

                    regFile.WriteLine("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""))
                    TBPESQ1 = New ADODB.Recordset
                    TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' The stay time is looked up by the first reference only, even when a second
                    ' reference is in use.
                    TBPESQ1.Open("Select * from mesa where id_mesa = '" & Sql_Texto(txt_comanda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ1.RecordCount > 0 Then
                        TBPESQ1.MoveFirst()
                        Dim vHoraInicial As Date = Format(TBPESQ1("hora_mesa_inicial").Value, "HH:mm")
                        Dim vHoraFinal As Date = lbl_hora.Text
                        ' Moves the end time to the next day when the table crossed midnight. For
                        ' example, a start of 23:40 and a current time of 00:15 become 00:15 on
                        ' the following day, which gives 35 minutes instead of a negative count.
                        If vHoraFinal < vHoraInicial Then vHoraFinal = vHoraFinal.AddDays(1)
                        regFile.WriteLine("Tempo de permanencia: " & DateDiff(DateInterval.Minute, vHoraInicial, vHoraFinal) & " Minutos")
                    End If
                    regFile.WriteLine("------------------------------------------")
                    regFile.WriteLine("Qtde Produto              Vlr.Unit.  Total")
                    Do While TB.EOF = False
                        ' The columns are 4 for quantity, 1 space, 24 for the description (cut and
                        ' padded), 6 for the unit price and 7 for the total, which makes the 42
                        ' characters of the dashed rule. PadLeft never truncates, so a unit price
                        ' such as 1234,56 (7 characters) pushes the columns to the right.
                        regFile.WriteLine(TB("quantidade").Value.ToString.PadLeft(4, " ") & " " & Mid(TB("descricao_produto").Value, 1, 24).PadRight(24, " ") & Format(TB("valor_unitario").Value, "##0.00").PadLeft(6, " ") & Format(TB("valor_total").Value, "##0.00").PadLeft(7, " "))
                        TB.MoveNext()
                    Loop
                    regFile.WriteLine("------------------------------------------")
                    regFile.WriteLine("Subtotal.........................." & txt_valor_sub_total.Text.PadLeft(8, " "))
                    regFile.WriteLine("Taxa de servico (+)..............." & txt_valor_garcom.Text.PadLeft(8, " "))
                    regFile.WriteLine("Valor Pagamento Parcial (-)......." & txt_valor_pagamento_parcial.Text.PadLeft(8, " "))
                    regFile.WriteLine("Valor Desconto (-)................" & txt_valor_desconto.Text.PadLeft(8, " "))
                    regFile.WriteLine("Total............................." & txt_valor_falta.Text.PadLeft(8, " "))
                    regFile.WriteLine("------------------------------------------")
                    regFile.WriteLine("DIVISAO DA CONTA")
                    ' The amount still owed is divided among 2 to 7 people and each share is
                    ' rounded to two decimals. For example, 100,00 gives 33,33 for 3P.
                    regFile.WriteLine("2P = " & Format((txt_valor_falta.Text / 2), "0.00").PadLeft(6, " ") & _
                                     " 3P = " & Format((txt_valor_falta.Text / 3), "0.00").PadLeft(6, " ") & _
                                     " 4P = " & Format((txt_valor_falta.Text / 4), "0.00").PadLeft(6, " "))
                    regFile.WriteLine("5P = " & Format((txt_valor_falta.Text / 5), "0.00").PadLeft(6, " ") & _
                                     " 6P = " & Format((txt_valor_falta.Text / 6), "0.00").PadLeft(6, " ") & _
                                     " 7P = " & Format((txt_valor_falta.Text / 7), "0.00").PadLeft(6, " "))
                    regFile.WriteLine()
                    regFile.WriteLine("Garcom: " & vGarcomDaMesa)
                    regFile.WriteLine()
                    regFile.WriteLine()
                    regFile.WriteLine()
                    regFile.WriteLine()
                    regFile.WriteLine()
                    regFile.WriteLine(Chr(27) & "m", Len(Chr(27) & "m"))
                    regFile.Close()
                    ' Clears any error ignored while the file was being written, so the check
                    ' below reacts only to the result of the copy.
                    Err.Clear()
                    ' The receipt reaches the matrix printer by copying the file to the device or
                    ' share path named in the combo box, replacing anything already there.
                    File.Copy("c:\MidaLin\Comandas\" & VNomeArq, cmb_impressora_caixa.Text, True)
                    If Err.Number = 0 Then
                        ' Marks as printed the rows whose id_interno equals the first item's.
                        Conexao.Execute("update comanda_b_temp set impresso = 'Sim' where id_interno = '" & Sql_Texto(vPesquisa) & "'")
                        Conexao.Execute("update mesa set pedido_fechamento = 'e' where id_mesa = '" & Sql_Texto(txt_comanda.Text) & "'")
                    End If
                End If
            Else
                ' The PrintDocument is chosen by paper width: 58mm rolls get ImpConta58mm and any
                ' other width gets ImpConta. On this path the table status is updated without
                ' checking whether printing worked.
                If vTamanho_Bobina = "58mm" Then
                    ImpConta58mm = New PrintDocument
                    ImpConta58mm.Print()
                Else
                    ImpConta = New PrintDocument
                    ImpConta.Print()
                End If
                Conexao.Execute("update mesa set pedido_fechamento = 'e' where id_mesa = '" & Sql_Texto(txt_comanda.Text) & "'")
            End If
        Else
            MsgBox("Informe uma referencia para impressão da conta.", MsgBoxStyle.Information, "Informação.")
            txt_comanda.Focus()
        End If
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        ' Prints the accumulated products before the bill fields are cleared, then reloads the
        ' list of tables.
        Imprimir_Produtos_Acumulados()
        Carregar_Mesa_Aberta()
        Limpar_Conta()
        Limpar_Valores_Comanda()
        pnl_entregador.Visible = False
        txt_comanda.Focus()
    End Sub

    Private Sub Button4_Click_2(sender As Object, e As EventArgs) Handles Button4.Click

        log_data = Now
        log_Usuario = txt_usuario.Text
        log_movimento = "Efetuada pesquisa dos recebimentos do caixa."
        log_formulario = Me.Name
        Log()

        ' The detailed report is opened for the cashier session shown in lbl_prox_caixa, after the
        ' request has been logged.
        frm_pesq_apuracao_caixa_detalhado.lbl_id_caixa.Text = lbl_prox_caixa.Text
        frm_pesq_apuracao_caixa_detalhado.ShowDialog()
    End Sub

    Private Sub txt_valor_assina_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_assina.KeyPress
        Dim Tecla As Short = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        ' A zero from SoNumeros marks the key as not allowed; setting Handled stops it from
        ' reaching the box.
        If Tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_assina_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_assina.LostFocus
        ' A typed dot becomes a comma so the amount reads under the comma-decimal culture. For
        ' example, "12.5" turns into 12,50, and an empty box becomes "0,00".
        txt_valor_assina.Text = Replace(txt_valor_assina.Text, ".", ",")
        Dim wValor As Double
        If txt_valor_assina.Text <> "" Then
            wValor = txt_valor_assina.Text
            txt_valor_assina.Text = wValor.ToString("#0.00")
        Else
            txt_valor_assina.Text = "0,00"
        End If
        Calcular_Soma()

        ' A signed (on-account) amount needs a customer. When customers are not tied to the order,
        ' the customer search opens and vOnde_Vou tells it to return to this form. Otherwise the
        ' customer key is "00" followed by the order reference.
        If txt_valor_assina.Text > 0 Then
            If vIndexar_Cliente_Comanda = "Nao" Then
                vOnde_Vou = "frm_cad_caixa"
                frm_pesq_cliente.MdiParent = frm_menu
                frm_pesq_cliente.Show()
                frm_pesq_cliente.txt_pesquisa.Focus()
            Else
                vPesquisa_Cliente_Fiado = "00" & txt_comanda.Text
            End If
        End If
    End Sub

    'Botao para abrir tela do cupom sat
    Private Sub Button3_Click_2(sender As Object, e As EventArgs) Handles Button3.Click

        ' Opens the SAT tools or the NFC-e tools, depending on the fiscal mode, and logs the
        ' request; any other mode does nothing.
        If vImpFiscal = "SAT" Then
            log_data = Now
            log_Usuario = txt_usuario.Text
            log_movimento = "Solicitado ferramentas do SAT"
            log_formulario = Me.Name
            Log()

            frm_cad_cupom_sat.Show()

        ElseIf vImpFiscal = "CF" Then
            log_data = Now
            log_Usuario = txt_usuario.Text
            log_movimento = "Solicitado ferramentas do Cupom Fiscal"
            log_formulario = Me.Name
            Log()

            frm_cad_NFCe.Show()
        End If

    End Sub

    Private Sub dbg_mesas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_mesas.CellDoubleClick
        ' The reference is read from column 0 of the current row rather than from the clicked
        ' cell's event arguments, and it is loaded into the order box before the lookup runs.
        vPesquisa = dbg_mesas.Item(0, dbg_mesas.CurrentRow.Index).Value
        txt_comanda.Text = vPesquisa
        If txt_comanda.Text <> "" Then
            Consultar_Comanda()
            ' Focus goes to the cash field only when the loaded bill already shows a cash amount
            ' above zero.
            If txt_valor_dinheiro.Text > 0 Then
                txt_valor_dinheiro.Focus()
            End If
        End If
    End Sub
End Class
