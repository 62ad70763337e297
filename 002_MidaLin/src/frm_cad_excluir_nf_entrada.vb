''' <summary>
''' Deletes an incoming purchase invoice, identified by supplier and invoice number, together with
''' its payables, header and item rows, and for each item lowers product stock and writes a kardex
''' movement. On load the supplier combo is filled from fornecedor. Leaving the combo resolves the
''' chosen name to an id in txt_id_fornecedor, which Rotina_Excluir needs along with the invoice
''' number. F3 or the delete button runs the deletion, F5 or the clear button resets the fields, and
''' Escape closes the form. Every query goes through Comando as positional string parameters, and
''' the shared recordsets TB and TBPESQ are opened and closed inside each method that uses them.
''' </summary>
Public Class frm_cad_excluir_nf_entrada
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_excluir_nf_entrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_excluir_nf_entrada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Carregar_Fornecedor()
    End Sub

    ''' <summary>
    ''' Lists supplier names sorted by razao_social after a leading blank entry. When the table has
    ''' no rows, nothing is added, not even the blank entry.
    ''' </summary>
    Private Sub Carregar_Fornecedor()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_fornecedor.Items.Add("")
            Do While TB.EOF = False
                cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    ''' <summary>
    ''' Each value becomes one input parameter, in order, matching the ? placeholders left to right.
    ''' Nothing and DBNull are sent as an empty string. Size is the text length with a minimum of 1,
    ''' so "00012" gets size 5 and an empty value gets size 1.
    ''' </summary>
    Private Function Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As Object In valores
            Dim texto_valor As String = If(valor Is Nothing OrElse IsDBNull(valor), "", CStr(valor))
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(texto_valor)), texto_valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Stops with a message and moves focus when the supplier id or the invoice number is blank.
    ''' The supplier id is filled only by cmb_fornecedor_LostFocus.
    ''' </summary>
    Private Sub Rotina_Excluir()
        Dim afetados As Object = Nothing
        If txt_id_fornecedor.Text = "" Then
            MsgBox("Escolha o fornecedor.", MsgBoxStyle.Information + vbOKOnly, "Informação.")
            cmb_fornecedor.Focus()
            Exit Sub
        End If
        If txt_n_nota.Text = "" Then
            MsgBox("Escolha o numero da Nota Fiscal de Entrada.", MsgBoxStyle.Information + vbOKOnly, "informação.")
            txt_n_nota.Focus()
            Exit Sub
        End If

        ' Payables are matched by comparing id_titulo with the invoice number, and by supplier.
        sql = "delete from contas_pagar where id_titulo = ? and id_fornecedor = ?"
        Comando(sql, txt_n_nota.Text, txt_id_fornecedor.Text).Execute(afetados)

        sql = "delete from nf_compra_a where id_fornecedor = ? and numero_nf = ?"
        Comando(sql, txt_id_fornecedor.Text, txt_n_nota.Text).Execute(afetados)

        ' Items are read before nf_compra_b is deleted at the end, because the stock reversal and
        ' kardex rows need their quantities and products.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("Select * from nf_compra_b where id_fornecedor = ? and numero_nf = ?", txt_id_fornecedor.Text, txt_n_nota.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False

                sql = "update produto set quantidade_estoque = quantidade_estoque - ? where id_produto = ?"
                ' Subtracts the item quantity from stock. Commas are turned into dots so the text
                ' parameter carries a dot decimal separator.
                Comando(sql, Replace(TB.Fields("quantidade").Value, ",", "."), TB.Fields("id_produto").Value).Execute(afetados)

                ' From here to the end of the procedure, runtime errors are skipped and execution
                ' continues. A failed lookup or insert therefore does not stop the remaining items
                ' or the final delete.
                On Error Resume Next
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPESQ.Open(Comando("Select * from produto where id_produto = ?", TB.Fields("id_produto").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    sql = "insert into kardex (id_produto,descricao_produto,um,quantidade,estoque_anterior,estoque_atual,data,id_documento,tipo_movimento, descricao_movimento,valor_unitario) values (?,?,?,?, ?,?, ?,?,'EXNFENTR','Exclusão NF entrada',?)"
                    ' Current stock is quantidade_estoque after the update above and previous stock
                    ' that plus the line quantity; e.g. 12 with quantity 3 records 15 and 12. Commas
                    ' become dots so MySQL reads the decimal separator.
                    Comando(sql, TB.Fields("id_produto").Value, TB.Fields("descricao_produto").Value, TB.Fields("unidade_medida").Value, Replace(TB.Fields("quantidade").Value, ",", "."), Replace(TBPESQ.Fields("quantidade_estoque").Value + CDbl(TB.Fields("quantidade").Value), ",", "."), Replace(TBPESQ.Fields("quantidade_estoque").Value, ",", "."), Format(Now, "yyyy/MM/dd"), TB.Fields("numero_nf").Value, Replace(TB.Fields("valor_unitario").Value, ",", ".")).Execute(afetados)
                End If
                TBPESQ.Close()

                TB.MoveNext()
            End While
        End If
        TB.Close()


        ' Item rows are removed last, once every item has had its stock and kardex handled.
        sql = "delete from nf_compra_b where id_fornecedor = ? and numero_nf = ?"
        Comando(sql, txt_id_fornecedor.Text, txt_n_nota.Text).Execute(afetados)

        ' Clearing the fields after the run prevents a second F3 from deleting the same invoice
        ' again.
        Call Rotina_Limpar()
        cmb_fornecedor.Focus()

    End Sub

    Private Sub Rotina_Limpar()
        txt_id_fornecedor.Text = ""
        cmb_fornecedor.Text = ""
        txt_n_nota.Text = ""
        cmb_fornecedor.Focus()
    End Sub

    ''' <summary>
    ''' Looks up the exact razao_social. If no row matches, the id is cleared and focus returns to
    ''' the combo, so a later deletion is refused.
    ''' </summary>
    Private Sub cmb_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles cmb_fornecedor.LostFocus
        If cmb_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando("Select * from fornecedor where razao_social = ?", cmb_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
            Else
                txt_id_fornecedor.Text = ""
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information + vbOKOnly, "Informação.")
                cmb_fornecedor.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' A keystroke is discarded when SoNumeros returns 0 for it.
    ''' </summary>
    Private Sub txt_n_nota_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_n_nota.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Left-pads with zeros to nine characters, so "123" becomes "000000123". Longer input is kept
    ''' as typed.
    ''' </summary>
    Private Sub txt_n_nota_LostFocus(sender As Object, e As EventArgs) Handles txt_n_nota.LostFocus
        If txt_n_nota.Text <> "" Then
            txt_n_nota.Text = txt_n_nota.Text.PadLeft(9, "0"c)
        End If
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub
End Class
