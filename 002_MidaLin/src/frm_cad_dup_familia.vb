''' <summary>
''' Copies every product of one family into another family as new products. Both combos list family
''' descriptions, and leaving either one looks up the matching id and puts it in the origin or
''' destination text box. The save handler reads products by the origin id and inserts each copy
''' under the destination id. The save checks the text boxes, not the combos, so a description must
''' be resolved on focus loss before saving. All queries share the recordset TB and the connection
''' Conexao, and each handler replaces TB with a new recordset.
''' </summary>
Public Class frm_cad_dup_familia
    ''' <summary>
    ''' Clears only the ids and the combo texts. The item lists loaded at form load stay, so nothing
    ''' needs reloading.
    ''' </summary>
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        txt_familia_origem.Text = ""
        txt_familia_destino.Text = ""
        cmb_familia_origem.Text = ""
        cmb_familia_destino.Text = ""


    End Sub

    Private Sub frm_cad_dup_familia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Familia()

    End Sub

    ''' <summary>
    ''' Fills both combos from one query, so origin and destination offer the same choices in
    ''' description order. Items are appended and never cleared, so a second call would list each
    ''' family twice.
    ''' </summary>
    Private Sub Carregar_Familia()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the empty check
        ' below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from familia order by descricao_familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_familia_origem.Items.Add(TB.Fields("descricao_familia").Value)
                cmb_familia_destino.Items.Add(TB.Fields("descricao_familia").Value)
                TB.MoveNext()
            Loop
        End If

    End Sub

    Private Sub cmb_familia_origem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_familia_origem.SelectedIndexChanged


    End Sub

    Private Sub cmb_familia_origem_Click(sender As Object, e As EventArgs) Handles cmb_familia_origem.Click


    End Sub

    Private Sub cmb_familia_destino_Click(sender As Object, e As EventArgs) Handles cmb_familia_destino.Click


    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the origin id first, then the destination id, names the missing one and focuses its
    ''' combo. If the origin family has no products, nothing is inserted and no message is shown.
    ''' </summary>
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Dim vcodigobarras As String
        Dim vncm As String
        Dim vum As String
        Dim vativo As String
        Dim vidfamilia As String
        Dim vvalorcusto As Double
        Dim vmargemvenda As Double
        Dim vvalorvenda As Double
        Dim vqtdestoque As Double
        Dim vportasaida As String
        Dim vremover As String
        Dim vadicionar As String
        Dim vvalorajuste As Double
        Dim vtaxaservico As String
        Dim vidcfop As String
        Dim vdescricaocfop As String
        Dim vidorigemicms As String
        Dim vdescricaoorigemicms As String
        Dim vidst As String
        Dim vdescricaost As String
        Dim vcomplemento As String
        Dim vprodcomodato As String
        Dim vvalorcomodato As String
        Dim vimprimir1 As String
        Dim vimprimir2 As String
        Dim vprazovalidade As String
        Dim velancar As String
        Dim vimpcompl As String
        Dim vflacionar As String
        Dim vimprimircupomfiscal As String

        If txt_familia_origem.Text <> "" Then

            If txt_familia_destino.Text <> "" Then

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The command from Criar_Comando carries its own connection, so the connection
                ' argument of Open is left out.
                TB.Open(Criar_Comando("Select * from produto where id_familia = ?", txt_familia_origem.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While TB.EOF = False
                        ' New ids come from this text box. Its text is added to as a number and
                        ' padded back to six digits, so "000041" becomes 42 and then "000042". It
                        ' must hold a number before saving, and after the loop it keeps the last
                        ' id used.
                        txt_id_codigo.Text = txt_id_codigo.Text + 1
                        txt_id_codigo.Text = txt_id_codigo.Text.PadLeft(6, "0")
                        ' From here to the insert, errors are skipped. A null text field is read
                        ' as empty, so the copy never takes the previous product's value. A
                        ' failing insert stops the copy and is raised to the user.
                        On Error Resume Next
                        vcodigobarras = TB.Fields("codigo_barras").Value & ""
                        vncm = TB.Fields("ncm").Value & ""
                        vum = TB.Fields("um").Value & ""
                        vativo = TB.Fields("produto_ativo").Value & ""
                        vidfamilia = TB.Fields("id_familia").Value & ""
                        vvalorcusto = TB.Fields("valor_custo").Value
                        vmargemvenda = TB.Fields("margem_venda").Value
                        vvalorvenda = TB.Fields("valor_venda").Value
                        vqtdestoque = TB.Fields("quantidade_estoque").Value
                        vportasaida = TB.Fields("porta_saida").Value & ""
                        vremover = TB.Fields("remover_produto").Value & ""
                        vadicionar = TB.Fields("adicionar_produto").Value & ""
                        vvalorajuste = 0
                        vtaxaservico = TB.Fields("taxa_servico").Value & ""
                        vidcfop = TB.Fields("id_cfop").Value & ""
                        vdescricaocfop = TB.Fields("descricao_cfop").Value & ""
                        vidorigemicms = TB.Fields("id_origem_icms").Value & ""
                        vdescricaoorigemicms = TB.Fields("descricao_origem_icms").Value & ""
                        vidst = TB.Fields("id_st").Value & ""
                        vdescricaost = TB.Fields("descricao_st").Value & ""
                        vcomplemento = TB.Fields("descricao_completa").Value & ""
                        vprodcomodato = TB.Fields("produto_comodato").Value & ""
                        vvalorcomodato = TB.Fields("valor_comodato").Value & ""
                        vimprimir1 = TB.Fields("produto_Imprimir_1").Value & ""
                        vimprimir2 = TB.Fields("produto_Imprimir_2").Value & ""
                        vprazovalidade = TB.Fields("prazo_validade").Value & ""
                        velancar = TB.Fields("carregar_opcao_automatico").Value & ""
                        vimpcompl = TB.Fields("imp_compl").Value & ""
                        vflacionar = TB.Fields("flacionar_produto").Value & ""
                        vimprimircupomfiscal = TB.Fields("imprimir_no_cupom_fiscal").Value & ""
                        On Error GoTo 0


                        ' The column list and the 34 markers match the values passed below by
                        ' position, so any column added here needs a value at the same place in
                        ' the call.
                        sql = "insert into produto (id_produto,descricao,codigo_barras,ncm,um,produto_ativo,id_familia,valor_custo,margem_venda,valor_venda,quantidade_estoque, " & _
                "estoque_minimo,estoque_maximo,porta_saida,remover_produto,adicionar_produto,valor_adicional_produto,taxa_servico,id_cfop,descricao_cfop, " & _
                "id_origem_icms,descricao_origem_icms,id_st,descricao_st,descricao_completa,produto_comodato,valor_comodato,produto_imprimir_1,produto_imprimir_2, " & _
                "prazo_validade,carregar_opcao_automatico,imp_compl,flacionar_produto,imprimir_no_cupom_fiscal) " & _
                "values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                        ' The description is copied with each occurrence of the txt_tira text
                        ' replaced by the txt_entra text. Money fields are read from the row and
                        ' turned to text with commas swapped for dots, so 12,5 is sent as "12.5".
                        ' Stock, minimum stock and maximum stock are set to "0", so copies start
                        ' empty, and id_familia gets the destination id.
                        Criar_Comando(sql, _
                            txt_id_codigo.Text, Replace(TB.Fields("descricao").Value, txt_tira.Text, txt_entra.Text), _
                            vcodigobarras, vncm, vum, vativo, txt_familia_destino.Text, Replace(TB.Fields("valor_custo").Value, ",", "."), Replace(TB.Fields("margem_venda").Value, ",", "."), _
                            Replace(TB.Fields("valor_venda").Value, ",", "."), "0", "0", "0", vportasaida, vremover, vadicionar, Replace(vvalorajuste, ",", "."), vtaxaservico, vidcfop, vdescricaocfop, vidorigemicms, vdescricaoorigemicms, vidst, vdescricaost, vcomplemento, vprodcomodato, Replace(vvalorcomodato, ",", "."), vimprimir1, vimprimir2, vprazovalidade, velancar, vimpcompl, vflacionar, vimprimircupomfiscal).Execute()
                        TB.MoveNext()
                    Loop


                End If
            Else
                MsgBox("Escolha familia de destino.", vbInformation, "Aviso")
                cmb_familia_destino.Focus()
            End If

        Else
            MsgBox("Escolha familia de origem.", vbInformation, "Aviso")
            cmb_familia_origem.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Resolves the chosen or typed description to its id by exact match. If nothing matches, the
    ''' user is told and the id is cleared, so the save's empty check then blocks the copy.
    ''' </summary>
    Private Sub cmb_familia_origem_LostFocus(sender As Object, e As EventArgs) Handles cmb_familia_origem.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from familia where descricao_familia = ?", cmb_familia_origem.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' If several families share the description, the first row returned supplies the id.
            txt_familia_origem.Text = TB.Fields("id_familia").Value
        Else

            MsgBox("Registro não encontrado.", vbInformation, "Informação")
            txt_familia_origem.Text = ""
        End If

    End Sub

    Private Sub cmb_familia_destino_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_familia_destino.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Performs the same lookup as for the origin, but fills the destination id.
    ''' </summary>
    Private Sub cmb_familia_destino_LostFocus(sender As Object, e As EventArgs) Handles cmb_familia_destino.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from familia where descricao_familia = ?", cmb_familia_destino.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_familia_destino.Text = TB.Fields("id_familia").Value
        Else

            MsgBox("Registro não encontrado.", vbInformation, "Informação")
            txt_familia_destino.Text = ""
        End If

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    ''' <summary>
    ''' Builds a parameterized command on Conexao whose ? markers are bound, in order, to the given
    ''' values. Each value is sent as a Unicode string parameter, so numbers reach the database as
    ''' text and their format affects how it converts them.
    ''' </summary>
    Private Function Criar_Comando(texto As String, ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As Object In valores
            ' CStr turns the value into text, and a Nothing result is replaced by an empty string.
            Dim vtexto As String = If(CStr(valor), "")
            ' The size is the text length but at least 1, because ADO rejects variable-length
            ' parameters of size zero. An empty value is still sent as empty text.
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vtexto)), vtexto))
        Next
        Return cmd
    End Function
End Class
