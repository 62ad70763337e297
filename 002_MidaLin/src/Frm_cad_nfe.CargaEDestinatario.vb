' Holds the data-entry form for a fiscal note (nota fiscal): header, recipient, products, payment,
' carrier and volumes. On load it reads the company's note model and series, fills the lookup
' combos from the database and fixed lists, then blanks every field. Picking a recipient in
' cmb_cliente copies that record into the address boxes, warns about missing data and resolves
' vCodigoMunicipio and vCodigoUf. Every query reuses the shared recordsets TB and TB1 on the
' shared connection Conexao, so each query replaces the previous recordset. Criar_Consulta builds
' the parameterized commands that all lookups keyed on typed text go through.
Partial Public Class Frm_cad_nfe
    Inherits Form

    ''' <summary>
    ''' Insert hands off to Cadastrar_Produto, and Escape closes the form without asking.
    ''' </summary>
    Private Sub Frm_cad_nfe_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Insert Then
            Cadastrar_Produto()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The order matters: the combos are filled first, and the two clear routines then reset the
    ''' typed text. They do not remove the loaded items.
    ''' </summary>
    Private Sub Frm_cad_nfe_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only the first empresa row is read. If the table is empty, the model and series boxes
        ' keep whatever text they already had.
        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_modelo.Text = TB.Fields("modelo_nfe").Value
            txt_serie.Text = TB.Fields("serie_nfe").Value
        End If
        Carregar_Produto()
        Carregar_Estado()
        Carregar_ST()
        Carregar_Origem_Sit_ICMS()
        Carregar_CFOP()
        Call Limpar_Form_Geral()
        Call Limpar_Form_Produto()
    End Sub

    ''' <summary>
    ''' Decimal fields are reset to "0,00", in comma-decimal form, rather than to an empty string,
    ''' and both grids lose all their rows. Combo item lists are left as loaded.
    ''' </summary>
    Private Sub Limpar_Form_Geral()

        txt_nr_nota.Text = ""
        txt_natureza_operacao.Text = ""
        cmb_forma_emissao.Text = ""
        cmb_finalidade.Text = ""
        cmb_tipo_emissao.Text = ""
        txt_cliente.Text = ""
        cmb_cliente.Text = ""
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
        txt_observacao_nota.Text = ""
        txt_referencia.Text = ""
        txt_justificativa.Text = ""
        txt_bc_icms.Text = "0,00"
        txt_vlr_icms.Text = "0,00"
        txt_bc_icms_subst.Text = "0,00"
        txt_vlr_icms_subst.Text = "0,00"
        txt_seguro.Text = "0,00"
        txt_outras_despesas.Text = "0,00"
        txt_valor_ipi.Text = "0,00"
        txt_vlr_frete.Text = "0,00"
        txt_valor_total_produtos.Text = "0,00"
        txt_valor_total_nota.Text = "0,00"
        dbg_produto.Rows.Clear()
        cmb_forma_pagamento.Text = ""
        dbg_condicao_pagamento.Rows.Clear()
        cmb_frete.Text = ""
        txt_transportadora.Text = ""
        txt_endereco_transportadora.Text = ""
        txt_complemento_transportadora.Text = ""
        txt_municipio_transportadora.Text = ""
        cmb_uf_transportadora.Text = ""
        txt_placa_veiculo.Text = ""
        cmb_uf_veiculo.Text = ""
        txt_cnpj_transportadora.Text = ""
        txt_inscricao_cliente.Text = ""
        txt_quantidade_volume.Text = "0,00"
        txt_especie_volume.Text = ""
        txt_marca_volume.Text = ""
        txt_nr_carga_volume.Text = ""
        txt_peso_bruto.Text = "0,00"
        txt_peso_liquido.Text = "0,00"
    End Sub

    ''' <summary>
    ''' Quantity starts at "1,00" so that a newly picked product counts as one unit until it is
    ''' edited.
    ''' </summary>
    Private Sub Limpar_Form_Produto()
        txt_produto.Text = ""
        cmb_produto.Text = ""
        txt_quantidade.Text = "1,00"
        txt_vlr_unitario.Text = "0,00"
        txt_vlr_total.Text = "0,00"
        txt_ncm.Text = ""
        txt_cfop.Text = ""
        cmb_cfop.Text = ""
        txt_um.Text = ""
        txt_origem.Text = ""
        cmb_origem.Text = ""
        txt_cst.Text = ""
        cmb_cst.Text = ""
    End Sub

    Private Sub Carregar_Origem_Sit_ICMS()
        ' Each entry begins with its one-digit origin code, followed by " - " and a description.
        With cmb_origem.Items
            '// Fonte http://www.ajudaicms.com.br/origem-da-mercadoria.html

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

    Private Sub Carregar_ST()

        ' Each entry begins with its three-digit situation code, followed by " - " and a
        ' description.
        With cmb_cst.Items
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
    ''' Lists only products whose produto_ativo is exactly 'Sim', ordered by description. Items are
    ''' appended without clearing first, so a second call would list every product twice.
    ''' </summary>
    Private Sub Carregar_Produto()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto where produto_ativo = 'Sim' order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                cmb_produto.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            End While
        End If
    End Sub

    ''' <summary>
    ''' CFOP descriptions are added in id_cfop order. As with products, existing items are not
    ''' removed first.
    ''' </summary>
    Private Sub Carregar_CFOP()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cfop order by id_cfop", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                cmb_cfop.Items.Add(TB.Fields("descricao_cfop").Value)
                TB.MoveNext()
            End While
        End If
    End Sub

    Private Sub Carregar_Estado()
        ' Each of the three combos gets its own copy of this array as its data source, and SP comes first in the list.
        Dim conteudo() As String = {"SP", "AC", "AL", "AM", "AP", "BA", "CE", "DF", "ES", "GO", "MA", "MT", "MS", "MG", "PA", "PB", "PR", "PE", "PI", "RJ", "RN", "RS", "RO", "RR", "SC", "SE", "TO"}
        ' The first combo is bound to the original array.
        Me.cmb_uf_cliente.DataSource = conteudo
        Me.cmb_uf_transportadora.DataSource = conteudo.Clone()
        Me.cmb_uf_veiculo.DataSource = conteudo.Clone()
    End Sub

    ''' <summary>
    ''' Fills cmb_cliente with every client's razao_social, in alphabetical order, appending to any
    ''' items already present.
    ''' </summary>
    Private Sub Carregar_Clientes()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                cmb_cliente.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If

    End Sub

    ''' <summary>
    ''' Builds a command on Conexao and appends one varchar input parameter per value, in the order
    ''' given. The values therefore bind to the "?" markers by position. For example,
    ''' Criar_Consulta("... municipio = ? and uf = ?", "Campinas", "SP") creates two parameters, of
    ''' sizes 8 and 2.
    ''' </summary>
    Private Function Criar_Consulta(ByVal sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each valor As String In valores
            ' Math.Max keeps the declared size at 1 or more, so an empty value such as a blank UF
            ' still gets a parameter of size 1.
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Runs both when the combo loses focus and when its selection changes, so one pick can run the
    ''' lookup and its message boxes more than once. Nothing happens while the combo text is empty.
    ''' </summary>
    Private Sub cmb_cliente_LostFocus(sender As Object, e As EventArgs) Handles cmb_cliente.LostFocus, cmb_cliente.SelectedIndexChanged
        If Me.cmb_cliente.Text <> "" Then
            ' Only the exact text "1 - Saída" searches the cliente table. Any other emission type,
            ' including blank, takes the fornecedor branch.
            If Me.cmb_tipo_emissao.Text = "1 - Saída" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The command carries its own connection, so Open is given no connection argument.
                ' The match on razao_social is exact, and if several clients share a name,
                ' MoveFirst takes the first row returned.
                TB.Open(Criar_Consulta("Select * from cliente where razao_social = ?", Me.cmb_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    ' From here to the end of the procedure, any failing statement is skipped and
                    ' the next one runs. A null field empties its box, and the checks below still
                    ' run.
                    On Error Resume Next
                    Me.txt_cliente.Text = TB.Fields("id_cliente").Value & ""
                    Me.txt_endereco_cliente.Text = TB.Fields("endereco").Value & ""
                    Me.txt_numero.Text = TB.Fields("numero").Value & ""
                    Me.txt_bairro_cliente.Text = TB.Fields("bairro").Value & ""
                    Me.txt_municipio_cliente.Text = TB.Fields("cidade").Value & ""
                    Me.cmb_uf_cliente.Text = TB.Fields("uf").Value & ""
                    Me.txt_cep_cliente.Text = TB.Fields("cep").Value & ""
                    Me.txt_telefone_cliente.Text = TB.Fields("telefone_1").Value & ""
                    Me.txt_cnpj_cliente.Text = TB.Fields("cnpj_cpf").Value & ""
                    Me.txt_inscricao_cliente.Text = TB.Fields("ie_rg").Value & ""
                    Me.txt_email_cliente.Text = TB.Fields("email").Value & ""
                    ' Writes to txt_consumidor_final, which Limpar_Form_Geral does not reset.
                    Me.txt_consumidor_final.Text = TB.Fields("consumidor_final").Value & ""
                    ' vMsg starts as Nothing, and VB treats Nothing as equal to "". With every
                    ' field filled, the test below is therefore false and no box appears.
                    Dim vMsg As String
                    If Me.txt_endereco_cliente.Text = "" Then
                        vMsg = "Falta endereço."
                    End If
                    ' Each later check appends with a leading space. For example, if only the
                    ' number and CEP are missing, the message reads " Falta numero da
                    ' casa/empresa. Falta CEP.", with one leading space.
                    If Me.txt_numero.Text = "" Then
                        vMsg = vMsg & " Falta numero da casa/empresa."
                    End If
                    If Me.txt_bairro_cliente.Text = "" Then
                        vMsg = vMsg & " Falta o bairro."
                    End If
                    If Me.txt_municipio_cliente.Text = "" Then
                        vMsg = vMsg & " Falta a cidade."
                    End If
                    If Me.cmb_uf_cliente.Text = "" Then
                        vMsg = vMsg & " Falta o estado."
                    End If
                    If Me.txt_cep_cliente.Text = "" Then
                        vMsg = vMsg & " Falta CEP."
                    End If
                    If Me.txt_telefone_cliente.Text = "" Then
                        vMsg = vMsg & " Falta telefone."
                    End If
                    If Me.txt_cnpj_cliente.Text = "" Then
                        vMsg = vMsg & " Falta CNPJ."
                    End If
                    If Me.txt_inscricao_cliente.Text = "" Then
                        vMsg = vMsg & " Falta Inscrição."
                    End If
                    If Me.txt_email_cliente.Text = "" Then
                        vMsg = vMsg & " Falta email."
                    End If
                    If Me.txt_consumidor_final.Text = "" Then
                        vMsg = vMsg & " Falta Informação se é consumidor final."
                    End If
                    If vMsg <> "" Then
                        MsgBox(vMsg)
                    End If
                    ' The municipality code is looked up only when both city and state are
                    ' present, because the bacen query is keyed on the pair.
                    If Me.txt_municipio_cliente.Text <> "" And Me.cmb_uf_cliente.Text <> "" Then
                        TB1 = New ADODB.Recordset
                        TB1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TB1.Open(Criar_Consulta("Select * from bacen where municipio = ? and uf = ?", Me.txt_municipio_cliente.Text, Me.cmb_uf_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TB1.RecordCount > 0 Then
                            ' If several bacen rows match, the code comes from the current row,
                            ' the first one returned.
                            vCodigoMunicipio = TB1.Fields("codigo").Value
                        Else
                            ' On a miss, vCodigoMunicipio keeps whatever value it had before, and
                            ' focus moves to the city box so the user can correct it.
                            MsgBox("Município não encontrado.", vbInformation, "Informação.")
                            Me.txt_municipio_cliente.Focus()
                        End If
                    End If
                    ' Maps the state abbreviation to a two-digit code kept as a string, for
                    ' example "SP" to "35". A UF text matching none of the branches leaves
                    ' vCodigoUf unchanged.
                    If Me.cmb_uf_cliente.Text = "AC" Then
                        vCodigoUf = "12"
                    ElseIf Me.cmb_uf_cliente.Text = "AL" Then
                        vCodigoUf = "27"
                    ElseIf Me.cmb_uf_cliente.Text = "AM" Then
                        vCodigoUf = "13"
                    ElseIf Me.cmb_uf_cliente.Text = "AP" Then
                        vCodigoUf = "16"
                    ElseIf Me.cmb_uf_cliente.Text = "BA" Then
                        vCodigoUf = "29"
                    ElseIf Me.cmb_uf_cliente.Text = "CE" Then
                        vCodigoUf = "23"
                    ElseIf Me.cmb_uf_cliente.Text = "DF" Then
                        vCodigoUf = "53"
                    ElseIf Me.cmb_uf_cliente.Text = "ES" Then
                        vCodigoUf = "32"
                    ElseIf Me.cmb_uf_cliente.Text = "GO" Then
                        vCodigoUf = "52"
                    ElseIf Me.cmb_uf_cliente.Text = "MA" Then
                        vCodigoUf = "21"
                    ElseIf Me.cmb_uf_cliente.Text = "MG" Then
                        vCodigoUf = "31"
                    ElseIf Me.cmb_uf_cliente.Text = "MS" Then
                        vCodigoUf = "50"
                    ElseIf Me.cmb_uf_cliente.Text = "MT" Then
                        vCodigoUf = "51"
                    ElseIf Me.cmb_uf_cliente.Text = "PA" Then
                        vCodigoUf = "15"
                    ElseIf Me.cmb_uf_cliente.Text = "PB" Then
                        vCodigoUf = "25"
                    ElseIf Me.cmb_uf_cliente.Text = "PE" Then
                        vCodigoUf = "26"
                    ElseIf Me.cmb_uf_cliente.Text = "PI" Then
                        vCodigoUf = "22"
                    ElseIf Me.cmb_uf_cliente.Text = "PR" Then
                        vCodigoUf = "41"
                    ElseIf Me.cmb_uf_cliente.Text = "RJ" Then
                        vCodigoUf = "33"
                    ElseIf Me.cmb_uf_cliente.Text = "RN" Then
                        vCodigoUf = "24"
                    ElseIf Me.cmb_uf_cliente.Text = "RO" Then
                        vCodigoUf = "11"
                    ElseIf Me.cmb_uf_cliente.Text = "RR" Then
                        vCodigoUf = "14"
                    ElseIf Me.cmb_uf_cliente.Text = "RS" Then
                        vCodigoUf = "43"
                    ElseIf Me.cmb_uf_cliente.Text = "SC" Then
                        vCodigoUf = "42"
                    ElseIf Me.cmb_uf_cliente.Text = "SE" Then
                        vCodigoUf = "28"
                    ElseIf Me.cmb_uf_cliente.Text = "SP" Then
                        vCodigoUf = "35"
                    ElseIf Me.cmb_uf_cliente.Text = "TO" Then
                        vCodigoUf = "17"
                    End If
                Else
                    ' Reached only when no client has exactly this razao_social. Focus returns to
                    ' the combo, which can fire its LostFocus lookup again.
                    MsgBox("Cliente não encontrado.", vbInformation, "Informação")
                    Me.cmb_cliente.Focus()
                End If
            Else
                'FORNECEDOR
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Only opens the matching fornecedor row and positions on it. No boxes are filled
                ' here, so the recipient fields keep their previous contents.
                TB.Open(Criar_Consulta("Select * from fornecedor where razao_social = ?", Me.cmb_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Repeats the municipality lookup after the user edits the city by hand. Unlike the client
    ''' lookup, it does not require the state to be filled, so a blank UF is sent as an empty
    ''' parameter.
    ''' </summary>
    Private Sub txt_municipio_cliente_LostFocus(sender As Object, e As EventArgs) Handles txt_municipio_cliente.LostFocus
        If Me.txt_municipio_cliente.Text <> "" Then
            TB1 = New ADODB.Recordset
            TB1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB1.Open(Criar_Consulta("Select * from bacen where municipio = ? and uf = ?", Me.txt_municipio_cliente.Text, Me.cmb_uf_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB1.RecordCount > 0 Then
                ' Takes the code from the first matching row. On a miss, as in the client lookup,
                ' vCodigoMunicipio keeps its previous value.
                vCodigoMunicipio = TB1.Fields("codigo").Value
            Else
                MsgBox("Município não encontrado.", vbInformation, "Informação.")
                ' Focus is sent back to the same box whose LostFocus is running, keeping the user
                ' on the city until a lookup succeeds or the text is cleared.
                Me.txt_municipio_cliente.Focus()
            End If
        End If
    End Sub
End Class
