' Handles the composition, navigation, pricing and add-on parts of the product registration form.
' Its event handlers check what the user types against the database: NCM, supplier, component
' product and option group. Most queries go through Conexao, while the price upload and the
' free-item lookup use ConexaoK. The composition flow starts when picking a component by
' description fills its id and unit cost. Leaving the quantity box computes the line total, the
' add button inserts the pair, and Carregar_Grid reloads the grid and its running total. Every
' text value placed in SQL passes through TextoSql first.
Imports MySql.Data.MySqlClient
Imports ADODB
Imports System.Drawing.Imaging
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

#Region "Novas Rotinas"
    ''' <summary>
    ''' The lookup only warns when the NCM does not exist; the typed value stays in the field.
    ''' </summary>
    Private Sub txt_ncm_LostFocus(sender As Object, e As EventArgs) Handles txt_ncm.LostFocus
        If txt_ncm.Text <> "" Then
            TBPESQ1 = New ADODB.Recordset
            TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPESQ1.Open("Select * from tbl_ncm where ncm = '" & TextoSql(txt_ncm.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ1.RecordCount = 0 Then
                MsgBox("Código de NCM não encontrado. Verifique!", vbInformation + vbOKOnly, "Informação")
            End If
        End If
    End Sub
    ''' <summary>
    ''' When SoNumeros returns 0 the keystroke is marked handled, so the text box never receives
    ''' that character.
    ''' </summary>
    Private Sub txt_prazo_validade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prazo_validade.KeyPress
        Dim KeyAscii As Short = 0
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Matches the supplier by exact trade name. The first matching row's id goes into
    ''' txt_fornecedor. An unknown name clears the combo and returns focus so the user must choose
    ''' again.
    ''' </summary>
    Private Sub cmb_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles cmb_fornecedor.LostFocus
        If cmb_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from fornecedor where razao_social = '" & TextoSql(cmb_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_fornecedor.Text = TB.Fields("id_fornecedor").Value
            Else
                MsgBox("Fornecedor não cadastrado.", vbInformation + vbOKOnly, "Erro.")
                cmb_fornecedor.Text = ""
                cmb_fornecedor.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validation runs in nesting order: component id, main product id, quantity present, quantity
    ''' above zero, then unit price above zero. The first check that fails shows its message and
    ''' moves focus to the matching field.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If txt_id_produto_composicao.Text <> "" Then
            If txt_id_codigo.Text <> "" Then
                If txt_quantidade.Text <> "" Then
                    ' The text is converted to a number for this comparison, so the reset value
                    ' "0,0000" counts as zero and is rejected.
                    If txt_quantidade.Text > 0 Then
                        If txt_valor_unitario.Text > 0 Then
                            Rotina_Gravar_Composicao()

                            cmb_produto_composicao.Focus()
                        Else
                            MsgBox("Informe um valor válido.", vbInformation + vbOKOnly, "Informação.")
                        End If
                    Else
                        MsgBox("Informe a quantidade do produto.", vbInformation + vbOKOnly, "Informação.")
                        txt_quantidade.Focus()
                    End If
                Else
                    MsgBox("Informe a quantidade do produto.", vbInformation + vbOKOnly, "Informação.")
                    txt_quantidade.Focus()
                End If
            Else
                MsgBox("Informe o produto principal para a composição.", vbInformation + vbOKOnly, "Informação.")
                txt_id_codigo.Focus()
            End If
        Else
            MsgBox("Informe o produto que fará parte da composição.", vbInformation + vbOKOnly, "Informação.")
            cmb_produto_composicao.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Stores one component line for the current product. The quantity and total must already be
    ''' set, because the total is saved exactly as it appears in txt_valor_total and is not
    ''' recomputed here.
    ''' </summary>
    Private Sub Rotina_Gravar_Composicao()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from composicao_produto where id_produto = '" & TextoSql(txt_id_codigo.Text) & "' and id_produto_comp = '" & TextoSql(txt_id_produto_composicao.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The (id_produto, id_produto_comp) pair is checked first, so the same component is never
        ' inserted twice for one product.
        If TB.RecordCount = 0 Then
            ' Commas are turned into dots so decimal text in the comma format becomes a SQL
            ' number, for example "2,5000" becomes "2.5000".
            sql = "insert into composicao_produto (id_produto,id_produto_comp,quantidade,valor_unitario,valor_total,descricao) values " &
                "('" & TextoSql(txt_id_codigo.Text) & "','" & TextoSql(txt_id_produto_composicao.Text) & "','" & TextoSql(Replace(txt_quantidade.Text, ",", ".")) & "','" & TextoSql(Replace(txt_valor_unitario.Text, ",", ".")) & "','" & TextoSql(Replace(txt_valor_total.Text, ",", ".")) & "','" & TextoSql(cmb_produto_composicao.Text) & "')"
            Conexao.Execute(sql)
            ' After the insert the component fields are cleared and the grid is rebuilt, so the
            ' new line and the updated total show up at once.
            txt_id_produto_composicao.Text = ""
            cmb_produto_composicao.Text = ""
            txt_quantidade.Text = "0,0000"
            cmb_produto_composicao.Text = ""
            Carregar_Grid()
            cmb_produto_composicao.Focus()
        Else
            MsgBox("Valores desta composição já lançados.", vbInformation + vbOKOnly, "Informação.")
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the composition grid for txt_id_codigo and adds up valor_total as it goes. Rows
    ''' worth 10,50 and 4,25 leave lbl_total at "14,75", and that value is then copied to
    ''' lbl_valor_da_composição.
    ''' </summary>
    Sub Carregar_Grid()
        ' On Error Resume Next makes any failing statement fall through to the next one, so a bad
        ' field does not stop the loading of the remaining rows.
        On Error Resume Next
        lbl_total.Text = "0,00"
        dbg_produto_composicao.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from composicao_produto where id_produto = '" & TextoSql(txt_id_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Dim row As DataGridViewRow

            Do While Not TB.EOF
                row = New DataGridViewRow
                row.CreateCells(dbg_produto_composicao)
                row.Cells(0).Value = TB.Fields("id_produto").Value
                row.Cells(1).Value = TB.Fields("id_produto_comp").Value
                row.Cells(2).Value = TB.Fields("descricao").Value
                row.Cells(3).Value = Format(TB.Fields("quantidade").Value, "#0.0000")
                row.Cells(4).Value = Format(TB.Fields("valor_unitario").Value, "#0.00")
                row.Cells(5).Value = Format(TB.Fields("valor_total").Value, "#0.00")

                dbg_produto_composicao.Rows.Add(row)
                ' The running total is kept as formatted text and converted back with CDbl on each
                ' row, so it depends on the same decimal format that Format writes.
                lbl_total.Text = Format(CDbl(lbl_total.Text) + TB.Fields("valor_total").Value, "#0.00")
                TB.MoveNext()
            Loop
        End If
        lbl_valor_da_composição.Text = lbl_total.Text

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Rotina_Excluir_Composicao()
    End Sub
    ''' <summary>
    ''' The delete needs both the product id and the component id. Answering No does not delete
    ''' anything; it clears the component inputs and empties the grid instead.
    ''' </summary>
    Private Sub Rotina_Excluir_Composicao()
        If txt_id_codigo.Text <> "" Then
            If txt_id_produto_composicao.Text <> "" Then
                vPergunta = MsgBox("Deseja realmente excluir este registro?", vbQuestion + vbYesNo, "Exclusão")
                If vPergunta = vbNo Then
                    Rotina_Limpar_Composicao()
                Else
                    ' The matching line is removed from the database, and then the grid is rebuilt
                    ' from what remains.
                    Conexao.Execute("delete from composicao_produto where id_produto = '" & TextoSql(txt_id_codigo.Text) & "' and id_produto_comp = '" & TextoSql(txt_id_produto_composicao.Text) & "'")
                    Carregar_Grid()
                End If
            Else
                MsgBox("Informe o produto que faz parte da composição.", vbInformation + vbOKOnly, "Informação.")
                cmb_produto_composicao.Focus()
            End If

        Else
            MsgBox("Informe o produto.", vbInformation + vbOKOnly, "Informação.")
            txt_id_codigo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Only the screen is reset here. Grid rows are cleared but not deleted in the database, so
    ''' Carregar_Grid brings them back.
    ''' </summary>
    Private Sub Rotina_Limpar_Composicao()
        txt_id_produto_composicao.Text = ""
        cmb_produto_composicao.Text = ""
        txt_quantidade.Text = "0,00"
        lbl_total.Text = "0,00"
        txt_valor_unitario.Text = "0,00"
        txt_valor_total.Text = "0,00"
        dbg_produto_composicao.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Finds the component by exact description and fills its id. It also copies its valor_custo as
    ''' the unit price, formatted with two decimals.
    ''' </summary>
    Private Sub cmb_produto_composicao_LostFocus(sender As Object, e As EventArgs) Handles cmb_produto_composicao.LostFocus
        If cmb_produto_composicao.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where descricao = '" & TextoSql(cmb_produto_composicao.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_produto_composicao.Text = TB.Fields("id_produto").Value
                txt_valor_unitario.Text = Format(TB.Fields("valor_custo").Value, "#0.00")
            Else
                MsgBox("Produto não encontrado.", vbInformation + vbOKOnly, "Informação")
            End If
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Rotina_Limpar_Composicao()
    End Sub
    ''' <summary>
    ''' Same keystroke filter through SoNumeros as the other numeric fields.
    ''' </summary>
    Private Sub txt_quantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim KeyAscii As Short = 0

        KeyAscii = Asc(e.KeyChar)

        KeyAscii = SoNumeros(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Line total is quantity times unit price, for example 2,5 × 4,00 gives "10,00". This has to
    ''' run before the add button, which saves txt_valor_total as it stands.
    ''' </summary>
    Private Sub txt_quantidade_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade.LostFocus
        If txt_quantidade.Text <> "" Then
            txt_valor_total.Text = Format((CDbl(txt_quantidade.Text) * CDbl(txt_valor_unitario.Text)), "#0.00")
        End If
    End Sub
    ''' <summary>
    ''' Moves to the previous product. It selects every id below the current one and takes the last
    ''' row, in the order the server returns it since the query has no ORDER BY. Then it calls
    ''' Rotina_Atualizar_Produto with the new id.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If txt_id_codigo.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where id_produto < '" & TextoSql(txt_id_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveLast()
                txt_id_codigo.Text = TB.Fields("id_produto").Value
                Rotina_Atualizar_Produto()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves to the next product. It selects ids above the current one, takes the first row of the
    ''' result, and then calls Rotina_Atualizar_Produto.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If txt_id_codigo.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where id_produto > '" & TextoSql(txt_id_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_codigo.Text = TB.Fields("id_produto").Value
                Rotina_Atualizar_Produto()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the general price-increase panel at a fixed spot on the form and puts the cursor in
    ''' the starting family field.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        pnl_aumento_geral.Location = New Size(206, 7)
        pnl_aumento_geral.Visible = True
        txt_familia_inicial.Focus()
    End Sub

    ''' <summary>
    ''' Pads the family code to six digits, for example "12" becomes "000012". An empty field
    ''' becomes "000000".
    ''' </summary>
    Private Sub txt_familia_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_inicial.LostFocus
        txt_familia_inicial.Text = txt_familia_inicial.Text.PadLeft(6, "0")
    End Sub

    Private Sub txt_familia_final_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_final.LostFocus
        txt_familia_final.Text = txt_familia_final.Text.PadLeft(6, "0")
    End Sub
    ''' <summary>
    ''' The option group code is padded to three digits before the lookup, so "7" is searched as
    ''' "007". A code that is not found clears the field.
    ''' </summary>
    Private Sub txt_cod_opcao_LostFocus(sender As Object, e As EventArgs) Handles txt_cod_opcao.LostFocus
        If txt_cod_opcao.Text <> "" Then
            txt_cod_opcao.Text = txt_cod_opcao.Text.PadLeft(3, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from opcionais where cod_opcao = '" & TextoSql(txt_cod_opcao.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then
                MsgBox("Código de grupo de opção não encontrado.", vbInformation + vbOKOnly, "Informação.")
                txt_cod_opcao.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' The component list is reloaded each time the combo gets focus, so products registered in the
    ''' meantime are included.
    ''' </summary>
    Private Sub cmb_produto_composicao_GotFocus(sender As Object, e As EventArgs) Handles cmb_produto_composicao.GotFocus
        Carregar_Produtos()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs)
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Filter = "Arquivos imagem (*.jpeg)|*.jpg"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            txt_caminho_imagem.Text = OpenFileDialog1.FileName.ToString
            pct_imagem.ImageLocation = txt_caminho_imagem.Text
        End If
    End Sub

    ''' <summary>
    ''' Opens NCM registration as an MDI child, but only when the NCM field is empty.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If txt_ncm.Text = "" Then
            frm_cad_ncm.MdiParent = frm_menu
            frm_cad_ncm.Show()
            frm_cad_ncm.txt_ncm.Focus()
        Else
            MsgBox("Para cadastrar um novo NCM o campo deve estar em branco.", vbInformation + vbOKOnly, "Aviso")
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        frm_pesq_ncm.MdiParent = frm_menu
        frm_pesq_ncm.Show()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        frm_pesq_ncm_x_produto.MdiParent = frm_menu
        frm_pesq_ncm_x_produto.Show()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        frm_cad_dup_familia.MdiParent = frm_menu
        frm_cad_dup_familia.Show()

    End Sub

    ''' <summary>
    ''' Any file type may be chosen. The chosen path is both stored in txt_caminho_imagem and loaded
    ''' into the picture box.
    ''' </summary>
    Private Sub Button7_Click_1(sender As Object, e As EventArgs) Handles Button7.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.InitialDirectory = "c:\evrevo\fotos_evrevo\"
        OpenFileDialog1.Filter = "Arquivos imagem (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            txt_caminho_imagem.Text = OpenFileDialog1.FileName.ToString
            pct_imagem.ImageLocation = txt_caminho_imagem.Text
        End If
    End Sub

    ''' <summary>
    ''' Only keys that SoNumeros accepts reach this price field.
    ''' </summary>
    Private Sub txt_valor_produto_welriza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_produto_welriza.KeyPress
        Dim KeyAscii As Short = 0
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_promocao_welriza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_promocao_welriza.KeyPress
        Dim KeyAscii As Short = 0
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalises the price to two decimals in the current culture, so "12,5" becomes "12,50". An
    ''' empty field becomes "0,00". CDbl must be able to read the text, or the conversion fails.
    ''' </summary>
    Private Sub txt_valor_produto_welriza_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_produto_welriza.LostFocus
        If txt_valor_produto_welriza.Text <> "" Then
            Dim dblTeste As Double
            dblTeste = CDbl(txt_valor_produto_welriza.Text)
            txt_valor_produto_welriza.Text = dblTeste.ToString("#0.00")
        Else
            txt_valor_produto_welriza.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Same normalisation as the product price: two decimals, and empty becomes "0,00".
    ''' </summary>
    Private Sub txt_valor_promocao_welriza_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_promocao_welriza.LostFocus
        If txt_valor_promocao_welriza.Text <> "" Then
            Dim dblTeste As Double
            dblTeste = CDbl(txt_valor_promocao_welriza.Text)
            txt_valor_promocao_welriza.Text = dblTeste.ToString("#0.00")
        Else
            txt_valor_promocao_welriza.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Runs the load routine before the search form opens, so the search sees fresh data.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Carregar_Banco_Welriza()
        frm_pesq_prod_welriza.MdiParent = frm_menu
        frm_pesq_prod_welriza.Show()
    End Sub

    ''' <summary>
    ''' Two-decimal normalisation for this price; empty becomes "0,00".
    ''' </summary>
    Private Sub txt_valor_produto_link_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_produto_link.LostFocus
        If txt_valor_produto_link.Text <> "" Then
            Dim dblTeste As Double
            dblTeste = CDbl(txt_valor_produto_link.Text)
            txt_valor_produto_link.Text = dblTeste.ToString("#0.00")
        Else
            txt_valor_produto_link.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter through SoNumeros, as for the other price fields.
    ''' </summary>
    Private Sub txt_valor_produto_link_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_produto_link.KeyPress
        Dim KeyAscii As Short = 0
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' After one confirmation, every product read from Conexao is written to ConexaoK. The update
    ''' is limited to rows whose id_restaurante equals vCodigoEmpresa.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        vPergunta = MsgBox("Deseja subir preços atualizados para o welriza?", vbQuestion + vbYesNo, "Atualizar?")
        If vPergunta = vbNo Then
            Exit Sub
        Else
            Dim vVel As Double
            Dim vVel2 As Double
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    vVel = TB.Fields("valor_venda").Value
                    ' valor_produto gets valor_venda divided by 0.94, while valor_produto_link
                    ' keeps valor_venda unchanged. For example, 9,87 becomes 10,5 and is sent as
                    ' "10.5" after the comma is replaced.
                    vVel2 = TB.Fields("valor_venda").Value / 0.94
                    ConexaoK.Execute("update produto set valor_produto = '" & Replace(vVel2, ",", ".") & "',valor_produto_link = '" & Replace(vVel, ",", ".") & "' where id_produto = '" & TextoSql(TB.Fields("id_produto").Value) & "' and id_restaurante = '" & TextoSql(vCodigoEmpresa) & "'")
                    TB.MoveNext()
                Loop
            End If

            MsgBox("Fim do processo.", vbInformation + vbOKOnly, "Aviso")
        End If
    End Sub

    ''' <summary>
    ''' Opens the option category registration form as an MDI child.
    ''' </summary>
    Private Sub bt_grupo_adicionais_Click(sender As Object, e As EventArgs) Handles bt_grupo_adicionais.Click
        frm_cad_categoria_opcao.MdiParent = frm_menu
        frm_cad_categoria_opcao.Show()

    End Sub

    Private Sub bt_adicionais_de_produto_Click(sender As Object, e As EventArgs) Handles bt_adicionais_de_produto.Click
        frm_cad_adicional.MdiParent = frm_menu
        frm_cad_adicional.Show()
    End Sub

#End Region
    ''' <summary>
    ''' Checking the box loads the categories. Unchecking only clears the grid and deletes nothing.
    ''' </summary>
    Private Sub chk_possui_adicionais_CheckedChanged(sender As Object, e As EventArgs) Handles chk_possui_adicionais.CheckedChanged
        If chk_possui_adicionais.Checked = True Then
            Carregar_Categorias()
        Else
            dbg_categorias.Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Lists every category from Conexao. For each one it looks up the current product's free-item
    ''' count in ConexaoK and shows an empty string when no row exists.
    ''' </summary>
    Private Sub Carregar_Categorias()
        dbg_categorias.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from categoria_opcao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Dim row As DataGridViewRow

            Do While Not TB.EOF
                ' Once this line runs, errors are skipped for the rest of the procedure. A failed
                ' lookup can therefore leave a row with some cells unfilled but still added.
                On Error Resume Next
                row = New DataGridViewRow
                row.CreateCells(dbg_categorias)
                row.Cells(0).Value = TB.Fields("id_categoria").Value
                row.Cells(1).Value = TB.Fields("descricao_categoria").Value
                '---------------------------------procura do gratuito----------------
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPESQ.Open("Select * from categoria_opcao_produto where id_produto = '" & TextoSql(txt_id_codigo.Text) & "' and id_categoria = '" & TextoSql(TB.Fields("id_categoria").Value) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    row.Cells(2).Value = TBPESQ.Fields("gratuitos").Value
                Else
                    row.Cells(2).Value = ""
                End If

                dbg_categorias.Rows.Add(row)

                TB.MoveNext()
            Loop
        End If


    End Sub

    ''' <summary>
    ''' Takes the first two characters of the chosen text as the IPI id, so a text starting "05"
    ''' gives "05". Clearing the combo also clears the id.
    ''' </summary>
    Private Sub cmb_desc_ipi_LostFocus(sender As Object, e As EventArgs) Handles cmb_desc_ipi.LostFocus
        If cmb_desc_ipi.Text <> "" Then
            txt_id_ipi.Text = Mid(cmb_desc_ipi.Text, 1, 2)
        Else
            txt_id_ipi.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty string. Backslashes and single quotes are doubled so the
    ''' value stays inside its quoted SQL literal, for example O'Neil becomes O''Neil.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

End Class
