Public Class frm_cad_config_welriza

    ' Settings of the online ordering (Evrevo) kept in the empresa row: usa_welriza ("Sim" shows the
    ' Evrevo menu and opens ConexaoK at the next login) and adicionar_taxa_preco ('0' = the online
    ' price is the sale price, else the product form adds the platform fee to it). welriza_habilitado
    ' comes from the vendor and is not changed here. The accepted card types are kept on ConexaoK.

    Private Sub frm_cad_config_welriza_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            Call Salvar_Configuracao()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_config_welriza_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_usa_welriza.Text = TB.Fields("usa_welriza").Value
            If TB.Fields("adicionar_taxa_preco").Value = "0" Then
                cmb_adicionar_taxa_preco.Text = "Nao"
            Else
                cmb_adicionar_taxa_preco.Text = "Sim"
            End If
        End If

    End Sub

    Private Sub Salvar_Configuracao()

        Dim vTaxa As String = IIf(cmb_adicionar_taxa_preco.Text = "Sim", "1", "0")

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "update empresa set usa_welriza = ?, adicionar_taxa_preco = ?"
        cmd.Parameters.Append(cmd.CreateParameter("usa_welriza", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 3, cmb_usa_welriza.Text))
        cmd.Parameters.Append(cmd.CreateParameter("adicionar_taxa_preco", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 1, vTaxa))
        cmd.Execute()

        ' The menu read both at its Load; the product form uses the fee flag from now on.
        wUsa_Welriza = cmb_usa_welriza.Text
        vAdicionarTaxaPreco = vTaxa

        Me.Close()

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click

        Call Salvar_Configuracao()

    End Sub

    Private Sub bt_tipo_cartao_Click(sender As Object, e As EventArgs) Handles bt_tipo_cartao.Click

        frm_cad_tipo_cartao.MdiParent = frm_menu
        frm_cad_tipo_cartao.Show()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

End Class
