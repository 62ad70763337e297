' Maintains the company record form: it looks a company up by id, fills the state-code label and
' city list from the chosen state, keeps several boxes to digits with zero padding or two
' decimals, and deletes a company after confirmation. Leaving the id box runs the search, which
' refills the form through Atualizar_Formulario_Empresa only when a row comes back. The search and
' the city load each close and replace the same recordset field, so after a state is picked that
' field holds city rows rather than the company row. Deletion and a declined deletion both end in
' Rotina_Limpar_Empresa.
Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    Private Sub txt_id_empresa_LostFocus(sender As Object, e As EventArgs) Handles txt_id_empresa.LostFocus
        Pesquisar_Empresa()
    End Sub

    Private Sub Pesquisar_Empresa()

        ' Any recordset still open from an earlier search or city load is closed before the field
        ' is replaced.
        If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount the real row count, which the test below relies
        ' on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' The query filters on the typed id, so the form is filled from the matching row; with no
        ' id typed (the form's load), from the first row returned.
        Dim vComando As New ADODB.Command
        vComando.ActiveConnection = Conexao
        vComando.CommandText = "Select * from empresa where id_empresa = ? or ? = ''"
        ' The two placeholders are positional, so the same text is appended twice, once for each.
        ' Math.Max keeps the declared size at least 1: an empty box gives size 1, and "12" gives
        ' size 2.
        vComando.Parameters.Append(vComando.CreateParameter("id_empresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_empresa.Text)), txt_id_empresa.Text))
        vComando.Parameters.Append(vComando.CreateParameter("id_empresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_empresa.Text)), txt_id_empresa.Text))
        TB.Open(vComando, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' When nothing matches, the form keeps whatever it already showed.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Atualizar_Formulario_Empresa()
        End If

    End Sub


    Private Sub cmb_uf_LostFocus(sender As Object, e As EventArgs) Handles cmb_uf.LostFocus
        If cmb_uf.Text <> "" Then

            ' Each two-letter state maps to a fixed two-digit string. Text matching no branch
            ' leaves the label's previous value in place.
            If cmb_uf.Text = "AC" Then
                lbl_codigo_uf.Text = "12"
            ElseIf cmb_uf.Text = "AL" Then
                lbl_codigo_uf.Text = "27"
            ElseIf cmb_uf.Text = "AM" Then
                lbl_codigo_uf.Text = "13"
            ElseIf cmb_uf.Text = "AP" Then
                lbl_codigo_uf.Text = "16"
            ElseIf cmb_uf.Text = "BA" Then
                lbl_codigo_uf.Text = "29"
            ElseIf cmb_uf.Text = "CE" Then
                lbl_codigo_uf.Text = "23"
            ElseIf cmb_uf.Text = "DF" Then
                lbl_codigo_uf.Text = "53"
            ElseIf cmb_uf.Text = "ES" Then
                lbl_codigo_uf.Text = "32"
            ElseIf cmb_uf.Text = "GO" Then
                lbl_codigo_uf.Text = "52"
            ElseIf cmb_uf.Text = "MA" Then
                lbl_codigo_uf.Text = "21"
            ElseIf cmb_uf.Text = "MG" Then
                lbl_codigo_uf.Text = "31"
            ElseIf cmb_uf.Text = "MS" Then
                lbl_codigo_uf.Text = "50"
            ElseIf cmb_uf.Text = "MT" Then
                lbl_codigo_uf.Text = "51"
            ElseIf cmb_uf.Text = "PA" Then
                lbl_codigo_uf.Text = "15"
            ElseIf cmb_uf.Text = "PB" Then
                lbl_codigo_uf.Text = "25"
            ElseIf cmb_uf.Text = "PE" Then
                lbl_codigo_uf.Text = "26"
            ElseIf cmb_uf.Text = "PI" Then
                lbl_codigo_uf.Text = "22"
            ElseIf cmb_uf.Text = "PR" Then
                lbl_codigo_uf.Text = "41"
            ElseIf cmb_uf.Text = "RJ" Then
                lbl_codigo_uf.Text = "33"
            ElseIf cmb_uf.Text = "RN" Then
                lbl_codigo_uf.Text = "24"
            ElseIf cmb_uf.Text = "RO" Then
                lbl_codigo_uf.Text = "11"
            ElseIf cmb_uf.Text = "RR" Then
                lbl_codigo_uf.Text = "14"
            ElseIf cmb_uf.Text = "RS" Then
                lbl_codigo_uf.Text = "43"
            ElseIf cmb_uf.Text = "SC" Then
                lbl_codigo_uf.Text = "42"
            ElseIf cmb_uf.Text = "SE" Then
                lbl_codigo_uf.Text = "28"
            ElseIf cmb_uf.Text = "SP" Then
                lbl_codigo_uf.Text = "35"
            ElseIf cmb_uf.Text = "TO" Then
                lbl_codigo_uf.Text = "17"
            End If


            ' The list is emptied first so switching states does not pile cities from both states
            ' together.
            cmb_cidade.Items.Clear()
            If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            Dim vComando As New ADODB.Command
            vComando.ActiveConnection = Conexao
            vComando.CommandText = "Select * from bacen where UF = ?"
            ' The size comes straight from the text length, which the test above guarantees is at
            ' least 1.
            vComando.Parameters.Append(vComando.CreateParameter("UF", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_uf.Text), cmb_uf.Text))

            TB.Open(vComando, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                ' Each row's municipio value is added in the order the query returns, until EOF.
                While Not TB.EOF
                    cmb_cidade.Items.Add(TB.Fields("municipio").Value)

                    TB.MoveNext()
                End While
            End If
        End If


    End Sub

    Private Sub txt_prox_comanda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prox_comanda.KeyPress
        ' SoNumeros gets the key's code; a returned 0 means the key is swallowed by setting
        ' Handled.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_prox_comanda_LostFocus(sender As Object, e As EventArgs) Handles txt_prox_comanda.LostFocus
        If txt_prox_comanda.Text <> "" Then
            ' Short numbers are padded to nine digits, e.g. "42" becomes "000000042"; text already
            ' nine or more characters is left as typed.
            txt_prox_comanda.Text = txt_prox_comanda.Text.PadLeft(9, "0"c)
        End If
    End Sub

    Private Sub txt_prox_caixa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prox_caixa.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_prox_caixa_LostFocus(sender As Object, e As EventArgs) Handles txt_prox_caixa.LostFocus
        If txt_prox_caixa.Text <> "" Then
            txt_prox_caixa.Text = txt_prox_caixa.Text.PadLeft(9, "0"c)
        End If
    End Sub

    Private Sub Rotina_Excluir_Empresa()

        ' With no id typed there is nothing to delete, and no prompt is shown.
        If txt_id_empresa.Text <> "" Then

            vPergunta = MsgBox("Deseja realmente excluir este registro?", vbQuestion + vbYesNo, "Exclusão")

            If vPergunta = vbNo Then

                ' Answering No still clears the form rather than leaving the record on screen.
                Rotina_Limpar_Empresa()

            Else

                Dim vComando As New ADODB.Command
                vComando.ActiveConnection = Conexao
                vComando.CommandText = "delete from empresa where id_empresa = ?"
                vComando.Parameters.Append(vComando.CreateParameter("id_empresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_id_empresa.Text), txt_id_empresa.Text))
                ' The form is cleared afterwards whether or not a row matched the id.
                vComando.Execute()

                Rotina_Limpar_Empresa()

            End If

        End If

    End Sub

    Private Sub txt_cnpj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cnpj.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_cep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cep.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_numero_predio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_numero_predio.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub


    Private Sub txt_percentual_garcom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_percentual_garcom.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txt_percentual_garcom_LostFocus(sender As Object, e As EventArgs) Handles txt_percentual_garcom.LostFocus
        If txt_percentual_garcom.Text <> "" Then
            ' Only digits reach this box, so CDbl parses it; ToString uses the current culture's
            ' decimal separator, e.g. "5" becomes "5,00" where the separator is a comma.
            Dim vPercentual As Double = CDbl(txt_percentual_garcom.Text)
            txt_percentual_garcom.Text = vPercentual.ToString("#0.00")
        Else
            ' An empty box is filled with a fixed text that always uses a comma.
            txt_percentual_garcom.Text = "0,00"
        End If
    End Sub

    Private Sub txt_prox_cupom_LostFocus(sender As Object, e As EventArgs) Handles txt_prox_cupom.LostFocus
        If txt_prox_cupom.Text <> "" Then
            ' Padded to six digits, e.g. "7" becomes "000007".
            txt_prox_cupom.Text = txt_prox_cupom.Text.PadLeft(6, "0"c)
        End If
    End Sub

End Class
