' Records manual stock entries and decreases for one product at a time. Each movement is written
' to the produto table and to a kardex ledger through parameterized ADO commands built by
' Criar_Comando. Choosing a product or supplier by name fills the id, unit, current stock and
' prices on LostFocus. Saving (button or F2) adds the quantity; the decrease button or F3
' subtracts it after a permission check, a confirmation and an optional notification email. The
' shared recordset TB is reopened by most methods, so each lookup replaces the previous one. The
' printed receipt reads the form fields, so printing must happen before the form is cleared.
Imports System.Drawing.Printing
Imports System.Net

Public Class frm_cad_estoque

    ''' <summary>
    ''' Holds empresa.imp_mov_estoque as read in Load; only the exact value "Sim" makes the save
    ''' button print a receipt.
    ''' </summary>
    Private vImp_Mov_Estoque As String
    ''' <summary>
    ''' A new PrintDocument is assigned before each print, and WithEvents attaches
    ''' ImpResumo_PrintPage to it on assignment; Print() with no printer settings goes to the
    ''' default printer.
    ''' </summary>
    Private WithEvents ImpResumo As PrintDocument

    ''' <summary>
    ''' Draws a single-page receipt inside a 285 by 50 framed header at the page origin. The header
    ''' holds the company name from the first empresa row, a title and the current time. Below it
    ''' come the product, observation and quantity, taken straight from the form controls, so it
    ''' must run before Rotina_Limpar_Estoque.
    ''' </summary>
    Private Sub ImpResumo_PrintPage(ByVal sender As Object,
               ByVal e As PrintPageEventArgs) Handles ImpResumo.PrintPage
        Dim Fonte As Font = New Font(
                "Arial", 12, FontStyle.Bold)
        Dim Fonte2 As Font = New Font(
                "Arial", 8, FontStyle.Regular)
        Dim vLinha As Integer

        Dim x As Single = e.MarginBounds.Left
        Dim xRetangulo As Single = 0
        Dim y As Single = 0
        Dim width As Single = 285
        Dim height As Single = 50

        Dim rectF1 As New RectangleF(xRetangulo, y, width, height)
        Dim myPen As New Pen(Drawing.Color.Black)

        e.Graphics.DrawRectangle(myPen, xRetangulo, y, width, height)

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

        ' Se o arquivo conter registros (contagem maior que 0), ... Then
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            ' Skipped when empresa has no rows, leaving the header frame without a company name.
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, Fonte, Brushes.Black, 3, 5, New StringFormat)
        End If
        TBPESQ.Close()

        e.Graphics.DrawString("ENTRADA DE ESTOQUE", Fonte2, Brushes.Black, 3, 30, New StringFormat)
        vLinha = 55
        e.Graphics.DrawString("Data/Hora:" & Format(Now, "dd/MM/yyyy HH:mm:ss"), Fonte2, Brushes.Black, 0, vLinha, New StringFormat)
        vLinha += 10
        e.Graphics.DrawString("", Fonte2, Brushes.Black, 0, vLinha, New StringFormat)


        vLinha += 5

        Dim vNomeProduto As String
        vNomeProduto = txt_id_produto.Text & "-" & cmb_descricao_produto.Text

        ' Product text longer than 31 characters wraps once: with id "12" and a 45-character
        ' description the text is 48 characters, so characters 1 to 31 print on the first line and
        ' 32 to 48 print 20 units lower, indented to x=50. Anything past character 61 is not
        ' printed.
        If Len(vNomeProduto) <= 31 Then
            e.Graphics.DrawString("Produto   " & vNomeProduto, Fonte2, Brushes.Black, 0, vLinha, New StringFormat)
        Else
            If Len(vNomeProduto) > 31 Then
                e.Graphics.DrawString("Produto   " & Mid(vNomeProduto, 1, 31), Fonte2, Brushes.Black, 0, vLinha, New StringFormat)
                vLinha += 20
                e.Graphics.DrawString(Mid(vNomeProduto, 32, 30), Fonte2, Brushes.Black, 50, vLinha, New StringFormat)
            End If
        End If

        vLinha += 20
        e.Graphics.DrawString("Obs.:" & txt_observacao.Text, Fonte2, Brushes.Black, 0, vLinha, New StringFormat)
        vLinha += 20
        e.Graphics.DrawString("Quantidade             ", Fonte2, Brushes.Black, 0, vLinha, New StringFormat)
        e.Graphics.DrawString(txt_quantidade.Text, Fonte2, Brushes.Black, 110, vLinha, New StringFormat)
        vLinha += 30
        e.Graphics.DrawString("Lançamento efetuado", Fonte2, Brushes.Black, 0, vLinha, New StringFormat)
        e.Graphics.DrawString(".", Fonte2, Brushes.Black, 0, vLinha, New StringFormat)
        ' One page only; setting this to True would make the print system call this handler again
        ' for a second page.
        e.HasMorePages = False
    End Sub


    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Estoque()
    End Sub

    ''' <summary>
    ''' Resets the numeric boxes to "0,00", using the comma decimal that CDbl and the LostFocus
    ''' formatting expect, so later CDbl calls see zero rather than empty text.
    ''' </summary>
    Private Sub Rotina_Limpar_Estoque()
        txt_id_produto.Text = ""
        cmb_descricao_produto.Text = ""
        txt_quantidade.Text = "0,00"
        txt_valor_unitario.Text = "0,00"
        txt_id_fornecedor.Text = ""
        cmb_nome_fornecedor.Text = ""
        lbl_um.Text = ""
        txt_custo_atual.Text = "0,00"
        txt_estoque_atual.Text = "0,00"
        cmb_motivo_saida_estoque.Text = ""
        txt_observacao.Text = ""
        cmb_descricao_produto.Focus()
    End Sub

    ''' <summary>
    ''' Builds a command on the shared connection with one input parameter per value, bound in order
    ''' to the "?" markers of vSql, so the value count must match the marker count. Null values
    ''' become empty strings, and the size is at least 1 so an empty string still gets a valid
    ''' parameter length.
    ''' </summary>
    Private Function Criar_Comando(ByVal vSql As String, ByVal ParamArray vValores() As String) As ADODB.Command
        Dim Comando As New ADODB.Command
        Comando.ActiveConnection = Conexao
        Comando.CommandText = vSql
        For Each vValor As String In vValores
            Dim vTexto As String = If(vValor, "")
            Comando.Parameters.Append(Comando.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vTexto)), vTexto))
        Next
        Return Comando
    End Function

    ''' <summary>
    ''' F2 saves and prints, F3 decreases stock, Escape closes the form, and F5 does nothing.
    ''' </summary>
    Private Sub frm_cad_estoque_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then

            ' Rotina_Somar_Estoque shows its own messages on invalid input. The repeated checks
            ' below mean printing and clearing only follow a write, and F2 prints whether or not
            ' vImp_Mov_Estoque is "Sim".
            Rotina_Somar_Estoque()
            If txt_id_produto.Text <> "" AndAlso CDbl(txt_quantidade.Text) > 0 AndAlso CDbl(txt_valor_unitario.Text) > 0 Then
                ImpResumo = New PrintDocument
                ImpResumo.Print()
                Rotina_Limpar_Estoque()
            End If
        ElseIf e.KeyCode = Keys.F3 Then

            ' The permission is read again here because the key reaches bt_excluir_Click directly,
            ' bypassing the Enabled state set in Load. With no permissao row for the user, nothing
            ' happens.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from permissao where id_usuario = ?", vUsuario), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                If TB.Fields("diminuir_estoque").Value = 0 Then
                    MsgBox("Sem permissão para fazer essa operação.", MsgBoxStyle.Information, "Informação.")
                    Exit Sub
                Else
                    bt_excluir_Click(bt_excluir, EventArgs.Empty)
                End If
            End If

        ElseIf e.KeyCode = Keys.F5 Then


        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Validates in order (product, quantity, unit value) and stops at the first failure with a
    ''' message and focus on that field. On success it stores the new stock and the last-purchase
    ''' data, then adds the kardex entry.
    ''' </summary>
    Private Sub Rotina_Somar_Estoque()
        If txt_id_produto.Text <> "" Then
            If CDbl(txt_quantidade.Text) > 0 Then
                If CDbl(txt_valor_unitario.Text) > 0 Then
                    sql = "update produto set quantidade_estoque = ?, data_ultima_compra = ?, valor_ultima_compra = ?, ultimo_fornecedor = ?, ultima_quantidade_comprada = ? where id_produto = ?"
                    ' New stock is the typed quantity plus the loaded stock: 5,00 + 10,50 gives
                    ' 15.5. That Double becomes text in the current culture and any comma is
                    ' replaced by a dot, giving "15.5". The purchase date is today, not the date
                    ' picker.
                    Criar_Comando(sql, Replace(CDbl(txt_quantidade.Text) + CDbl(txt_estoque_atual.Text), ",", "."), Format(Now, "yyyy-MM-dd"), Replace(txt_valor_unitario.Text, ",", "."), txt_id_fornecedor.Text, Replace(txt_quantidade.Text, ",", "."), txt_id_produto.Text).Execute()
                    ' Must follow the update while txt_estoque_atual still holds the old stock,
                    ' since the ledger records both old stock and old stock plus quantity.
                    Lancar_Kardex_Somando()
                Else
                    MsgBox("Informe o valor do produto.", MsgBoxStyle.Information, "Informação")
                    txt_valor_unitario.Focus()
                    Exit Sub
                End If
            Else
                MsgBox("Informe a quantidade que será movimentada.", MsgBoxStyle.Information, "Informação.")
                txt_quantidade.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Informe o produto que será movimentado.", MsgBoxStyle.Information, "Informação.")
            cmb_descricao_produto.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Mirrors Rotina_Somar_Estoque for decreases, but with no unit-value check and only the stock
    ''' column updated.
    ''' </summary>
    Private Sub Rotina_Diminuir_Estoque()
        If txt_id_produto.Text <> "" Then
            If CDbl(txt_quantidade.Text) > 0 Then
                sql = "update produto set quantidade_estoque = ? where id_produto = ?"
                ' No floor is applied: a stock of 2,00 with a quantity of 5,00 stores "-3".
                Criar_Comando(sql, Replace(CDbl(txt_estoque_atual.Text) - CDbl(txt_quantidade.Text), ",", "."), txt_id_produto.Text).Execute()
                Lancar_Kardex_Subtraindo()
            Else
                MsgBox("Informe a quantidade que será movimentada.", MsgBoxStyle.Information, "Informação.")
                txt_quantidade.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Informe o produto que será movimentado.", MsgBoxStyle.Information, "Informação.")
            cmb_descricao_produto.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub frm_cad_estoque_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Turns Enter into Tab so the user moves to the next field with Enter, and Handled
        ' suppresses the original key.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_estoque_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only the first empresa row is read; with no rows vImp_Mov_Estoque stays Nothing and the
        ' save button never prints.
        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vImp_Mov_Estoque = TB.Fields("imp_mov_estoque").Value
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from permissao where id_usuario = ?", vUsuario), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' A zero diminuir_estoque disables the decrease button; with no permissao row the
            ' button keeps its designer state.
            If TB.Fields("diminuir_estoque").Value = 0 Then
                bt_excluir.Enabled = False
            Else
                bt_excluir.Enabled = True
            End If
        End If

        Carregar_Produtos()
        Carregar_Impressora()
        ' Set after the lists load so a save check before any product lookup sees zero instead of
        ' empty text.
        txt_valor_unitario.Text = "0,00"

    End Sub

    Private Sub Carregar_Impressora()

    End Sub

    ''' <summary>
    ''' Fills the description list in alphabetical order. The list is not cleared first, so it
    ''' relies on being called once, from Load.
    ''' </summary>
    Private Sub Carregar_Produtos()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient    ' Use cursor no cliente (client-side cursor)
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)   ' Open recordset

        ' Se o arquivo conter registros (contagem maior que 0), ... Then
        If TB.RecordCount > 0 Then
            TB.MoveFirst()  ' Move to first record in recordset
            Do While Not TB.EOF
                cmb_descricao_produto.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()   ' Next record in recordsets
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Clears and refills the supplier list on every call, so repeated focus changes do not
    ''' duplicate names.
    ''' </summary>
    Private Sub Carregar_Fornecedores()
        cmb_nome_fornecedor.Items.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient    ' Use cursor no cliente (client-side cursor)
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)   ' Open recordset

        ' Se o arquivo conter registros (contagem maior que 0), ... Then
        If TB.RecordCount > 0 Then
            TB.MoveFirst()  ' Move to first record in recordset
            Do While Not TB.EOF
                cmb_nome_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()   ' Next record in recordsets
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Looks up the product by exact description text and fills its id, stock, cost, unit and, as
    ''' the unit value, its valor_venda.
    ''' </summary>
    Private Sub cmb_descricao_produto_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_produto.LostFocus
        If cmb_descricao_produto.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient    ' Use cursor no cliente (client-side cursor)
            TB.Open(Criar_Comando("Select * from produto where descricao = ?", cmb_descricao_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)   ' Open recordset

            ' Se o arquivo conter registros (contagem maior que 0), ... Then
            If TB.RecordCount > 0 Then
                TB.MoveFirst()  ' Move to first record in recordset
                ' From here on, an error while reading or formatting a field skips that assignment
                ' and the method continues; a null um, for example, leaves lbl_um unchanged.
                On Error Resume Next
                txt_id_produto.Text = TB.Fields("id_produto").Value
                txt_estoque_atual.Text = Format(TB.Fields("quantidade_estoque").Value, "##0.00")
                txt_custo_atual.Text = Format(TB.Fields("valor_custo").Value, "#0.00")
                lbl_um.Text = TB.Fields("um").Value
                txt_valor_unitario.Text = Format(TB.Fields("valor_venda").Value, "#0.00")

            Else
                ' An unknown description clears the id, so saving and decreasing refuse with
                ' "Informe um produto." The other fields keep their previous values.
                txt_id_produto.Text = ""
            End If
            TB.Close()
        End If

    End Sub

    Private Sub cmb_nome_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_fornecedor.LostFocus
        If cmb_nome_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient    ' Use cursor no cliente (client-side cursor)
            TB.Open(Criar_Comando("Select * from fornecedor where razao_social = ?", cmb_nome_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)   ' Open recordset

            ' Se o arquivo conter registros (contagem maior que 0), ... Then
            If TB.RecordCount > 0 Then
                TB.MoveFirst()  ' Move to first record in recordset
                ' When no supplier matches, the earlier txt_id_fornecedor value is kept.
                txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
            End If
            TB.Close()
        End If

    End Sub

    Private Sub txt_quantidade_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade.LostFocus
        If txt_quantidade.Text <> "" Then
            ' Normalizes typed text to two decimals in the current culture, for example "3"
            ' becomes "3,00" under a comma-decimal culture. Text that CDbl cannot parse raises an
            ' exception here.
            Dim wValor As Double = CDbl(txt_quantidade.Text)
            Dim wSaida As String = wValor.ToString("#0.00")
            txt_quantidade.Text = wSaida
        Else
            txt_quantidade.Text = "0,00"
        End If
    End Sub

    Private Sub txt_valor_unitario_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_unitario.LostFocus
        If txt_valor_unitario.Text <> "" Then
            Dim wValor As Double = CDbl(txt_valor_unitario.Text)
            Dim wSaida As String = wValor.ToString("#0.00")
            txt_valor_unitario.Text = wSaida
        Else
            txt_valor_unitario.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Performs the same checks as Rotina_Somar_Estoque, with its own messages, before calling it.
    ''' </summary>
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        If txt_id_produto.Text <> "" Then
            If CDbl(txt_quantidade.Text) > 0 Then
                If CDbl(txt_valor_unitario.Text) > 0 Then
                    Rotina_Somar_Estoque()
                    ' Printing runs before Rotina_Limpar_Estoque because the receipt reads the
                    ' form fields.
                    If vImp_Mov_Estoque = "Sim" Then
                        ImpResumo = New PrintDocument
                        ImpResumo.Print()
                    End If
                    Rotina_Limpar_Estoque()
                Else
                    MsgBox("Valor unitário informado incorretamente.", MsgBoxStyle.Critical, "Válor inválido.")
                    txt_valor_unitario.Focus()
                    Exit Sub
                End If
            Else
                MsgBox("Valor da quantidade informado incorretamente.", MsgBoxStyle.Critical, "Valor inválido.")
                txt_quantidade.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Informe um produto.", MsgBoxStyle.Critical, "Falta informar o produto.")
            txt_id_produto.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Inserts an entry movement, tipo_movimento 'E', with 12 bound values. id_cliente receives the
    ''' literal 'LCTO.ENTRADA'. valor_total is quantity times unit value, so 5,00 * 2,50 is stored
    ''' as "12.5". The date comes from dt_data_lancamento, and the observation gets the current time
    ''' appended.
    ''' </summary>
    Private Sub Lancar_Kardex_Somando()
        Criar_Comando("insert into kardex (data,id_produto,descricao_produto,um,quantidade,valor_unitario,valor_total,estoque_anterior,estoque_atual,tipo_movimento,id_fornecedor,nome_fornecedor, id_cliente,observacao) values " &
            "(?, ?, ?, ?, ?, ?, ?, ?, ?, 'E', ?, ?, 'LCTO.ENTRADA', ?)",
            Format(dt_data_lancamento.Value, "yyyy/MM/dd"), txt_id_produto.Text, cmb_descricao_produto.Text,
            lbl_um.Text,
            Replace(txt_quantidade.Text, ",", "."), Replace(txt_valor_unitario.Text, ",", "."), Replace(CDbl(txt_quantidade.Text) * CDbl(txt_valor_unitario.Text), ",", "."), Replace(txt_estoque_atual.Text, ",", "."), Replace(CDbl(txt_estoque_atual.Text) + CDbl(txt_quantidade.Text), ",", "."), txt_id_fornecedor.Text,
            cmb_nome_fornecedor.Text,
            txt_observacao.Text & " Lançado as " & Format(Now, "HH:mm:ss")).Execute()

    End Sub
    ''' <summary>
    ''' Same layout as the entry insert, but tipo_movimento is 'S', id_cliente is 'LCTO.SAIDA',
    ''' estoque_atual is old stock minus quantity, and a thirteenth value carries the exit reason
    ''' cut to its first 50 characters.
    ''' </summary>
    Private Sub Lancar_Kardex_Subtraindo()
        Criar_Comando("insert into kardex (data,id_produto,descricao_produto,um,quantidade,valor_unitario,valor_total,estoque_anterior,estoque_atual,tipo_movimento,id_fornecedor,nome_fornecedor, id_cliente,observacao,motivo_saida_estoque) values " &
            "(?, ?, ?, ?, ?, ?, ?, ?, ?, 'S', ?, ?, 'LCTO.SAIDA', ?, ?)",
            Format(dt_data_lancamento.Value, "yyyy/MM/dd"), txt_id_produto.Text, cmb_descricao_produto.Text,
            lbl_um.Text,
            Replace(txt_quantidade.Text, ",", "."), Replace(txt_valor_unitario.Text, ",", "."), Replace(CDbl(txt_quantidade.Text) * CDbl(txt_valor_unitario.Text), ",", "."), Replace(txt_estoque_atual.Text, ",", "."), Replace(CDbl(txt_estoque_atual.Text) - CDbl(txt_quantidade.Text), ",", "."), txt_id_fornecedor.Text,
            cmb_nome_fornecedor.Text,
            txt_observacao.Text & " Lançado as " & Format(Now, "HH:mm:ss"), Mid(cmb_motivo_saida_estoque.Text, 1, 50)).Execute()
    End Sub

    ''' <summary>
    ''' A decrease requires a product, a positive quantity, a non-empty observation and a positive
    ''' unit value, checked in that order, and then a Yes answer.
    ''' </summary>
    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        If txt_id_produto.Text <> "" Then
            If CDbl(txt_quantidade.Text) > 0 Then
                If txt_observacao.Text <> "" Then
                    If CDbl(txt_valor_unitario.Text) > 0 Then
                        vMensagem = MsgBox("Deseja realmente diminuir o estoque?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Pergunta.")
                        If vMensagem = vbYes Then
                            ' The email goes out before the stock write; Enviar_Email catches its
                            ' own exceptions, so a mail failure does not stop the decrease.
                            Enviar_Email()
                            Rotina_Diminuir_Estoque()
                            Rotina_Limpar_Estoque()
                            vMensagem = ""
                        Else
                            vMensagem = ""
                            Exit Sub
                        End If
                    Else
                        MsgBox("Valor unitário informado incorretamente.", MsgBoxStyle.Critical, "Válor inválido.")
                        txt_valor_unitario.Focus()
                        Exit Sub
                    End If
                Else
                    MsgBox("Informe o motivo para estar diminuindo o estoque.", MsgBoxStyle.Information, "Erro.")
                    txt_observacao.Focus()
                    Exit Sub
                End If
            Else
                MsgBox("Valor da quantidade informado incorretamente.", MsgBoxStyle.Critical, "Valor inválido.")
                txt_quantidade.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Informe um produto.", MsgBoxStyle.Critical, "Falta informar o produto.")
            txt_id_produto.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub Enviar_Email()
        Try
            ' Mail is sent only when wEmail_Baixa_Manual_Estoque is exactly "Sim". It goes to
            ' wEmail_Proprietario over SMTP on port 587 with SSL and a 30-second timeout, and the
            ' body carries the product, quantity and observation.
            If wEmail_Baixa_Manual_Estoque = "Sim" Then
                Dim Email As New Mail.MailMessage
                Email.From = New Mail.MailAddress("clientes@empresa.example")
                Email.To.Add(wEmail_Proprietario)
                Email.Subject = "Baixa Manual de estoque"
                Email.Body = "Foi feita uma baixa manual do estoque do produto " & cmb_descricao_produto.Text & " Quantidade baixada: " & txt_quantidade.Text & " Observação infomada: " & txt_observacao.Text
                Dim Smtp As New Mail.SmtpClient("mail.empresa.example")
                Smtp.Credentials = New Net.NetworkCredential("clientes@empresa.example", "SENHA_SMTP")
                Smtp.EnableSsl = True
                Smtp.Port = 587
                Smtp.Timeout = 30000
                Smtp.Send(Email)
                Smtp.Dispose()
            End If

        Catch ex As Exception
            ' Any failure, including a bad recipient address or a timeout, is discarded without a
            ' message.
            Exit Try
        End Try
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_ajuste_Click(sender As Object, e As EventArgs)
        ' Opens the product search form inside frm_menu as its MDI child and makes its save button
        ' visible after showing it.
        frm_pesq_produto.MdiParent = frm_menu
        frm_pesq_produto.Show()
        frm_pesq_produto.bt_salvar.Visible = True
    End Sub

    Private Sub cmb_descricao_produto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_descricao_produto.SelectedIndexChanged

    End Sub

    Private Sub cmb_nome_fornecedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_nome_fornecedor.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Reloads suppliers each time the combo gets focus, so newly added suppliers appear without
    ''' reopening the form.
    ''' </summary>
    Private Sub cmb_nome_fornecedor_GotFocus(sender As Object, e As EventArgs) Handles cmb_nome_fornecedor.GotFocus
        Carregar_Fornecedores()
    End Sub
End Class
