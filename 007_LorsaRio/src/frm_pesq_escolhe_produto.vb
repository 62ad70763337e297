''' <summary>
''' Picker over the sale screen. A family tile loads that family's active products, and a product
''' tile hands its id to frm_cad_pdv and closes this screen.
''' </summary>
Public Class frm_pesq_escolhe_produto

    Private Sub frm_pesq_escolhe_produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' ESC closes the picker and puts focus back on the sale screen's product id field.
        If e.KeyCode = Keys.Escape Then
            Close()
            frm_cad_pdv.txt_id_produto.Focus()
        End If
        Exit Sub
    End Sub

    Private Sub frm_pesq_escolhe_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Carregar_Familia()
    End Sub


#Region "Carregar Familia"
    Private Sub Carregar_Familia()
        vDocumento = 1
        TB = New ADODB.Recordset
        ' A client-side cursor is needed so that RecordCount holds the real row count the check
        ' below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from familia where aparecer_app = 'Sim' order by descricao_familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' With no matching families the panel is neither cleared nor filled.
        If TB.RecordCount > 0 Then
            flw_familia.Controls.Clear()
            TB.MoveFirst()
            Do
                Dim button As New Label

                With button
                    ' From here to the end of the procedure, any failing step, such as a null
                    ' field value, is skipped and the loop carries on.
                    On Error Resume Next
                    'Ajuste no Tamanho: Largura,Altura
                    .Size = New System.Drawing.Size(120, 70)

                    'Acao ao Clicar no Botão
                    AddHandler .Click, AddressOf Label_Familia_Click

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
                    .Text = TB.Fields("descricao_familia").Value

                    'Torna os Botões visíveis
                    .Visible = True

                    'Atribui a descrição ao Nome do Botão
                    .Name = TB.Fields("id_familia").Value
                End With

                'Adicionando os Botões na FlowLayoutPanel
                'Ao Adicionar os Botões o .Net automaticamente organiza os
                'Botões na FlowLayoutPanel (tira dúvida que irá mover os 
                'Botões de acordo com o Tamanho da Tela
                flw_familia.Controls.Add(button)

                TB.MoveNext()
            Loop Until TB.EOF
        End If
    End Sub

    Private Sub Label_Familia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'O Sender é quem está disparando o evento Click (No caso o meu botão)
        Dim Botao As Label = CType(sender, Label)

        ' Name holds the id_familia given when the tile was built, and Text holds the description.
        vPesquisa = Botao.Name

        Label3.Text = Botao.Text
        ' The gray is never reset, so every family tapped while this screen is open stays gray.
        Botao.BackColor = Color.Gray

        Carregar_Produtos()
    End Sub

#End Region

#Region "Botões de Produtos"
    Private Sub Button_Produto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'O Sender é quem está disparando o evento Click (No caso o meu botão)
        Dim Botao As Button = CType(sender, Button)

        vPesquisa = Botao.Name
        ' The id goes into the sale screen's product field before Consultar_Produto_Geral runs,
        ' and only then does this picker close.
        frm_cad_pdv.txt_id_produto.Text = vPesquisa
        Call frm_cad_pdv.Consultar_Produto_Geral()
        Close()

    End Sub

    Private Sub Carregar_Produtos()
        vDocumento = 1
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from produto where id_familia = ? and produto_ativo = 'Sim' order by descricao"
        ' ADO needs a positive size for a varchar parameter. An id of "12" gives size 2, and an
        ' empty vPesquisa still gets size 1.
        cmd.Parameters.Append(cmd.CreateParameter("id_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vPesquisa)), vPesquisa))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The previous family's tiles go first, so a family with no active products shows none.
        flw_produto.Controls.Clear()
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do
                Dim button As New Button

                With button
                    On Error Resume Next
                    'Ajuste no Tamanho: Largura,Altura
                    .Size = New System.Drawing.Size(120, 70)

                    'Acao ao Clicar no Botão
                    AddHandler .Click, AddressOf Button_Produto_Click

                    'A posição do texto no Botão
                    .TextAlign = ContentAlignment.BottomCenter

                    'Estilos de Fontes padrão do Botão
                    .Font = New Font(button.Font, FontStyle.Bold)
                    .ForeColor = Color.DarkBlue

                    'Ajusta Texto centralizado
                    .TextAlign = ContentAlignment.MiddleCenter

                    'Geometria do botão
                    .FlatStyle = FlatStyle.Flat

                    'Aqui Informamos o que apareçerá no Botão
                    .Text = TB.Fields("descricao").Value

                    'Torna os Botões visíveis
                    .Visible = True

                    'Atribui a descrição ao Nome do Botão
                    .Name = TB.Fields("id_produto").Value
                End With

                'Adicionando os Botões na FlowLayoutPanel
                'Ao Adicionar os Botões o .Net automaticamente organiza os
                'Botões na FlowLayoutPanel (tira dúvida que irá mover os 
                'Botões de acordo com o Tamanho da Tela
                flw_produto.Controls.Add(button)

                TB.MoveNext()
            Loop Until TB.EOF
        End If
    End Sub


#End Region

    Private Sub lbl_fechar_produto_Click(sender As Object, e As EventArgs) Handles lbl_fechar_produto.Click

        Close()

    End Sub
End Class
