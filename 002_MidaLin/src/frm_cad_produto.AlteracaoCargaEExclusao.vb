' Loads, edits and deletes product records on the product form, using the shared ADO connections
' Conexao and ConexaoK. On load the form fills its lookup combos, some from fixed code-description
' lists and others from the cfop, fornecedor and produto tables, and then styles the composition
' grid. Alterar_Produto writes the form's fields back to the produto row keyed by txt_id_codigo,
' copies the family to comanda_b, and can add or update free-option counts per category. Most
' values from the form go through Sql_Texto before they are joined into SQL text. The loaders
' share the TB recordset field, and each one replaces it with a new recordset.
Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the product currently shown, in three steps: the full produto row, then the family on
    ''' comanda_b, then the category option counts when the add-ons box is checked. The product must
    ''' already exist, because only updates are sent for it, so an id_produto that matches no row
    ''' changes nothing in produto. The vTp_Adic_* values are read as they stand, so they must be
    ''' set before this runs.
    ''' </summary>
    Private Sub Alterar_Produto()

        ' Every value, numbers included, is sent as a quoted string. The decimal fields swap comma
        ' for dot first, so "12,50" typed in a box is sent as 12.50. The imagem column keeps the
        ' path from character 24 on (the file name after c:\evrevo\fotos_evrevo\), at most 200
        ' characters. A path of 23 characters or fewer gives an empty string.
        sql = "update produto set descricao = '" & Sql_Texto(txt_descricao.Text) & "', " &
              "codigo_barras = '" & Sql_Texto(txt_codigo_barras.Text) & "', " &
              "ncm = '" & Sql_Texto(txt_ncm.Text) & "', " &
              "um = '" & Sql_Texto(txt_um.Text) & "', " &
              "produto_ativo = '" & Sql_Texto(cmb_produto_ativo.Text) & "', " &
              "id_familia = '" & Sql_Texto(txt_id_familia.Text) & "', " &
              "valor_custo = '" & Sql_Texto(Replace(txt_valor_custo.Text, ",", ".")) & "', " &
              "margem_venda = '" & Sql_Texto(Replace(txt_margem_venda.Text, ",", ".")) & "', " &
              "valor_venda = '" & Sql_Texto(Replace(txt_valor_venda.Text, ",", ".")) & "', " &
              "quantidade_estoque = '" & Sql_Texto(Replace(txt_quantidade_estoque.Text, ",", ".")) & "', " &
              "estoque_minimo = '" & Sql_Texto(Replace(txt_estoque_minimo.Text, ",", ".")) & "', " &
              "estoque_maximo = '" & Sql_Texto(Replace(txt_estoque_maximo.Text, ",", ".")) & "', " &
              "porta_saida = '" & Sql_Texto(cmb_porta_saida.Text) & "', " &
              "remover_produto = '" & Sql_Texto(cmb_remover_produto.Text) & "', " &
              "taxa_servico = '" & Sql_Texto(cmb_taxa_servico.Text) & "', " &
              "id_cfop = '" & Sql_Texto(txt_id_cfop.Text) & "', " &
              "descricao_cfop = '" & Sql_Texto(cmb_desc_cfop.Text) & "', " &
              "id_origem_icms = '" & Sql_Texto(txt_id_sit_icms.Text) & "', " &
              "descricao_origem_icms = '" & Sql_Texto(cmb_desc_sit_icms.Text) & "', " &
              "id_st = '" & Sql_Texto(txt_id_ST.Text) & "', " &
              "descricao_st = '" & Sql_Texto(cmb_desc_ST.Text) & "', " &
              "aliq_icms = '" & Sql_Texto(Replace(txt_aliq_icms.Text, ",", ".")) & "', " &
              "letra_aliquota = '" & Sql_Texto(txt_letra_aliquota.Text) & "', " &
              "descricao_completa = '" & Sql_Texto(txt_descricao_completa.Text) & "', " &
              "produto_comodato = '" & Sql_Texto(cmb_produto_comodato.Text) & "', " &
              "valor_comodato = '" & Sql_Texto(Replace(txt_valor_comodato.Text, ",", ".")) & "', " &
              "produto_imprimir_1 = '" & Sql_Texto(txt_produto_imprimir_1.Text) & "', " &
              "produto_imprimir_2 = '" & Sql_Texto(txt_produto_imprimir_2.Text) & "', " &
              "impressora_produto_imprimir_1 = '" & Sql_Texto(cmb_impressora_produto_imprimir_1.Text) & "', " &
              "impressora_produto_imprimir_2 = '" & Sql_Texto(cmb_impressora_produto_imprimir_2.Text) & "', " &
              "prazo_validade = '" & Sql_Texto(txt_prazo_validade.Text) & "', " &
              "carregar_opcao_automatico = '" & Sql_Texto(cmb_carregar_opcao_automatico.Text) & "'," &
              "imp_compl = '" & Sql_Texto(txt_imprimir_complemento.Text) & "', " &
              "flacionar_produto = '" & Sql_Texto(cmb_flacionar_produto.Text) & "', " &
              "id_fornecedor = '" & Sql_Texto(txt_fornecedor.Text) & "', " &
              "razao_social = '" & Sql_Texto(cmb_fornecedor.Text) & "', " &
              "imprimir_no_cupom_fiscal = '" & Sql_Texto(cmb_imprimir_no_cupom_fiscal.Text) & "', " &
              "cod_opcao = '" & Sql_Texto(txt_cod_opcao.Text) & "', " &
              "cest = '" & Sql_Texto(txt_cest.Text) & "', " &
              "caminho_imagem = '" & Sql_Texto(txt_caminho_imagem.Text) & "', " &
              "imagem = '" & Sql_Texto(Mid(txt_caminho_imagem.Text, 24, 200)) & "', " &
              "adicionar_produto = '" & Sql_Texto(cmb_adicionar_produto.Text) & "', " &
              "valor_produto_welriza = '" & Sql_Texto(Replace(txt_valor_produto_welriza.Text, ",", ".")) & "', " &
              "valor_promocao_welriza = '" & Sql_Texto(Replace(txt_valor_promocao_welriza.Text, ",", ".")) & "', " &
              "venda_pausada_welriza = '" & Sql_Texto(cmb_venda_pausada_welriza.Text) & "', " &
              "produto_adicional = '" & Sql_Texto(cmb_produto_adicional.Text) & "', " &
              "produto_com_adicional = '" & Sql_Texto(cmb_produto_com_adicional.Text) & "', " &
              "quantidade_opcionais_gratis = '" & Sql_Texto(txt_quantidade_opcionais_gratis.Text) & "', " &
              "tipo_adicional = '" & Sql_Texto(cmb_tipo_adicional.Text) & "', " &
              "tp_adic_mis = '" & Sql_Texto(vTp_Adic_Mis) & "', " &
              "tp_adic_gua = '" & Sql_Texto(vTP_Adic_Gua) & "', " &
              "tp_adic_adi = '" & Sql_Texto(vTP_Adic_Adi) & "', " &
              "tp_adic_pon = '" & Sql_Texto(vTP_Adic_Pon) & "', " &
              "tp_adic_out = '" & Sql_Texto(vTP_Adic_Out) & "', " &
              "tp_adic_opc = '" & Sql_Texto(vTP_Adic_Opc) & "', " &
              "valor_produto_link = '" & Sql_Texto(Replace(txt_valor_produto_link.Text, ",", ".")) & "', " &
              "perc_iva = '" & Sql_Texto(Replace(txt_perc_iva.Text, ",", ".")) & "', " &
              "perc_red_icms = '" & Sql_Texto(Replace(txt_perc_red_icms.Text, ",", ".")) & "', " &
              "id_ipi = '" & Sql_Texto(txt_id_ipi.Text) & "', " &
              "desc_ipi = '" & Sql_Texto(cmb_desc_ipi.Text) & "', " &
              "classe_enquadramento = '" & Sql_Texto(txt_classe_enquadramento.Text) & "', " &
              "perc_ipi = '" & Sql_Texto(Replace(txt_perc_ipi.Text, ",", ".")) & "', " &
              "classificacao_fiscal_ipi = '" & Sql_Texto(txt_classificacao_fiscal.Text) & "', " &
              "id_pis = '" & Sql_Texto(txt_id_pis.Text) & "', " &
              "desc_pis = '" & Sql_Texto(cmb_desc_pis.Text) & "', " &
              "perc_pis = '" & Sql_Texto(Replace(txt_perc_pis.Text, ",", ".")) & "', " &
              "id_cofins = '" & Sql_Texto(txt_id_cofins.Text) & "', " &
              "desc_cofins = '" & Sql_Texto(cmb_desc_cofins.Text) & "', " &
              "perc_cofins = '" & Sql_Texto(Replace(txt_perc_cofins.Text, ",", ".")) & "', " &
              "tempo_de_preparo = '" & Sql_Texto(txt_tempo_de_preparo.Text) & "', " &
              "maior_preco = '" & Sql_Texto(cmb_maior_preco.Text) & "' " &
              "where id_produto = '" & Sql_Texto(txt_id_codigo.Text) & "'"
        ' The main update runs first. If it raises an error, comanda_b and the categories below
        ' are left untouched.
        Conexao.Execute(sql)
        ' Rows in comanda_b for this product get the same id_familia as the product, so a family
        ' change made here also shows there. Only the family is copied; no other field of
        ' comanda_b is touched.
        sql = "update comanda_b set id_familia = '" & Sql_Texto(txt_id_familia.Text) & "' where id_produto = '" & Sql_Texto(txt_id_codigo.Text) & "'"
        Conexao.Execute(sql)

        'INICIO CADASTRAMENTO DE OPCIONAIS PELO MENU PRODUTO
        If chk_possui_adicionais.Checked = True Then
            'Percorrendo o datagridview dbg_categorias
            For i As Integer = 0 To dbg_categorias.RowCount - 1
                ' Cell 2 holds the free-option count for the category in cell 0. A blank cell is
                ' skipped, so no link row is created for it and any stored gratuitos value is
                ' kept.
                If dbg_categorias.Rows(i).Cells(2).Value <> "" Then
                    ' Each grid row gets its own recordset, used only to check whether the
                    ' category-product link already exists.
                    TBCategoria = New ADODB.Recordset
                    ' A client-side cursor gives an exact RecordCount, and the insert-or-update
                    ' choice below depends on that count.
                    TBCategoria.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBCategoria.Open("Select * from categoria_opcao_produto where id_categoria = '" & Sql_Texto(dbg_categorias.Rows(i).Cells(0).Value) & "' and id_produto = '" & Sql_Texto(txt_id_codigo.Text) & "'", Conexao,
                                     ADODB.CursorTypeEnum.adOpenDynamic,
                                     ADODB.LockTypeEnum.adLockOptimistic)
                    ' Zero matching rows means the link is new, so it is inserted. Otherwise the
                    ' existing row's gratuitos value is overwritten, which keeps one row per
                    ' category and product pair.
                    If TBCategoria.RecordCount = 0 Then
                        ' On insert the count goes through CInt, so text that cannot become a
                        ' number raises an exception here. A value such as "3" is stored as '3'.
                        sql = "insert into " & "categoria_opcao_produto(id_categoria,id_produto,gratuitos) values ('" & Sql_Texto(dbg_categorias.Rows(i).Cells(0).Value) & "','" & Sql_Texto(txt_id_codigo.Text) & "', '" & CInt(dbg_categorias.Rows(i).Cells(2).Value) & "')"
                        Conexao.Execute(sql)
                    Else
                        ' On update the cell text goes through Sql_Texto only, not CInt, so it is
                        ' written as it was typed.
                        sql = "update categoria_opcao_produto set gratuitos = '" & Sql_Texto(dbg_categorias.Rows(i).Cells(2).Value) & "' where id_categoria = '" & Sql_Texto(dbg_categorias.Rows(i).Cells(0).Value) & "' and id_produto = '" & Sql_Texto(txt_id_codigo.Text) & "'"
                        Conexao.Execute(sql)
                    End If
                    ' The recordset is closed before the next row replaces TBCategoria with a new
                    ' one.
                    TBCategoria.Close()
                End If
            Next
        End If
        'FIM CADASTRAMENTO DE OPCIONAIS PELO MENU PRODUTO
    End Sub

    ''' <summary>
    ''' The lookup combos are filled before Rotina_Limpar_Produto runs, so the cleared form already
    ''' has its lists in place. Focus then goes to the product code box.
    ''' </summary>
    Private Sub frm_cad_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each loader adds items to its combo. Only Carregar_Produtos clears its combo first, so
        ' calling one of the others again would list its entries twice.
        Carregar_CFOP()
        Carregar_Origem_Sit_ICMS()
        Carregar_ST()
        Carregar_IPI()
        Carregar_PIS()
        Carregar_COFINS()
        Carregar_Fornecedor()
        Carregar_Produtos()

        Rotina_Limpar_Produto()
        txt_id_codigo.Focus()

        '----------------------------------------------------------------------------
        'CARREGAMENTO DE ITENS PARA ITEM COMPOSIÇÃO
        dbg_produto_composicao.EnableHeadersVisualStyles = False
        ' Columns are styled by index, so the grid must have at least six columns (0 to 5) when
        ' the form loads, or this indexing raises an error.
        dbg_produto_composicao.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produto_composicao.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_produto_composicao.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produto_composicao.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_produto_composicao.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produto_composicao.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_produto_composicao.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produto_composicao.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_produto_composicao.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produto_composicao.Columns(3).HeaderCell.Style.ForeColor = Color.White

        dbg_produto_composicao.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produto_composicao.Columns(4).HeaderCell.Style.ForeColor = Color.White

        dbg_produto_composicao.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produto_composicao.Columns(5).HeaderCell.Style.ForeColor = Color.White

        ' Alternate rows get a light grey background, which sets them apart from the white rows in
        ' between.
        dbg_produto_composicao.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        '----------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Fills the IPI description combo with fixed code-description strings. Each entry starts with
    ''' the numeric code, then " - " and the text.
    ''' </summary>
    Private Sub Carregar_IPI()
        With cmb_desc_ipi.Items
            .Add("00 - Entrada com Recuperação de Crédito")
            .Add("01 - Entrada Tributável com Aliquota Zero")
            .Add("02 - Entrada Isenta")
            .Add("03 - Entrada Não Tributada")
            .Add("04 - Entrada Imune")
            .Add("05 - Entrada com Suspensão")
            .Add("49 - Outras Entradas")
            .Add("50 - Saída Tributada")
            .Add("51 - Saída Tributável com Alíquota Zero")
            .Add("52 - Saída Isenta")
            .Add("53 - Saída Não Tributada")
            .Add("54 - Saída Imune")
            .Add("55 - Saída com Suspensão")
            .Add("99 - Outras Saídas")
        End With
    End Sub

    ''' <summary>
    ''' Fills the PIS description combo with fixed entries in the same code-then-description form.
    ''' The COFINS combo below gets the same codes.
    ''' </summary>
    Private Sub Carregar_PIS()
        With cmb_desc_pis.Items
            .Add("01 - Operação Tributável com Alíquota Básica")
            .Add("02 - Operação Tributável com Alíquota Diferenciada")
            .Add("03 - Operação Tributável com Alíquota por Unidade de Medida de Produto")
            .Add("04 - Operação Tributável Monofásica - Revenda a Alíquota Zero")
            .Add("05 - Operação Tributável por Substituição Tributária")
            .Add("06 - Operação Tributável a Alíquota Zero")
            .Add("07 - Operação Isenta da Contribuição")
            .Add("08 - Operação sem Incidência da Contribuição")
            .Add("09 - Operação com Suspensão da Contribuição")
            .Add("49 - Outras Operações de Saída")
            .Add("50 - Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Tributada no Mercado Interno")
            .Add("51 - Operação com Direito a Crédito – Vinculada Exclusivamente a Receita Não Tributada no Mercado Interno")
            .Add("52 - Operação com Direito a Crédito - Vinculada Exclusivamente a Receita de Exportação")
            .Add("53 - Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno")
            .Add("54 - Operação com Direito a Crédito - Vinculada a Receitas Tributadas no Mercado Interno e de Exportação")
            .Add("55 - Operação com Direito a Crédito - Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação")
            .Add("56 - Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação")
            .Add("60 - Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Tributada no Mercado Interno")
            .Add("61 - Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Não-Tributada no Mercado Interno")
            .Add("62 - Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita de Exportação")
            .Add("63 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno")
            .Add("64 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas no Mercado Interno e de Exportação")
            .Add("65 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação")
            .Add("66 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação")
            .Add("67 - Crédito Presumido - Outras Operações")
            .Add("70 - Operação de Aquisição sem Direito a Crédito")
            .Add("71 - Operação de Aquisição com Isenção")
            .Add("72 - Operação de Aquisição com Suspensão")
            .Add("73 - Operação de Aquisição a Alíquota Zero")
            .Add("74 - Operação de Aquisição sem Incidência da Contribuição")
            .Add("75 - Operação de Aquisição por Substituição Tributária")
            .Add("98 - Outras Operações de Entrada")
            .Add("99 - Outras(Operações)")
        End With
    End Sub

    ''' <summary>
    ''' Fills the COFINS description combo with fixed entries. They carry the same codes, in the
    ''' same order, as the PIS list.
    ''' </summary>
    Private Sub Carregar_COFINS()
        With cmb_desc_cofins.Items
            .Add("01 - Operação Tributável com Alíquota Básica")
            .Add("02 - Operação Tributável com Alíquota Diferenciada")
            .Add("03 - Operação Tributável com Alíquota por Unidade de Medida de Produto")
            .Add("04 - Operação Tributável Monofásica - Revenda a Alíquota Zero")
            .Add("05 - Operação Tributável por Substituição Tributária")
            .Add("06 - Operação Tributável a Alíquota Zero")
            .Add("07 - Operação Isenta da Contribuição")
            .Add("08 - Operação sem Incidência da Contribuição")
            .Add("09 - Operação com Suspensão da Contribuição")
            .Add("49 - Outras Operações de Saída")
            .Add("50 - Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Tributada no Mercado Interno")
            .Add("51 - Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Não-Tributada no Mercado Interno")
            .Add("52 - Operação com Direito a Crédito - Vinculada Exclusivamente a Receita de Exportação")
            .Add("53 - Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno")
            .Add("54 - Operação com Direito a Crédito - Vinculada a Receitas Tributadas no Mercado Interno e de Exportação")
            .Add("55 - Operação com Direito a Crédito - Vinculada a Receitas Não Tributadas no Mercado Interno e de Exportação")
            .Add("56 - Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno e de Exportação")
            .Add("60 - Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Tributada no Mercado Interno")
            .Add("61 - Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Não-Tributada no Mercado Interno")
            .Add("62 - Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita de Exportação")
            .Add("63 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno")
            .Add("64 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas no Mercado Interno e de Exportação")
            .Add("65 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação")
            .Add("66 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno e de Exportação")
            .Add("67 - Crédito Presumido - Outras Operações")
            .Add("70 - Operação de Aquisição sem Direito a Crédito")
            .Add("71 - Operação de Aquisição com Isenção")
            .Add("72 - Operação de Aquisição com Suspensão")
            .Add("73 - Operação de Aquisição a Alíquota Zero")
            .Add("74 - Operação de Aquisição sem Incidência da Contribuição")
            .Add("75 - Operação de Aquisição por Substituição Tributária")
            .Add("98 - Outras Operações de Entrada")
            .Add("99 - Outras(Operações)")
        End With
    End Sub

    ''' <summary>
    ''' Lists every product's description, in alphabetical order, as a choice for composition items.
    ''' Only descriptions are added, not ids, so a choice must be matched back to a product by its
    ''' text.
    ''' </summary>
    Private Sub Carregar_Produtos()
        ' The combo is cleared first, so this can be called again to refresh the list without
        ' duplicating entries.
        cmb_produto_composicao.Items.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' TB is the shared recordset field, and it is replaced here. Any recordset held in it
        ' before is no longer reachable through TB.
        TB.Open("Select * from produto order by descricao", Conexao,
                 ADODB.CursorTypeEnum.adOpenDynamic,
                 ADODB.LockTypeEnum.adLockOptimistic)
        ' MoveFirst on an empty recordset raises an error, so the loop only runs when at least one
        ' row came back. An empty table leaves the combo empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_produto_composicao.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Adds each supplier's razao_social, sorted by name, to the supplier combo. The combo is not
    ''' cleared first.
    ''' </summary>
    Private Sub Carregar_Fornecedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao,
                 ADODB.CursorTypeEnum.adOpenDynamic,
                 ADODB.LockTypeEnum.adLockOptimistic)
        ' The row-count check guards MoveFirst in the same way as in Carregar_Produtos.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Fills the ICMS origin combo with fixed entries. Each starts with a one-digit code followed
    ''' by " - " and the description.
    ''' </summary>
    Private Sub Carregar_Origem_Sit_ICMS()
        With cmb_desc_sit_icms.Items
            .Add("0 - Nacional, exceto as indicadas nos códigos 3, 4, 5 e 8")
            .Add("1 - Estrangeira - Importação direta, exceto a indicada no código 6")
            .Add("2 - Estrangeira - Adquirida no mercado interno, exceto a indicada no código 7")
            .Add("3 - Nacional, mercadoria ou bem com Conteúdo de Importação superior a 40% (quarenta por cento) e inferior ou igual a 70% (setenta por cento)")
            .Add("4 - Nacional, cuja produção tenha sido feita em confor com os processos produtivos básicos de que tratam o Decreto-Lei nº 288/67, e as Leis nºs 8.248/91, 8.387/91, 10.176/01 e 11.484/07")
            .Add("5 - Nacional, mercadoria ou bem com Conteúdo de Importação inferior ou igual a 40% (quarenta por cento)")
            .Add("6 - Estrangeira - Importação direta, sem similar nacional, constante em lista de Resolução CAMEX e gás natural")
            .Add("7 - Estrangeira - Adquirida no mercado int, sem similar nacional, constante em lista de Resolução CAMEX e gás natural")
            .Add("8 - Nacional, mercadoria ou bem com Conteúdo de Importação superior a 70% (setenta por cento)")
        End With
    End Sub

    ''' <summary>
    ''' Fills the ST combo with fixed entries. Each starts with a three-digit code followed by " - "
    ''' and the description.
    ''' </summary>
    Private Sub Carregar_ST()
        With cmb_desc_ST.Items
            .Add("101 - Tributada com permissão de crédito.")
            .Add("102 - Tributada sem permissão de crédito.")
            .Add("103 - Isenção do ICMS para faixa de receita bruta.")
            .Add("201 - Tributada com permissão de crédito e com cobrança do ICMS por ST.")
            .Add("202 - Tributada sem permissão de crédito e com cobrança do ICMS por ST.")
            .Add("203 - Isenção do ICMS, para faixa de receita bruta e com cobrança do ICMS por ST.")
            .Add("300 - Imune.")
            .Add("400 - Não tributada")
            .Add("500 - ICMS cobrado anteriormente por ST ou por antecipação.")
            .Add("900 - Outros.")
        End With
    End Sub

    ''' <summary>
    ''' Adds each family's descricao_familia, sorted by name, to cmb_familia. The combo is not
    ''' cleared first.
    ''' </summary>
    Private Sub Carregar_Familia()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from familia order by descricao_familia", Conexao,
                 ADODB.CursorTypeEnum.adOpenDynamic,
                 ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_familia.Items.Add(TB.Fields("descricao_familia").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Fills the CFOP description combo from the cfop table, sorted by description, showing only
    ''' the descricao_cfop text.
    ''' </summary>
    Private Sub Carregar_CFOP()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cfop order by descricao_cfop", Conexao,
                 ADODB.CursorTypeEnum.adOpenDynamic,
                 ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_desc_cfop.Items.Add(TB.Fields("descricao_cfop").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Only clears the form; nothing is saved or deleted.
    ''' </summary>
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Produto()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        ' Exit works in two stages: if the general increase panel is open, the first press hides
        ' it and the form stays open. A second press then closes the form.
        If pnl_aumento_geral.Visible = True Then
            pnl_aumento_geral.Visible = False
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the product shown, after the user confirms, from the main database and from the
    ''' ConexaoK database, then clears the form.
    ''' </summary>
    Private Sub Rotina_Excluir_Produto()
        ' With no product code there is nothing to delete, so the method returns without asking
        ' and leaves the form as it is.
        If txt_id_codigo.Text = "" Then Exit Sub

        vPergunta = MsgBox("Deseja realmente excluir este registro?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão")
        ' Answering No still clears the form, so the product that was shown is dropped from the
        ' screen even though it is kept in the database.
        If vPergunta = vbNo Then
            Rotina_Limpar_Produto()
            Exit Sub
        End If

        ' The row is removed from Conexao first. If that call raises an error, the ConexaoK delete
        ' and the clear below never run.
        Conexao.Execute("delete from produto where id_produto = '" & Sql_Texto(txt_id_codigo.Text) & "'")
        ' In the ConexaoK database the delete is also limited to the current company,
        ' vCodigoEmpresa, so rows with the same id_produto under another id_restaurante are kept.
        ConexaoK.Execute("delete from produto where id_produto = '" & Sql_Texto(txt_id_codigo.Text) & "' And id_restaurante = '" & Sql_Texto(vCodigoEmpresa) & "'")
        Rotina_Limpar_Produto()
    End Sub

    ''' <summary>
    ''' Turns any value into text for a quoted SQL literal by escaping backslashes and single quotes
    ''' with a backslash.
    ''' </summary>
    Private Function Sql_Texto(ByVal valor As Object) As String
        ' Convert.ToString turns Nothing into an empty string. Backslashes are doubled before
        ' quotes are escaped, because escaping quotes first would let the added backslash be
        ' doubled too. Example: O'Reilly becomes O\'Reilly, and a\b becomes a\\b.
        Return Replace(Replace(Convert.ToString(valor), "\", "\\"), "'", "\'")
    End Function

End Class
