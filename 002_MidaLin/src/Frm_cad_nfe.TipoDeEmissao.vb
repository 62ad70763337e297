Partial Public Class Frm_cad_nfe
    Inherits Form

    ' O tipo cuja lista está em cmb_cliente, para só recarregar quando o tipo muda.
    Private vTipo_Emissao_Carregado As String = ""

    Private Sub Label22_Click(sender As Object, e As EventArgs) Handles Label22.Click

    End Sub

    ''' <summary>
    ''' O destinatário depende do tipo: "1 - Saída" é um cliente e "0 - Entrada" um fornecedor,
    ''' como cmb_cliente_LostFocus os procura. Ao trocar o tipo, a lista e os dados do destinatário
    ''' anterior são limpos e a lista é carregada da tabela certa.
    ''' </summary>
    Private Sub cmb_tipo_emissao_Alterado(sender As Object, e As EventArgs) Handles cmb_tipo_emissao.LostFocus, cmb_tipo_emissao.SelectedIndexChanged
        If cmb_tipo_emissao.Text = vTipo_Emissao_Carregado Then Exit Sub
        vTipo_Emissao_Carregado = cmb_tipo_emissao.Text

        cmb_cliente.Items.Clear()
        cmb_cliente.Text = ""
        txt_cliente.Text = ""
        txt_endereco_cliente.Text = ""
        txt_numero.Text = ""
        txt_bairro_cliente.Text = ""
        txt_municipio_cliente.Text = ""
        cmb_uf_cliente.Text = ""
        txt_cep_cliente.Text = ""
        txt_telefone_cliente.Text = ""
        txt_cnpj_cliente.Text = ""
        txt_inscricao_cliente.Text = ""
        txt_email_cliente.Text = ""

        If cmb_tipo_emissao.Text = "1 - Saída" Then
            Carregar_Clientes()
        ElseIf cmb_tipo_emissao.Text = "0 - Entrada" Then
            Carregar_Fornecedores()
        End If
    End Sub

    Private Sub Carregar_Fornecedores()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                cmb_cliente.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
    End Sub

End Class
