''' <summary>
''' Saves an NCM entry when the code and description are both filled in, and otherwise only shows a
''' warning. It builds a parameterized insert on the shared Conexao connection with the description,
''' the code and four tax rates, runs it, and then resets the form for the next entry. The reset
''' leaves the tax boxes at a comma-decimal zero, which the save step converts.
''' </summary>
Public Class frm_cad_ncm
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        If txt_ncm.Text <> "" And txt_descricao.Text <> "" Then
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            ' The ? placeholders are positional, so the Append calls below must stay in the same
            ' order as this column list.
            cmd.CommandText = "Insert into tbl_ncm(descricao,ncm,imposto_federal,imposto_estadual,imposto_municipal,imposto_importados) values (?, ?, ?, ?, ?, ?)"
            cmd.Parameters.Append(cmd.CreateParameter("descricao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_descricao.Text))
            cmd.Parameters.Append(cmd.CreateParameter("ncm", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_ncm.Text))
            ' Tax rates are sent as text with the decimal comma swapped for a dot, so "12,50"
            ' becomes "12.50". The text is not otherwise checked, and an empty box is sent as an
            ' empty string.
            cmd.Parameters.Append(cmd.CreateParameter("imposto_federal", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_imposto_federal.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("imposto_estadual", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_imposto_estadual.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("imposto_municipal", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_imposto_municipal.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("imposto_importados", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_imposto_importados.Text, ",", ".")))
            cmd.Execute()
            ' Clearing runs only after Execute returns, so if the insert throws, the typed data
            ' stays on the form.
            Call Limpar_Form_NCM()
        Else
            MsgBox("Faltam dados. Verifique!", MsgBoxStyle.Information, "Aviso")
        End If
    End Sub
    Private Sub Limpar_Form_NCM()
        txt_descricao.Text = ""
        txt_ncm.Text = ""
        ' The zero defaults use the comma form the user types, and saving turns them into "0.00".
        txt_imposto_federal.Text = "0,00"
        txt_imposto_estadual.Text = "0,00"
        txt_imposto_municipal.Text = "0,00"
        txt_imposto_importados.Text = "0,00"
        txt_ncm.Focus()
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
