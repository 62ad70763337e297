''' <summary>
''' Looks up a customer whose first phone number equals the text in lbl_telefone and shows the first
''' matching row's name and address details in the form's labels.
''' </summary>
Public Class frm_pesq_cad_cliente_caixa
    Private Sub frm_pesq_cad_cliente_caixa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Sub Consultar_Cadastro()

        ' The labels are cleared first so that, when no row matches, no details from an earlier
        ' lookup stay on screen.
        lbl_nome.Text = ""
        lbl_endereco.Text = ""
        lbl_complemento.Text = ""
        lbl_bairro.Text = ""
        lbl_cidade.Text = ""
        lbl_ponto_referencia.Text = ""

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' depends on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from cliente where telefone_1 = ?"
        ' The phone text is bound as a parameter of up to 255 characters rather than joined into
        ' the SQL string.
        cmd.Parameters.Append(cmd.CreateParameter("telefone_1", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, lbl_telefone.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            ' From here on, a field that fails to read or assign skips only that label and the
            ' method continues.
            On Error Resume Next
            lbl_nome.Text = TB.Fields("razao_social").Value
            ' Street and number are joined by a comma, so "Rua A" and "10" display as "Rua A,10".
            lbl_endereco.Text = TB.Fields("endereco").Value & "," & TB.Fields("numero").Value
            lbl_complemento.Text = TB.Fields("complemento").Value
            lbl_bairro.Text = TB.Fields("bairro").Value
            lbl_cidade.Text = TB.Fields("cidade").Value
            lbl_ponto_referencia.Text = TB.Fields("ponto_referencia").Value

        End If
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
