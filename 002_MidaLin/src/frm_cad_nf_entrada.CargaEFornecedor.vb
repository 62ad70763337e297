' Runs the incoming-invoice entry form's startup, keyboard shortcuts and supplier lookup. On load
' it fills the CFOP, supplier and product combo boxes from the database, styles the product and
' due-date grids, and resets both form sections. When the supplier combo loses focus, the code
' resolves the supplier's id and then checks whether that invoice number is already recorded for
' that supplier. If the user chooses to view that invoice, its stored header row is copied into
' the controls and saving is switched off. Every query shares the recordset TB and the connection
' Conexao, so each routine opens and closes TB before the next one reuses it.
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F2 saves, F5 clears and Escape closes the form; keys typed inside child controls reach this
    ''' form-level handler only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub frm_cad_nf_entrada_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_nf_entrada_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter acts like Tab and moves focus to the next control; setting Handled stops Enter's
        ' default handling.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_nf_entrada_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The three loaders run one after another because each one reopens and closes the shared
        ' TB.
        Carregar_CFOP()
        Carregar_Fornecedor()
        Carregar_Produto()

        With dbg_produtos
            ' With header visual styles left on, the system theme would override the header
            ' BackColor and ForeColor set below.
            .EnableHeadersVisualStyles = False
            .Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(0).HeaderCell.Style.ForeColor = Color.White
            .Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(1).HeaderCell.Style.ForeColor = Color.White
            .Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(2).HeaderCell.Style.ForeColor = Color.White
            .Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(3).HeaderCell.Style.ForeColor = Color.White
            .Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(4).HeaderCell.Style.ForeColor = Color.White
            .Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(5).HeaderCell.Style.ForeColor = Color.White
            .Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(6).HeaderCell.Style.ForeColor = Color.White
            .Columns(7).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(7).HeaderCell.Style.ForeColor = Color.White
            .AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

            ' Columns 0 to 7 are addressed by index, so the grid must already have at least eight
            ' columns; the widths add up to 858 pixels.
            .Columns(0).Width = 80
            .Columns(1).Width = 408
            .Columns(2).Width = 30
            .Columns(3).Width = 80
            .Columns(4).Width = 80
            .Columns(5).Width = 80
            .Columns(6).Width = 50
            .Columns(7).Width = 50

        End With

        With dbg_vencimentos
            .AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        End With

        ' Both form sections are reset after the combos are filled and the grids are styled.
        Limpar_Form_A()
        Limpar_Form_B()

        With dbg_vencimentos
            .EnableHeadersVisualStyles = False
            .Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(0).HeaderCell.Style.ForeColor = Color.White
            .Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(1).HeaderCell.Style.ForeColor = Color.White
            .Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(2).HeaderCell.Style.ForeColor = Color.White
            .Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
            .Columns(2).HeaderCell.Style.ForeColor = Color.White
            ' All three due-date columns are read-only, so rows in this grid cannot be edited in
            ' place.
            .Columns(0).ReadOnly = True
            .Columns(1).ReadOnly = True
            .Columns(2).ReadOnly = True
        End With


    End Sub

    Private Sub Carregar_Produto()
        TB = New ADODB.Recordset
        ' With a client-side cursor, RecordCount reports the real row count; server-side cursors
        ' can report -1, which would skip the check below.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The blank first item lets the user choose no product; it is added only when rows
            ' exist, so an empty table leaves the combo empty.
            cmb_descricao_produto.Items.Add("")
            Do While Not TB.EOF
                cmb_descricao_produto.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_CFOP()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cfop order by id_cfop", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' The blank entry is added here in the same way as in the product and supplier combos.
            cmb_cfop.Items.Add("")
            Do While Not TB.EOF
                cmb_cfop.Items.Add(TB.Fields("id_cfop").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Fornecedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_fornecedor.Items.Add("")
            Do While Not TB.EOF
                cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub txt_n_nota_fiscal_LostFocus(sender As Object, e As EventArgs) Handles txt_n_nota_fiscal.LostFocus
        If Not txt_n_nota_fiscal.Text = "" Then
            ' Pads the number with zeros to nine characters, so "123" becomes "000000123"; text
            ' that is already nine or more characters long is left unchanged.
            txt_n_nota_fiscal.Text = txt_n_nota_fiscal.Text.PadLeft(9, "0"c)
        End If
    End Sub
    Private Sub cmb_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles cmb_fornecedor.LostFocus
        If Not cmb_fornecedor.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Backslashes are doubled and single quotes are doubled before the text is placed in
            ' the SQL, so a name like A'B is sent as 'A''B'.
            TB.Open("Select * from fornecedor where razao_social = '" & cmb_fornecedor.Text.Replace("\", "\\").Replace("'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Takes the id from the first matching row; if several suppliers share the same
                ' name, only the first one is used.
                txt_fornecedor.Text = TB.Fields("id_fornecedor").Value
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                TB.Close()
                ' Leaving here skips the duplicate check, and txt_fornecedor keeps whatever id it
                ' held before.
                Exit Sub
            End If
            TB.Close()
        End If
        ' This check also runs when the combo is empty, using any id already in txt_fornecedor;
        ' VB's And evaluates both tests.
        If Not txt_fornecedor.Text = "" And Not txt_n_nota_fiscal.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from nf_compra_a where numero_nf = '" & txt_n_nota_fiscal.Text.Replace("\", "\\").Replace("'", "''") & "' and id_fornecedor = '" & txt_fornecedor.Text.Replace("\", "\\").Replace("'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                vPergunta = MsgBox("Existe uma nota fiscal ja lançada para esse fornecedor. Deseja visualizar?", vbQuestion + vbYesNo, "Informação")
                If vPergunta = vbYes Then
                    ' This call must come before TB.Close because it reads the matched row from
                    ' TB, and Carregar_Grid_Produto then reuses TB.
                    atualizar_form_nf_compra_a()
                    TB.Close()
                    Carregar_Grid_Produto()
                    ' Disabling both buttons keeps a viewed, already-recorded invoice from being
                    ' saved again.
                    bt_salvar.Enabled = False
                    Button1.Enabled = False
                Else
                    ' When the user answers No, the two buttons keep whatever state they were in
                    ' before.
                    TB.Close()
                End If
            Else
                TB.Close()
                ' No invoice with this number exists for the supplier, so saving is allowed.
                bt_salvar.Enabled = True
                Button1.Enabled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Expects TB to be open and positioned on an nf_compra_a row; it only fills controls and does
    ''' not move, close or reopen TB.
    ''' </summary>
    Private Sub atualizar_form_nf_compra_a()
        dt_lancamento.Value = TB.Fields("data_lancamento").Value
        cmb_cfop.Text = TB.Fields("id_cfop").Value
        txt_n_nota_fiscal.Text = TB.Fields("numero_nf").Value
        dt_emissao.Value = TB.Fields("data_emissao").Value
        dt_saida.Value = TB.Fields("data_saida").Value
        txt_fornecedor.Text = TB.Fields("id_fornecedor").Value
        cmb_fornecedor.Text = TB.Fields("razao_social").Value
        ' Amount fields are shown with two decimal places, so 1234.5 displays as "1234.50"; the
        ' "#" digits only mark optional positions and do not limit length.
        txt_base_calculo_icms.Text = Format(TB.Fields("base_calculo_icms").Value, "###0.00")
        txt_valor_icms.Text = Format(TB.Fields("valor_icms").Value, "####0.00")
        txt_base_icms_subst.Text = Format(TB.Fields("base_calculo_icms_subst").Value, "###0.00")
        txt_valor_total_prod.Text = Format(TB.Fields("valor_total_produtos").Value, "####0.00")
        txt_valor_frete.Text = Format(TB.Fields("valor_frete").Value, "###0.00")
        txt_valor_seguro.Text = Format(TB.Fields("valor_seguro").Value, "###0.00")
        txt_outras_despesas.Text = Format(TB.Fields("outras_despesas").Value, "###0.00")
        txt_valor_total_ipi.Text = Format(TB.Fields("valor_total_ipi").Value, "###0.00")
        txt_valor_total_nota.Text = Format(TB.Fields("valor_total_nota").Value, "###0.00")
        txt_transportadora.Text = TB.Fields("id_transportadora").Value
        cmb_transportadora.Text = TB.Fields("razao_social_transportadora").Value
        txt_endereco_tranportadora.Text = TB.Fields("endereco_transportadora").Value
        txt_municipio_transportadora.Text = TB.Fields("municipio_transportadora").Value
        cmb_municipio_transportadora.Text = TB.Fields("uf_transportadora").Value
        txt_cnpj_transportadora.Text = TB.Fields("cnpj_transportadora").Value
        txt_insc_transportadora.Text = TB.Fields("inscricao_transportadora").Value
        txt_placa_veiculo_transportadora.Text = TB.Fields("placa_veiculo").Value
        cmb_uf_transportadora.Text = TB.Fields("uf_veiculo").Value
        txt_quantidade_transportadora.Text = Format(TB.Fields("quantidade_volume").Value, "###0.00")
        txt_especie_transportadora.Text = TB.Fields("especie").Value
        txt_marca_transportadora.Text = TB.Fields("marca").Value
        txt_peso_bruto_transportadora.Text = Format(TB.Fields("peso_bruto").Value, "####0.00")
        txt_peso_liquido_transportadora.Text = Format(TB.Fields("peso_liquido").Value, "####0.00")
        ' The receiver id and name come from the invoice row itself, not from a separate lookup of
        ' users.
        txt_id_usuario.Text = TB.Fields("id_recebedor").Value
        cmb_nome_usuario.Text = TB.Fields("nome_recebedor").Value
        cmb_tipo_entrada.Text = TB.Fields("tipo_entrada").Value
        ' The discount is assigned as stored, without the two-decimal format used for the other
        ' amounts.
        txt_valor_desconto.Text = TB.Fields("desconto").Value

    End Sub

End Class
