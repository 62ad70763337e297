Public Class frm_rel_contrato

    ' The software licence contract (c:\MidaLin\contrato.pdf, opened as in frm_informacao). The menu
    ' opens this form at every login while empresa.contrato_lido = 'N'; accepting sets it to 'S' and
    ' records who accepted and when in observacao_leitura_contrato, which the company form shows.

    Private Const vArquivo_Contrato As String = "c:\MidaLin\contrato.pdf"

    Private Sub frm_rel_contrato_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_rel_contrato_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Not System.IO.File.Exists(vArquivo_Contrato) Then
            lbl_contrato.Text = "Arquivo do contrato não encontrado (" & vArquivo_Contrato & ")."
        End If

        lbl_situacao.Text = ""
        bt_aceitar.Enabled = True

        ' A recordset of its own: frm_menu_Load goes on reading the shared TB after this dialog.
        Dim TBContrato As New ADODB.Recordset
        TBContrato.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBContrato.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBContrato.RecordCount > 0 Then
            TBContrato.MoveFirst()
            If TBContrato.Fields("contrato_lido").Value <> "N" Then
                lbl_situacao.Text = TBContrato.Fields("observacao_leitura_contrato").Value
                bt_aceitar.Enabled = False
            End If
        End If

    End Sub

    Private Sub lbl_contrato_Click(sender As Object, e As EventArgs) Handles lbl_contrato.Click

        ' Failure to open the contract, such as a missing file, is ignored, as in frm_informacao.
        On Error Resume Next
        Process.Start(vArquivo_Contrato)

    End Sub

    Private Sub bt_aceitar_Click(sender As Object, e As EventArgs) Handles bt_aceitar.Click

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "update empresa set contrato_lido = 'S', observacao_leitura_contrato = ?"
        Dim vObservacao As String = "Contrato lido e aceito por " & vUsuario & " em " & Format(Now, "dd/MM/yyyy HH:mm")
        cmd.Parameters.Append(cmd.CreateParameter("observacao_leitura_contrato", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 200, vObservacao))
        cmd.Execute()

        Me.Close()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

End Class
