' Fills the invoice form's customer and item fields as the user leaves controls, using
' parameterised lookups built by CriarComando on the shared Conexao. Keystrokes in the quantity
' and value boxes pass through SoNumeros, and the quantity and unit value feed
' calculo_valor_unitario, which writes the line total. Adding an item checks the total and the tax
' codes in a fixed order, appends a ten-cell row to dbg_produto and sums the grid again for the
' invoice and product totals. The municipality and state codes are stored in the fields
' vCodigoMunicipio and vCodigoUf.
Partial Public Class Frm_cad_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a command whose "?" placeholders are bound by position, in argument order, to the
    ''' values passed. Each value goes in as a Unicode string.
    ''' </summary>
    Private Function CriarComando(vSql As String, ParamArray vValores() As String) As ADODB.Command
        Dim vComando As New ADODB.Command
        vComando.ActiveConnection = Conexao
        vComando.CommandText = vSql
        For Each vTexto As String In vValores
            ' Size is the text length but never below 1, so "abc" gets 3 and an empty string gets
            ' 1 instead of 0.
            vComando.Parameters.Append(vComando.CreateParameter(, ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(vTexto), 1), vTexto))
        Next
        Return vComando
    End Function

    Private Sub cmb_uf_cliente_LostFocus(sender As Object, e As EventArgs) Handles cmb_uf_cliente.LostFocus

        'BUSCAR MÚNICIPIO DO CLIENTE
        If txt_municipio_cliente.Text <> "" Then
            TB1 = New ADODB.Recordset
            ' A client-side cursor makes RecordCount report the real number of rows, which the
            ' test below depends on.
            TB1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB1.Open(CriarComando("Select * from bacen where municipio = ? and uf = ?", txt_municipio_cliente.Text, cmb_uf_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB1.RecordCount > 0 Then
                ' Only the first matching row's code is kept. With no match the previous
                ' vCodigoMunicipio stays as it was, and focus goes back to the municipality box.
                vCodigoMunicipio = TB1.Fields("codigo").Value
            Else
                MsgBox("Município não encontrado.", vbInformation + vbOKOnly, "Informação.")
                txt_municipio_cliente.Focus()
            End If
            TB1.Close()
        End If

        'CODIGO UF
        If cmb_uf_cliente.Text = "AC" Then
            vCodigoUf = "12"
        ElseIf cmb_uf_cliente.Text = "AL" Then
            vCodigoUf = "27"
        ElseIf cmb_uf_cliente.Text = "AM" Then
            vCodigoUf = "13"
        ElseIf cmb_uf_cliente.Text = "AP" Then
            vCodigoUf = "16"
        ElseIf cmb_uf_cliente.Text = "BA" Then
            vCodigoUf = "29"
        ElseIf cmb_uf_cliente.Text = "CE" Then
            vCodigoUf = "23"
        ElseIf cmb_uf_cliente.Text = "DF" Then
            vCodigoUf = "53"
        ElseIf cmb_uf_cliente.Text = "ES" Then
            vCodigoUf = "32"
        ElseIf cmb_uf_cliente.Text = "GO" Then
            vCodigoUf = "52"
        ElseIf cmb_uf_cliente.Text = "MA" Then
            vCodigoUf = "21"
        ElseIf cmb_uf_cliente.Text = "MG" Then
            vCodigoUf = "31"
        ElseIf cmb_uf_cliente.Text = "MS" Then
            vCodigoUf = "50"
        ElseIf cmb_uf_cliente.Text = "MT" Then
            vCodigoUf = "51"
        ElseIf cmb_uf_cliente.Text = "PA" Then
            vCodigoUf = "15"
        ElseIf cmb_uf_cliente.Text = "PB" Then
            vCodigoUf = "25"
        ElseIf cmb_uf_cliente.Text = "PE" Then
            vCodigoUf = "26"
        ElseIf cmb_uf_cliente.Text = "PI" Then
            vCodigoUf = "22"
        ElseIf cmb_uf_cliente.Text = "PR" Then
            vCodigoUf = "41"
        ElseIf cmb_uf_cliente.Text = "RJ" Then
            vCodigoUf = "33"
        ElseIf cmb_uf_cliente.Text = "RN" Then
            vCodigoUf = "24"
        ElseIf cmb_uf_cliente.Text = "RO" Then
            vCodigoUf = "11"
        ElseIf cmb_uf_cliente.Text = "RR" Then
            vCodigoUf = "14"
        ElseIf cmb_uf_cliente.Text = "RS" Then
            vCodigoUf = "43"
        ElseIf cmb_uf_cliente.Text = "SC" Then
            vCodigoUf = "42"
        ElseIf cmb_uf_cliente.Text = "SE" Then
            vCodigoUf = "28"
        ElseIf cmb_uf_cliente.Text = "SP" Then
            vCodigoUf = "35"
        ElseIf cmb_uf_cliente.Text = "TO" Then
            vCodigoUf = "17"
        End If
    End Sub

    Private Sub txt_cnpj_cliente_LostFocus(sender As Object, e As EventArgs) Handles txt_cnpj_cliente.LostFocus
        'VERIFICAR SE O CNPJ É VÁLIDO
        If txt_cnpj_cliente.Text <> "" Then
            ' The choice is made by length alone: 11 characters goes to CheckCPF and 14 to
            ' checkCGC. Any other length shows a message and returns focus. A failed digit check
            ' only shows a message and does not refocus.
            If Len(txt_cnpj_cliente.Text) = 11 Then 'CPF
                If CheckCPF(txt_cnpj_cliente.Text) = False Then
                    vMensagem = MsgBox("CPF inválido", MsgBoxStyle.Critical, "Aviso")
                End If
            ElseIf Len(txt_cnpj_cliente.Text) = 14 Then
                If checkCGC(txt_cnpj_cliente.Text) = False Then
                    vMensagem = MsgBox("CNPJ inválido", MsgBoxStyle.Critical, "Aviso")
                End If
            Else
                MsgBox("Quantidade de caracteres inválida.", vbInformation + vbOKOnly, "Informação.")
                txt_cnpj_cliente.Focus()
            End If
        End If
    End Sub

    Private Sub cmb_produto_LostFocus(sender As Object, e As EventArgs) Handles cmb_produto.LostFocus
        ' The product is found by exact description. With no match the item fields keep their
        ' earlier values.
        If cmb_produto.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(CriarComando("Select * from produto where descricao = ?", cmb_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                'CÓDIGO
                txt_produto.Text = TB.Fields("id_produto").Value
                txt_ncm.Text = TB.Fields("ncm").Value
                txt_um.Text = TB.Fields("um").Value
                ' The sale price is formatted with two decimals, so 7.5 shows as "7.50". Setting
                ' this box fires its TextChanged handler, which recomputes the line total at once
                ' if the quantity is already numeric.
                txt_vlr_unitario.Text = Format(TB.Fields("valor_venda").Value, "#0.00")
                txt_origem.Text = TB.Fields("id_origem_icms").Value
                ' Each code box and its description combo are filled together, so the grid later
                ' receives the code from the matching text box.
                cmb_origem.Text = TB.Fields("descricao_origem_icms").Value
                txt_cst.Text = TB.Fields("id_st").Value
                cmb_cst.Text = TB.Fields("descricao_st").Value
                txt_cfop.Text = TB.Fields("id_cfop").Value
                cmb_cfop.Text = TB.Fields("descricao_cfop").Value
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_quantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade.KeyPress
        'SÓ ACEITAR INTEIRO
        Dim Keyascii As Short = Asc(e.KeyChar)
        ' SoNumeros returns 0 for a key that should be rejected. Setting Handled then stops the
        ' character from reaching the box.
        Keyascii = SoNumeros(Keyascii)
        If Keyascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_quantidade_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade.LostFocus
        ' Recomputing on leaving the box, rather than on each keystroke, keeps the total from
        ' changing while the quantity is being typed.
        calculo_valor_unitario()
    End Sub

    Private Sub calculo_valor_unitario()
        ' Both boxes must parse as numbers, or the total is left as it was. For example, 3 and
        ' "2.50" give "7.50".
        If IsNumeric(txt_quantidade.Text) And IsNumeric(txt_vlr_unitario.Text) Then
            txt_vlr_total.Text = Format((CDbl(txt_quantidade.Text) * CDbl(txt_vlr_unitario.Text)), "#0.00")
        End If
    End Sub


    Private Sub txt_vlr_unitario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vlr_unitario.KeyPress
        'SÓ ACEITAR INTEIRO
        Dim Keyascii As Short = Asc(e.KeyChar)
        Keyascii = SoNumeros(Keyascii)
        If Keyascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_vlr_unitario_TextChanged(sender As Object, e As EventArgs) Handles txt_vlr_unitario.TextChanged
        calculo_valor_unitario()
    End Sub

    Private Sub txt_vlr_total_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vlr_total.KeyPress
        'SÓ ACEITAR INTEIRO
        Dim Keyascii As Short = Asc(e.KeyChar)
        Keyascii = SoNumeros(Keyascii)
        If Keyascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmb_origem_LostFocus(sender As Object, e As EventArgs) Handles cmb_origem.LostFocus
        If cmb_origem.Text <> "" Then
            ' The origin code is taken from the first character of the selected text, so the
            ' description entries must start with the code.
            txt_origem.Text = Mid(cmb_origem.Text, 1, 1)
        End If
    End Sub

    Private Sub cmb_cst_LostFocus(sender As Object, e As EventArgs) Handles cmb_cst.LostFocus
        If cmb_cst.Text <> "" Then
            ' Takes the first three characters; a selection starting "ABC" yields "ABC". Shorter
            ' text is copied whole.
            txt_cst.Text = Mid(cmb_cst.Text, 1, 3)
        End If
    End Sub

    Private Sub cmb_cfop_LostFocus(sender As Object, e As EventArgs) Handles cmb_cfop.LostFocus
        If cmb_cfop.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Resolves the CFOP code from its description. If nothing matches, txt_cfop keeps
            ' whatever it held.
            TB.Open(CriarComando("Select * from cfop where descricao_cfop = ?", cmb_cfop.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                'CÓDIGO
                txt_cfop.Text = TB.Fields("id_cfop").Value
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_adicionar_produto_Click(sender As Object, e As EventArgs) Handles bt_adicionar_produto.Click
        Cadastrar_Produto()
    End Sub

    Private Sub Cadastrar_Produto()
        ' The checks run in order: total, NCM, CFOP, origin, CST. The first one that fails shows
        ' its message and moves focus to the field that needs fixing, so only one problem is
        ' reported per click.
        If IsNumeric(txt_vlr_total.Text) AndAlso CDbl(txt_vlr_total.Text) > 0 Then
            If txt_ncm.Text <> "" Then
                If txt_cfop.Text <> "" Then
                    If txt_origem.Text <> "" Then
                        If txt_cst.Text <> "" Then
                            Dim vDataRow As New DataGridViewRow

                            ' CreateCells gives the row the grid's own column layout, so the ten
                            ' cells are filled by index. Cell 5 holds the line total used in the
                            ' sum below.
                            vDataRow.CreateCells(dbg_produto)

                            vDataRow.Cells(0).Value = txt_produto.Text
                            vDataRow.Cells(1).Value = cmb_produto.Text
                            vDataRow.Cells(2).Value = txt_um.Text
                            vDataRow.Cells(3).Value = txt_quantidade.Text
                            vDataRow.Cells(4).Value = txt_vlr_unitario.Text
                            vDataRow.Cells(5).Value = txt_vlr_total.Text
                            vDataRow.Cells(6).Value = txt_ncm.Text
                            vDataRow.Cells(7).Value = txt_cfop.Text
                            vDataRow.Cells(8).Value = txt_origem.Text
                            vDataRow.Cells(9).Value = txt_cst.Text


                            dbg_produto.Rows.Add(vDataRow)

                            'somar valor
                            vValor = 0
                            For vacol = 0 To dbg_produto.RowCount - 1
                                If CDbl(dbg_produto.Rows(vacol).Cells(5).Value) > 0 Then
                                    vValor += CDbl(dbg_produto.Rows(vacol).Cells(5).Value)
                                End If
                            Next

                            ' Both the invoice and product totals receive the same sum. For lines
                            ' of 10.00 and 5.50 each shows "15.50".
                            txt_valor_total_nota.Text = Format(vValor, "##0.00")
                            txt_valor_total_produtos.Text = Format(vValor, "##0.00")
                        Else
                            MsgBox("Informe o código de substituição tributária do produto.", vbInformation + vbOKOnly, "Informação.")
                            cmb_cst.Focus()
                        End If
                    Else
                        MsgBox("Informe o código de origem de produto.", vbInformation + vbOKOnly, "Informação.")
                        cmb_origem.Focus()
                    End If
                Else
                    MsgBox("Informe a CFOP do produto.", vbInformation + vbOKOnly, "Informação.")
                    cmb_cfop.Focus()
                End If
            Else
                MsgBox("Informe o NCM do produto.", vbInformation + vbOKOnly, "Informação.")
                txt_ncm.Focus()
            End If
        Else
            MsgBox("Valor inválido do produto. Verifique!", vbInformation + vbOKOnly, "Informação.")
            txt_quantidade.Focus()
        End If
    End Sub

    Private Sub txt_quantidade_TextChanged(sender As Object, e As EventArgs) Handles txt_quantidade.TextChanged

    End Sub

    Private Sub bt_emitir_Click(sender As Object, e As EventArgs) Handles bt_emitir.Click

    End Sub
End Class
