' Saves a product from this form into the local database on Conexao and, when its checkbox is
' ticked, also writes it to a second database on ConexaoK, along with per-category free-option
' counts and an FTP image upload. bt_salvar_Click validates the form, then either saves through
' Rotina_Salvar_Produto or, when the bulk-increase panel is shown, raises prices across a family
' range. Rotina_Salvar_Produto picks or checks the product code, writes the local row, calls
' SalvarProdutoWelriza when publishing is ticked, then clears the form. The methods share the TB
' recordset, the sql string and the vTp_Adic_* flags, so the flags must be set before
' SalvarProdutoWelriza runs. Most text taken from the controls passes through Texto_Sql before it
' is placed inside quoted SQL literals.
Imports ADODB
Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click

        ' Carregar_Banco_Welriza runs on every click, before any check, including clicks that end
        ' in the bulk price increase.
        Carregar_Banco_Welriza()

        ' The visibility of pnl_aumento_geral picks the mode. Hidden means validate and save the
        ' product. Shown means apply a percentage increase. Each check below stops at the first
        ' failure, shows a message and moves focus to the control that needs fixing.
        If pnl_aumento_geral.Visible = False Then
            If cmb_produto_ativo.Text = "" Then
                MsgBox("Informe se este é um produto ativo ou não.", vbInformation, "Informação.")
                cmb_produto_ativo.Focus()
                Exit Sub
            End If

            If txt_descricao.Text = "" Then
                MsgBox("Informe uma descrição para o produto.", vbInformation, "Informação.")
                txt_descricao.Focus()
                Exit Sub
            End If

            If txt_um.Text = "" Then
                MsgBox("Informe uma unidade de medida para o produto.", vbInformation, "Informação.")
                txt_um.Focus()
                Exit Sub
            End If

            If txt_id_familia.Text = "" Then
                MsgBox("Informe o Grupo de produto.", vbInformation, "Informação.")
                cmb_familia.Focus()
                Exit Sub
            End If

            ' This runs after the empty check, so an empty combo gets the earlier message. Only
            ' the exact texts Sim and Nao pass, and anything else typed into the combo is
            ' rejected.
            If cmb_produto_ativo.Text <> "Sim" And cmb_produto_ativo.Text <> "Nao" Then
                MsgBox("Escolha uma opção válida.", vbInformation, "Erro")
                cmb_produto_ativo.Focus()
                Exit Sub
            End If

            ' A product that accepts add-ons must name at least one of the six add-on kinds. If
            ' the combo holds anything other than Sim, the checkboxes are not examined.
            If cmb_produto_com_adicional.Text = "Sim" Then
                If chk_tp_adic_mis.Checked = False And chk_tp_adic_gua.Checked = False And chk_tp_adic_adi.Checked = False And chk_tp_adic_pon.Checked = False And chk_tp_adic_out.Checked = False And chk_tp_adic_opc.Checked = False Then
                    MsgBox("Se for escolhido a opção SIM, de que este produto pode ter adicional, é necessário escolher que tipo de adicional ele pode receber", MsgBoxStyle.Critical, "Divergência de dados")
                    cmb_produto_com_adicional.Focus()
                    Exit Sub
                End If
            End If

            ' A product that is itself an add-on must state which add-on type it is.
            If cmb_produto_adicional.Text = "Sim" And cmb_tipo_adicional.Text = "" Then
                MsgBox("Se for escolhido a opção SIM, de que este produto é um adicional, é necessário informar que tipo de adicional ele é.", MsgBoxStyle.Critical, "Divergência de dados.")
                cmb_produto_adicional.Focus()
                Exit Sub
            End If

            ' Publishing online needs a price, a paused/not-paused choice, an image, because
            ' the image is uploaded and referenced online, and the two fraction choices.
            If chk_cadastrar_produto_welriza.CheckState = CheckState.Checked Then
                If txt_valor_produto_welriza.Text = "" Then
                    MsgBox("Informe o valor do produto no Welriza", vbInformation, "Erro.")
                    txt_valor_produto_welriza.Focus()
                    Exit Sub
                End If

                If cmb_venda_pausada_welriza.Text = "" Then
                    MsgBox("Informe se o produto esta com a venda pausada ou não.", vbInformation, "Erro.")
                    cmb_venda_pausada_welriza.Focus()
                    Exit Sub
                End If


                If txt_caminho_imagem.Text = "" Then
                    MsgBox("Por favor, escolha uma imagem para o produto. É obrigatório escolher qualquer imagem. Se não quiser colocar uma de produto, aconselhamos colocar seu logo.", vbInformation, "Informação.")
                    txt_caminho_imagem.Focus()
                    Exit Sub
                End If

                If cmb_flacionar_produto.Text = "" Then
                    MsgBox("Informe se este produto aceita fracionamento.", vbInformation, "Erro.")
                    cmb_flacionar_produto.Focus()
                    Exit Sub
                End If

                If cmb_maior_preco.Text = "" Then
                    MsgBox("Informe se o maior preço é considerado no fracionamento.", vbInformation, "Erro.")
                    cmb_maior_preco.Focus()
                    Exit Sub
                End If

            End If

            ' The checkboxes are turned into "Sim"/"Nao" here, before saving, because
            ' SalvarProdutoWelriza writes these fields as text columns.
            If chk_tp_adic_mis.Checked = False Then
                vTp_Adic_Mis = "Nao"
            Else
                vTp_Adic_Mis = "Sim"
            End If

            If chk_tp_adic_gua.Checked = False Then
                vTP_Adic_Gua = "Nao"
            Else
                vTP_Adic_Gua = "Sim"
            End If

            If chk_tp_adic_adi.Checked = False Then
                vTP_Adic_Adi = "Nao"
            Else
                vTP_Adic_Adi = "Sim"
            End If

            If chk_tp_adic_pon.Checked = False Then
                vTP_Adic_Pon = "Nao"
            Else
                vTP_Adic_Pon = "Sim"
            End If

            If chk_tp_adic_out.Checked = False Then
                vTP_Adic_Out = "Nao"
            Else
                vTP_Adic_Out = "Sim"
            End If

            If chk_tp_adic_opc.Checked = False Then
                vTP_Adic_Opc = "Nao"
            Else
                vTP_Adic_Opc = "Sim"
            End If

            ' This is reached only when every check above has passed.
            Rotina_Salvar_Produto()

        Else

            ' Bulk mode skips every product check above and runs only its own three checks.
            Calcula_Aumento_Geral()

        End If

    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty string. Any other value is turned into text, with each
    ''' backslash and each single quote doubled so it can sit inside a quoted literal. For example,
    ''' d'agua becomes d''agua.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' The checks run in order: start family, end family, then a numeric percentage. The first one
    ''' that fails shows a message, and the panel stays open.
    ''' </summary>
    Private Sub Calcula_Aumento_Geral()

        If txt_familia_inicial.Text <> "" Then
            If txt_familia_final.Text <> "" Then
                If IsNumeric(txt_percentual_aumento.Text) Then
                    ' The factor is percent / 100 + 1. Entering 10 gives 1.1, and entering 12,5 on
                    ' a comma-decimal culture gives 1.125. Any decimal comma produced when the
                    ' factor becomes text is replaced by a dot. The family range is inclusive and
                    ' compared as quoted values. The panel is hidden only after the update runs.
                    Conexao.Execute("update produto set valor_venda = valor_venda * '" & Replace((CDbl(txt_percentual_aumento.Text) / 100) + 1, ",", ".") & "' where id_familia >= '" & Texto_Sql(txt_familia_inicial.Text) & "' and id_familia <= '" & Texto_Sql(txt_familia_final.Text) & "'")
                    pnl_aumento_geral.Visible = False
                    txt_id_codigo.Focus()
                Else
                    MsgBox("Informe o percentual de aumento.", vbInformation, "Informação.")
                    txt_percentual_aumento.Focus()
                    Exit Sub
                End If
            Else
                MsgBox("Informe a familia final.", vbInformation, "Informação.")
                txt_familia_final.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Informe a familia inicial.", vbInformation, "Informação.")
            txt_familia_inicial.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub Rotina_Salvar_Produto()

        ' Without a description nothing is written, and focus goes back to the code box.
        If txt_descricao.Text <> "" Then

            ' An empty code means a new product, and its code is generated from the highest one
            ' stored.
            If txt_id_codigo.Text = "" Then

                TB = New Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                ' Sorting ascending lets MoveLast land on the highest code. For example, a last id
                ' of 41 gives 42, which is padded to 000042. This ordering depends on every code
                ' being stored with the same six-digit padding.
                TB.Open("Select * from produto order by id_produto", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then

                    TB.MoveLast()
                    txt_id_codigo.Text = TB.Fields("id_produto").Value + 1
                    txt_id_codigo.Text = txt_id_codigo.Text.PadLeft(6, "0")

                Else

                    ' On an empty table the first product gets 000001.
                    txt_id_codigo.Text = "000001"

                End If

                ' The local row is written first because SalvarProdutoWelriza marks it with
                ' no_welriza. The form is cleared only after publishing, since publishing reads
                ' the form fields.
                Salvar_Produto()

                If chk_cadastrar_produto_welriza.CheckState = CheckState.Checked Then

                    SalvarProdutoWelriza()

                End If

                ' The form is cleared after each save, and focus returns to the code box for the
                ' next entry.
                Rotina_Limpar_Produto()

                txt_id_codigo.Focus()

            Else
                TB = New Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                ' When a code was typed, the lookup decides the path. A code that exists is
                ' updated in place. One that does not exist is inserted under that same code.
                TB.Open("Select * from produto where id_produto= '" + Texto_Sql(txt_id_codigo.Text) + "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then

                    ' The local row is updated first, then the product is published. Finally, the
                    ' composition lines that use this product are refreshed.
                    Alterar_Produto()

                    If chk_cadastrar_produto_welriza.CheckState = CheckState.Checked Then

                        SalvarProdutoWelriza()

                    End If

                    'ATUALIZAR NA COMPOSIÇÃO O PRODUTO TAMBÉM
                    Atualizar_Composicao_Produto()


                Else

                    ' A hand-typed code that is not stored yet is kept and only padded, so 42
                    ' becomes 000042. It is then inserted like a new product.
                    txt_id_codigo.Text = txt_id_codigo.Text.PadLeft(6, "0")
                    Salvar_Produto()

                    If chk_cadastrar_produto_welriza.CheckState = CheckState.Checked Then

                        SalvarProdutoWelriza()

                    End If



                End If

                ' Both branches end by clearing the form, whether the code was found or not.
                Rotina_Limpar_Produto()


                txt_id_codigo.Focus()

            End If

        Else

            MsgBox("Informe a descrição da familia.", vbCritical, "Erro.")
            txt_id_codigo.Focus()
            Exit Sub

        End If
    End Sub


    ''' <summary>
    ''' Writes go to the database on ConexaoK. A row is keyed by id_produto together with
    ''' id_restaurante = vCodigoEmpresa, so the same product code can exist once per company there.
    ''' </summary>
    Private Sub SalvarProdutoWelriza()


        Dim vStatusVenda As String

        vWelrizaHabilitado = "1"

        If vWelrizaHabilitado = "1" Then

            Dim vProdutoNoWelriza As String

            If chk_cadastrar_produto_welriza.CheckState = CheckState.Checked Then

                vProdutoNoWelriza = "Sim"

            Else

            End If



            ' The combo text is mapped to a single letter: Sim gives S and Nao gives N.
            If cmb_venda_pausada_welriza.Text = "Sim" Then

                vStatusVenda = "S"

            ElseIf cmb_venda_pausada_welriza.Text = "Nao" Then

                vStatusVenda = "N"

            End If


            ' If any of these fields is empty, nothing is published and no_welriza is left alone,
            ' with no message. The save button asks for each of them first; F2 saves without its checks.
            If txt_id_codigo.Text <> "" And txt_descricao.Text <> "" And Not txt_caminho_imagem.Text = "" And Not txt_id_familia.Text = "" And cmb_maior_preco.Text <> "" And cmb_flacionar_produto.Text <> "" Then

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Only RecordCount is used from this lookup, to choose between an insert and an
                ' update.
                TB.Open("Select * from produto where id_produto = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_restaurante = '" & vCodigoEmpresa & "'", ConexaoK, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                If TB.RecordCount = 0 Then

                    ' foto_produto keeps up to 100 characters starting at position 24 of the local
                    ' path (the file name after c:\evrevo\fotos_evrevo\). Decimal commas become dots,
                    ' and every value is sent as a quoted string.
                    sql = "insert into produto(id_produto,nome_produto,descricao_produto,valor_produto,valor_promocao,foto_produto,venda_pausada_produto, id_restaurante,id_familia,maior_preco,fracionar_produto,produto_adicional,produto_com_adicional,quantidade_opcionais_gratis, tipo_adicional,tp_adic_mis,tp_adic_gua,tp_adic_adi,tp_adic_pon,tp_adic_out,tp_adic_opc,valor_produto_link) values ('" & Texto_Sql(txt_id_codigo.Text) & "', '" & Texto_Sql(txt_descricao.Text) & "', '" & Texto_Sql(txt_descricao_completa.Text) & "', '" & Texto_Sql(Replace(txt_valor_produto_welriza.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_valor_promocao_welriza.Text, ",", ".")) & "', '" & Texto_Sql(Mid(txt_caminho_imagem.Text, 24, 100)) & "', '" & vStatusVenda & "','" & vCodigoEmpresa & "','" & Texto_Sql(txt_id_familia.Text) & "', '" & Texto_Sql(cmb_maior_preco.Text) & "','" & Texto_Sql(cmb_flacionar_produto.Text) & "','" & Texto_Sql(cmb_produto_adicional.Text) & "','" & Texto_Sql(cmb_produto_com_adicional.Text) & "', '" & Texto_Sql(txt_quantidade_opcionais_gratis.Text) & "','" & Texto_Sql(cmb_tipo_adicional.Text) & "','" & vTp_Adic_Mis & "','" & vTP_Adic_Gua & "','" & vTP_Adic_Adi & "', '" & vTP_Adic_Pon & "','" & vTP_Adic_Out & "','" & vTP_Adic_Opc & "','" & Texto_Sql(Replace(txt_valor_produto_link.Text, ",", ".")) & "')"

                    ConexaoK.Execute(sql)

                Else

                    ' The update sets the same columns as the insert, except the key columns
                    ' id_produto and id_restaurante, which it uses to find the row.
                    sql = "update produto set nome_produto = '" & Texto_Sql(txt_descricao.Text) & "', descricao_produto = '" & Texto_Sql(txt_descricao_completa.Text) & "', valor_produto = '" & Texto_Sql(Replace(txt_valor_produto_welriza.Text, ",", ".")) & "', valor_promocao = '" & Texto_Sql(Replace(txt_valor_promocao_welriza.Text, ",", ".")) & "', foto_produto = '" & Texto_Sql(Mid(txt_caminho_imagem.Text, 24, 100)) & "', venda_pausada_produto = '" & vStatusVenda & "', id_familia = '" & Texto_Sql(txt_id_familia.Text) & "', maior_preco = '" & Texto_Sql(cmb_maior_preco.Text) & "', produto_adicional = '" & Texto_Sql(cmb_produto_adicional.Text) & "', produto_com_adicional = '" & Texto_Sql(cmb_produto_com_adicional.Text) & "', quantidade_opcionais_gratis = '" & Texto_Sql(txt_quantidade_opcionais_gratis.Text) & "', tipo_adicional = '" & Texto_Sql(cmb_tipo_adicional.Text) & "', tp_adic_mis = '" & vTp_Adic_Mis & "', tp_adic_gua = '" & vTP_Adic_Gua & "', tp_adic_adi = '" & vTP_Adic_Adi & "', tp_adic_pon = '" & vTP_Adic_Pon & "', tp_adic_out = '" & vTP_Adic_Out & "', tp_adic_opc = '" & vTP_Adic_Opc & "', valor_produto_link ='" & Texto_Sql(Replace(txt_valor_produto_link.Text, ",", ".")) & "', fracionar_produto = '" & Texto_Sql(cmb_flacionar_produto.Text) & "' where id_produto = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_restaurante = '" & vCodigoEmpresa & "'"

                    ConexaoK.Execute(sql)

                End If


                ' Only rows whose column 2, the free-option count, has a value are written. Column
                ' 0 supplies the category id.
                If chk_possui_adicionais.Checked = True Then

                    For i As Integer = 0 To dbg_categorias.RowCount - 1

                        If dbg_categorias.Rows(i).Cells(2).Value <> "" Then


                            TBCategoria = New ADODB.Recordset
                            TBCategoria.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                            TBCategoria.Open("Select * from categoria_opcao_produto where id_restaurante = '" & vCodigoEmpresa & "' and id_categoria = '" & Texto_Sql(dbg_categorias.Rows(i).Cells(0).Value) & "' and id_produto = '" & Texto_Sql(txt_id_codigo.Text) & "'", ConexaoK, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                            ' Each row is inserted or updated by company, category and product.
                            ' The insert converts the count with CInt, so 3 is sent as 3, and a
                            ' non-numeric count throws at this point. The update sends the cell
                            ' text through Texto_Sql.
                            If TBCategoria.RecordCount = 0 Then

                                sql = "insert into categoria_opcao_produto(id_restaurante,id_categoria,id_produto,gratuitos) values ('" & vCodigoEmpresa & "', '" & Texto_Sql(dbg_categorias.Rows(i).Cells(0).Value) & "','" & Texto_Sql(txt_id_codigo.Text) & "', '" & CInt(dbg_categorias.Rows(i).Cells(2).Value) & "')"
                                ConexaoK.Execute(sql)

                            Else

                                sql = "update categoria_opcao_produto set gratuitos = '" & Texto_Sql(dbg_categorias.Rows(i).Cells(2).Value) & "' where id_restaurante = '" & vCodigoEmpresa & "' and id_categoria = '" & Texto_Sql(dbg_categorias.Rows(i).Cells(0).Value) & "' and id_produto = '" & Texto_Sql(txt_id_codigo.Text) & "'"

                                ConexaoK.Execute(sql)

                            End If
                            ' A new recordset is opened on each pass through the loop, so each one
                            ' is closed here before the next.
                            TBCategoria.Close()

                        End If

                    Next

                End If

                'Marcando Produto como já Salvo no Sistema Welriza.
                Conexao.Execute("update produto set no_welriza = 'Sim' where id_produto = '" & Texto_Sql(txt_id_codigo.Text) & "'")

                'GERAR UPLOAD DE IMAGEM DO LOGO PARA O FTP DO CLIENTE CORRESPONDENTE.
                If txt_caminho_imagem.Text <> "" Then

                    ' The remote file name is characters 24 to 123 of the local path, with Mid
                    ' returning fewer characters when the path is shorter.
                    Dim vDiretorioImagem As String

                    vDiretorioImagem = Mid(txt_caminho_imagem.Text, 24, 100)

                    ' The remote file name is the same substring that was stored as foto_produto,
                    ' so the published record points at the uploaded file. Files go in one folder
                    ' per vCodigoEmpresa. The upload has a 500 ms connection timeout and shows no
                    ' progress dialog: Mono's (showUI True) throws before anything is sent.
                    My.Computer.Network.UploadFile(txt_caminho_imagem.Text, "ftp://ftp.servidor-imagens.example/produtos/" & vCodigoEmpresa & "/" & Mid(txt_caminho_imagem.Text, 24, 100), "usuario@servidor-imagens.example", "<SENHA_FTP>", False, 500)


                End If


            End If

        End If

    End Sub

    ''' <summary>
    ''' Composition lines that use this product as a component (id_produto_comp) receive its cost
    ''' from txt_valor_custo and its current description.
    ''' </summary>
    Private Sub Atualizar_Composicao_Produto()

        Conexao.Execute("update composicao_produto set valor_unitario = '" & Texto_Sql(Replace(txt_valor_custo.Text, ",", ".")) & "', descricao = '" & Texto_Sql(txt_descricao.Text) & "' where id_produto_comp = '" & Texto_Sql(txt_id_codigo.Text) & "'")
        ' This must run after the first statement, because it recomputes totals from the unit
        ' value just written. For example, quantidade 2 with a cost of 3,50 gives valor_unitario
        ' 3.50 and valor_total 7. Reversing the two statements would compute the totals from the
        ' old cost.
        Conexao.Execute("update composicao_produto set valor_total = quantidade * valor_unitario where id_produto_comp = '" & Texto_Sql(txt_id_codigo.Text) & "'")

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click

        ' The search form opens as an MDI child of frm_menu. Its position is set after Show.
        frm_pesq_produto.MdiParent = frm_menu
        frm_pesq_produto.Show()
        frm_pesq_produto.Location = New Point(120, 30)

    End Sub

    ''' <summary>
    ''' Leaving the code box pads the code and, when that code exists, loads the product into the
    ''' form.
    ''' </summary>
    Private Sub txt_id_codigo_LostFocus(sender As Object, e As EventArgs) Handles txt_id_codigo.LostFocus

        If txt_id_codigo.Text <> "" Then

            ' Padding makes a short entry such as 42 become 000042, matching the six-digit codes
            ' written on save.
            txt_id_codigo.Text = txt_id_codigo.Text.PadLeft(6, "0")

            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where id_produto = '" & Texto_Sql(txt_id_codigo.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' TB is moved to the found row before Rotina_Atualizar_Produto runs. An unknown code
            ' leaves the form untouched, so it can be saved as a new product under that code.
            If TB.RecordCount > 0 Then

                TB.MoveFirst()
                Rotina_Atualizar_Produto()

            Else

            End If

        End If

    End Sub
End Class
