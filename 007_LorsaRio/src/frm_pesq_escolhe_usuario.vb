''' <summary>
''' Waiter picker. It lists active employees with system access and writes the chosen id_usuario
''' into the sale screen's waiter field.
''' </summary>
Public Class frm_pesq_escolhe_usuario
    Private Sub frm_pesq_escolhe_usuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Carregar_Usuario()
    End Sub

    Private Sub frm_pesq_escolhe_usuario_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is set on this form, so ESC reaches this handler whatever control has focus.
        If e.KeyCode = Keys.Escape Then
            Close()
            frm_cad_pdv.txt_id_produto.Focus()
        End If
        Exit Sub
    End Sub

#Region "Carregar usuario"
    Private Sub Carregar_Usuario()
        vDocumento = 1
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' Only users with both funcionario_ativo and acesso_sistema equal to 'Sim' become tiles,
        ' sorted by nome.
        TB.Open("Select * from usuario where funcionario_ativo = 'Sim'  and acesso_sistema = 'Sim' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' RecordCount is reliable here because the cursor is client-side. With no rows the panel
        ' stays empty.
        If TB.RecordCount > 0 Then
            flw_usuario.Controls.Clear()
            TB.MoveFirst()
            Do
                Dim button As New Label

                With button
                    On Error Resume Next
                    'Ajuste no Tamanho: Largura,Altura
                    .Size = New System.Drawing.Size(120, 70)

                    'Acao ao Clicar no Botão
                    AddHandler .Click, AddressOf Label_Click

                    'A posição do texto no Botão
                    .TextAlign = ContentAlignment.BottomCenter

                    '3d Produtos
                    .BorderStyle = BorderStyle.FixedSingle

                    'Estilos de Fontes padrão do Botão
                    .Font = New Font(button.Font, FontStyle.Bold)
                    .ForeColor = Color.OrangeRed

                    'Ajusta Texto centralizado
                    .TextAlign = ContentAlignment.MiddleCenter

                    'Geometria do botão
                    .FlatStyle = FlatStyle.Flat

                    'Aqui Informamos o que apareçerá no Botão
                    .Text = TB.Fields("nome").Value

                    'Torna os Botões visíveis
                    .Visible = True

                    'Atribui a descrição ao Nome do Botão
                    .Name = TB.Fields("id_usuario").Value
                End With

                'Adicionando os Botões na FlowLayoutPanel
                'Ao Adicionar os Botões o .Net automaticamente organiza os
                'Botões na FlowLayoutPanel (tira dúvida que irá mover os 
                'Botões de acordo com o Tamanho da Tela
                flw_usuario.Controls.Add(button)

                TB.MoveNext()
            Loop Until TB.EOF
        End If
    End Sub

    Private Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'O Sender é quem está disparando o evento Click (No caso o meu botão)
        Dim Botao As Label = CType(sender, Label)

        ' Name holds the id_usuario set in Carregar_Usuario.
        vPesquisa = Botao.Name

        Botao.BackColor = Color.Gray
        frm_cad_pdv.txt_id_garcom.Text = vPesquisa


        ' Focus moves to the waiter field before this form closes.
        frm_cad_pdv.txt_id_garcom.Focus()

        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Closes without changing the waiter field.
    ''' </summary>
    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        Close()
    End Sub

    Private Sub flw_usuario_Paint(sender As Object, e As PaintEventArgs) Handles flw_usuario.Paint

    End Sub
End Class
