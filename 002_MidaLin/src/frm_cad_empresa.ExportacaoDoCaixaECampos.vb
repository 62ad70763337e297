' Form code that copies every row of the caixa_af table read through Conexao into qm_caixa_af
' through Conexao1, and that formats, filters and looks up values in several company settings
' boxes. The export loop and the lookups share the form-level recordset field TB. Button7_Click_1
' positions TB on each row, and Exportar_Caixa_Af reads that current row, so it needs TB open and
' not at EOF. LostFocus handlers normalize numbers and codes when the user leaves a box. KeyPress
' handlers drop characters that SoNumeros rejects.
Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    Private Sub Button7_Click_1(sender As Object, e As EventArgs) Handles Button7.Click

        ' The MyConex settings are assigned before Conexao_Mysql1 is called. Rows are then read
        ' through Conexao and written through Conexao1 in Exportar_Caixa_Af.
        vLocal_Acesso = "servidor-exemplo.example"
        MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name1 = "Conexão com Mysql"
        MyConex.Host1 = vLocal_Acesso
        MyConex.User1 = "<USUARIO_BANCO>"
        MyConex.Senha1 = "<SENHA_BANCO>"
        MyConex.Porta1 = "3306"
        MyConex.Banco1 = "exemplo_commerce"
        Conexao_Mysql1()

        TB = New ADODB.Recordset
        ' A client-side cursor fills in RecordCount, which the check below relies on. With zero
        ' rows no message is shown and the recordset is only closed.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from caixa_af", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            Dim vFalhas As Integer = 0

            Do Until TB.EOF = True

                ' Errors do not stop the loop from here on. A row that fails is counted and skipped,
                ' and the loop moves on to the next record.
                On Error Resume Next
                ' Err is cleared before each row so that Err.Number afterwards reflects only this
                ' row's export, not an error left from an earlier row.
                Err.Clear()
                Exportar_Caixa_Af()
                ' Exportar_Caixa_Af has no handler of its own, so an error inside it comes back
                ' here and is counted.
                If Err.Number <> 0 Then vFalhas = vFalhas + 1
                TB.MoveNext()

            Loop

            ' For example, 10 rows with 2 failing inserts give the warning reporting 2 rows not
            ' exported.
            If vFalhas = 0 Then
                MsgBox("Exportação efetuada com sucesso.", vbInformation, "Informação.")
            Else
                MsgBox("Exportação concluída com " & vFalhas & " registro(s) não exportado(s).", vbExclamation, "Informação.")
            End If

        End If

        ' After a non-empty export, On Error Resume Next is still in effect here, so an error from
        ' Close is also ignored.
        TB.Close()

    End Sub

    ''' <summary>
    ''' Inserts the row TB currently points to into qm_caixa_af. It builds a fresh command on each
    ''' call, so parameters from the previous row never accumulate.
    ''' </summary>
    Private Sub Exportar_Caixa_Af()

        Dim vCmd As New ADODB.Command
        vCmd.ActiveConnection = Conexao1
        ' The 35 placeholders are bound by position. Their count and order must match both the
        ' column list and the vValores array, so adding a column means changing all three.
        vCmd.CommandText = "insert into qm_caixa_af(id_caixa,id_usuario,hora_abertura,data_abertura,hora_fechamento,data_fechamento,valor_total,valor_desconto, valor_dinheiro,valor_cheque,valor_cartao_debito,valor_cartao_credito,valor_ticket,status,valor_abertura,valor_sangria, valor_entrada,valor_garcom,valor_troco,valor_fiado,valor_entrega,valor_pagamento_parcial,turno,caminho_arquivo,valor_app_delivery, debito_mastercard,debito_visa,debito_elo,debito_outros,credito_mastercard,credito_visa,credito_elo,credito_outros,qtde_pessoa, cnpj) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

        ' Text columns are concatenated with an empty string so that a Null field becomes an empty
        ' string. Money columns have decimal commas replaced by dots, e.g. 12,50 becomes 12.50.
        ' The CNPJ comes from txt_cnpj rather than from the row, so every exported row gets
        ' whatever that box currently holds.
        Dim vValores() As String = {TB.Fields("id_caixa").Value & "", TB.Fields("id_usuario").Value & "", TB.Fields("hora_abertura").Value & "", TB.Fields("data_abertura").Value & "",
            TB.Fields("hora_fechamento").Value & "", TB.Fields("data_fechamento").Value & "", Replace(TB.Fields("valor_Total").Value, ",", "."),
            Replace(TB.Fields("valor_desconto").Value, ",", "."), Replace(TB.Fields("valor_dinheiro").Value, ",", "."), Replace(TB.Fields("valor_cheque").Value, ",", "."),
            Replace(TB.Fields("valor_cartao_debito").Value, ",", "."), Replace(TB.Fields("valor_cartao_credito").Value, ",", "."), Replace(TB.Fields("valor_ticket").Value, ",", "."),
            TB.Fields("status").Value & "", Replace(TB.Fields("valor_abertura").Value, ",", "."), Replace(TB.Fields("valor_sangria").Value, ",", "."), Replace(TB.Fields("valor_entrada").Value, ",", "."),
            Replace(TB.Fields("valor_garcom").Value, ",", "."), Replace(TB.Fields("valor_troco").Value, ",", "."), Replace(TB.Fields("valor_fiado").Value, ",", "."), Replace(TB.Fields("valor_entrega").Value, ",", "."),
            Replace(TB.Fields("valor_pagamento_parcial").Value, ",", "."), TB.Fields("turno").Value & "", TB.Fields("caminho_arquivo").Value & "", Replace(TB.Fields("valor_app_delivery").Value, ",", "."),
            Replace(TB.Fields("debito_mastercard").Value, ",", "."), Replace(TB.Fields("debito_visa").Value, ",", "."), Replace(TB.Fields("debito_elo").Value, ",", "."), Replace(TB.Fields("debito_outros").Value, ",", "."),
            Replace(TB.Fields("credito_mastercard").Value, ",", "."), Replace(TB.Fields("credito_visa").Value, ",", "."), Replace(TB.Fields("credito_elo").Value, ",", "."), Replace(TB.Fields("credito_outros").Value, ",", "."),
            Replace(TB.Fields("qtde_pessoa").Value, ",", "."), txt_cnpj.Text}

        For Each vValor As String In vValores
            ' Every value is sent as adVarChar sized to its own length. Math.Max keeps that size
            ' at least 1, since an empty string would give 0; an empty turno, for example, is sent
            ' with size 1.
            vCmd.Parameters.Append(vCmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vValor)), vValor))
        Next

        vCmd.Execute()

    End Sub

    Private Sub txt_valor_adicional_flacao_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_adicional_flacao.LostFocus

        ' Non-empty text is converted to Double using the current culture and written back with
        ' two decimals, e.g. 3,5 becomes 3,50 under a comma-decimal culture. An empty box gets the
        ' literal 0,00.
        If txt_valor_adicional_flacao.Text <> "" Then
            Dim vValor As Double
            vValor = txt_valor_adicional_flacao.Text
            txt_valor_adicional_flacao.Text = vValor.ToString("#0.00")
        Else
            txt_valor_adicional_flacao.Text = "0,00"
        End If

    End Sub

    Private Sub txt_valor_adicional_flacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_adicional_flacao.KeyPress
        Dim vCar As Short
        ' Asc gives the character code, and SoNumeros returns 0 for a character it rejects.
        ' Setting Handled then stops that key from reaching the box.
        vCar = Asc(e.KeyChar)
        vCar = SoNumeros(vCar)
        If vCar = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Same SoNumeros filter as txt_valor_adicional_flacao_KeyPress.
    ''' </summary>
    Private Sub txt_pedido_minimo_restaurante_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim vCar As Short
        vCar = Asc(e.KeyChar)
        vCar = SoNumeros(vCar)
        If vCar = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_minima_entrega_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim vCar As Short
        vCar = Asc(e.KeyChar)
        vCar = SoNumeros(vCar)
        If vCar = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_km_entrega_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim vCar As Short
        vCar = Asc(e.KeyChar)
        vCar = SoNumeros(vCar)
        If vCar = 0 Then e.Handled = True
    End Sub

    Private Sub Label132_Click(sender As Object, e As EventArgs) Handles Label132.Click

        ' ShowDialog opens the form modally, so this handler waits until it is closed.
        frm_mensagem_qrcode.ShowDialog()

    End Sub

    Private Sub txt_bilhete_GotFocus(sender As Object, e As EventArgs) Handles txt_bilhete.GotFocus

        ' With KeyPreview off while this box has focus, form-level key handlers do not see its
        ' keystrokes. The LostFocus handler below turns it back on.
        Me.KeyPreview = False

    End Sub

    Private Sub txt_bilhete_LostFocus(sender As Object, e As EventArgs) Handles txt_bilhete.LostFocus

        Me.KeyPreview = True

    End Sub

    ''' <summary>
    ''' Same two-decimal normalization as txt_valor_adicional_flacao, with 0,00 for an empty box.
    ''' </summary>
    Private Sub txt_aliquota_imposto_LostFocus(sender As Object, e As EventArgs) Handles txt_aliquota_imposto.LostFocus

        If txt_aliquota_imposto.Text <> "" Then
            Dim vValor As Double
            vValor = txt_aliquota_imposto.Text
            txt_aliquota_imposto.Text = vValor.ToString("#0.00")
        Else
            txt_aliquota_imposto.Text = "0,00"
        End If

    End Sub

    Private Sub txt_taxa_cartao_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_cartao.LostFocus

        If txt_taxa_cartao.Text <> "" Then
            Dim vValor As Double
            vValor = txt_taxa_cartao.Text
            txt_taxa_cartao.Text = vValor.ToString("#0.00")
        Else
            txt_taxa_cartao.Text = "0,00"
        End If

    End Sub

    ''' <summary>
    ''' Same character filter as the other KeyPress handlers.
    ''' </summary>
    Private Sub txt_aliquota_imposto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_aliquota_imposto.KeyPress
        Dim vCar As Short
        vCar = Asc(e.KeyChar)
        vCar = SoNumeros(vCar)
        If vCar = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_cartao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_cartao.KeyPress
        Dim vCar As Short
        vCar = Asc(e.KeyChar)
        vCar = SoNumeros(vCar)
        If vCar = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_consumacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_consumacao.KeyPress
        Dim vCar As Short
        vCar = Asc(e.KeyChar)
        vCar = SoNumeros(vCar)
        If vCar = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_consumacao_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_consumacao.LostFocus

        If txt_taxa_consumacao.Text <> "" Then
            Dim vValor As Double
            vValor = txt_taxa_consumacao.Text
            txt_taxa_consumacao.Text = vValor.ToString("#0.00")
        Else
            txt_taxa_consumacao.Text = "0,00"
        End If

    End Sub

    Private Sub txt_mesa_isenta_LostFocus(sender As Object, e As EventArgs) Handles txt_mesa_isenta.LostFocus

        If txt_mesa_isenta.Text <> "" Then
            ' Pads with leading zeros to four characters, e.g. 7 becomes 0007. Text already four
            ' or more characters long is unchanged, and an empty box stays empty.
            txt_mesa_isenta.Text = txt_mesa_isenta.Text.PadLeft(4, "0")
        End If

    End Sub

    Private Sub txt_id_produto_couvert_LostFocus(sender As Object, e As EventArgs) Handles txt_id_produto_couvert.LostFocus
        If txt_id_produto_couvert.Text <> "" Then

            ' Padding to six digits happens before the lookup, so typing 123 searches for 000123,
            ' matched as text.
            txt_id_produto_couvert.Text = txt_id_produto_couvert.Text.PadLeft(6, "0")

            ' TBPESQ is a form-level field and is replaced on every lookup.
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim vCmd As New ADODB.Command
            vCmd.ActiveConnection = Conexao
            vCmd.CommandText = "Select * from produto where id_produto = ?"
            vCmd.Parameters.Append(vCmd.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_produto_couvert.Text)), txt_id_produto_couvert.Text))
            TBPESQ.Open(vCmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' On a miss the label keeps its previous description, and focus is sent back to the
            ' box, so leaving it again repeats the lookup. Clearing the box clears the label
            ' instead.
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                lbl_descricao_produto_couvert.Text = TBPESQ.Fields("descricao").Value
            Else
                MsgBox("Produto não encontrado.", vbInformation, "Informação crítica")
                txt_id_produto_couvert.Focus()
            End If

        Else
            lbl_descricao_produto_couvert.Text = ""
        End If
    End Sub

    Private Sub cmb_desc_prod_balanca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_desc_prod_balanca.SelectedIndexChanged

    End Sub

    Private Sub cmb_desc_prod_balanca_LostFocus(sender As Object, e As EventArgs) Handles cmb_desc_prod_balanca.LostFocus
        If cmb_desc_prod_balanca.Text <> "" Then
            ' This reuses the form-level TB field that the export loop walks, replacing whatever
            ' recordset TB held.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim vCmd As New ADODB.Command
            vCmd.ActiveConnection = Conexao
            vCmd.CommandText = "Select * from produto where descricao = ?"
            vCmd.Parameters.Append(vCmd.CreateParameter("descricao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_desc_prod_balanca.Text)), cmb_desc_prod_balanca.Text))
            TB.Open(vCmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Only the first row whose description matches exactly is used. When none matches, or
            ' the box is empty, the code box is cleared.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_cod_prod_balanca.Text = TB.Fields("id_produto").Value
            Else
                txt_cod_prod_balanca.Text = ""
            End If
        Else
            txt_cod_prod_balanca.Text = ""
        End If
    End Sub

End Class
