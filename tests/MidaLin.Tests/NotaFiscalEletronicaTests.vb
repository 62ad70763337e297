Imports Xunit
Imports MidaLin

' The NF-e form (Fiscal > Nota Fiscal Eletrônica): the type of note picks the addressee's list
' (customers for "1 - Saída", suppliers for "0 - Entrada"), the customer fills the addressee's fields and
' the products fill the items and totals. Its "Emitir" button is empty in the code.
Public Class NotaFiscalEletronicaTests
    Inherits TelaFiscal

    Public Sub New()
        ' Padaria Lua's email is an empty string, so choosing her raises the form's missing-email
        ' warning, while Mercado Sol has every field filled and raises none.
        Env.Sql("insert into cliente(id_cliente, razao_social, endereco, numero, bairro, cidade, uf, cep, telefone_1, cnpj_cpf, ie_rg, email, consumidor_final) values " &
                "('000001', 'Mercado Sol', 'Rua B', '10', 'Centro', 'Campo Grande', 'MS', '79000000', '6733330000', '11222333000181', '123', 'sol@mercado.example', 'Sim'), " &
                "('000002', 'Padaria Lua', 'Rua C', '20', 'Centro', 'Campo Grande', 'MS', '79000000', '6733330001', '11444777000161', '456', '', 'Nao')")
        Env.Sql("insert into fornecedor(id_fornecedor, razao_social) values ('000001', 'Distribuidora Alfa')")
        Env.Sql("insert into cfop(id_cfop, descricao_cfop) values ('5102', 'Venda')")
        ' BRINDE's empty NCM is what makes the form refuse it as an item later; the other two
        ' products carry an NCM and a sale price.
        Env.Sql("insert into produto(id_produto, descricao, um, ncm, valor_venda, produto_ativo) values " &
                "('000001', 'PIZZA GRANDE', 'UN', '19059090', 50, 'Sim'), ('000002', 'REFRIGERANTE', 'UN', '22021000', 8.5, 'Sim'), ('000003', 'BRINDE', 'UN', '', 1, 'Sim')")
    End Sub

    ''' <summary>
    ''' Switches to the items tab first, then picks the product by its description, types the
    ''' quantity and clicks add; the form must already be open.
    ''' </summary>
    Private Shared Sub Lancar_Produto(nfe As Frm_cad_nfe, descricao As String, quantidade As String)
        nfe.TabControl1.SelectedTab = nfe.TabPage2
        Digitar(nfe.cmb_produto, descricao)
        Digitar(nfe.txt_quantidade, quantidade)
        nfe.bt_adicionar_produto.PerformClick()
    End Sub

    <Fact>
    Public Sub Nota_de_saida_preenche_o_cliente_e_soma_os_produtos()
        Menu_do_Master().NotaFiscalEletrônicaToolStripMenuItem.PerformClick()
        Dim nfe = Forms.Frm_cad_nfe
        Assert.True(nfe.Visible)

        ' Choosing the type of note reloads the addressee list, here with the customers.
        nfe.cmb_tipo_emissao.SelectedItem = "1 - Saída"
        Assert.Equal({"Mercado Sol", "Padaria Lua"}, nfe.cmb_cliente.Items.Cast(Of String))
        ' Selecting a customer copies its record into the addressee fields, checked through the
        ' code, city and CNPJ.
        nfe.cmb_cliente.SelectedItem = "Mercado Sol"
        Assert.Equal("000001", nfe.txt_cliente.Text)
        Assert.Equal("Campo Grande", nfe.txt_municipio_cliente.Text)
        Assert.Equal("11222333000181", nfe.txt_cnpj_cliente.Text)
        Assert.Empty(Dialogs.Shown)
        ' A customer with a field missing gets the program's warning.
        nfe.cmb_cliente.SelectedItem = "Padaria Lua"
        Assert.Equal({" Falta email."}, Dialogs.Shown)

        ' This item adds 2 x 50,00 = 100,00 to the totals.
        Lancar_Produto(nfe, "PIZZA GRANDE", "2")
        Digitar(nfe.cmb_produto, "REFRIGERANTE")
        Digitar(nfe.txt_quantidade, "3")
        ' Insert adds the item from any field (the form previews its keys).
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(nfe, {New KeyEventArgs(Keys.Insert)})
        ' The Insert key added the second item: 3 x 8,50 = 25,50, so 100,00 + 25,50 = 125,50 in
        ' both totals, as nothing else was typed.
        Assert.Equal(2, nfe.dbg_produto.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal(125.5, CDbl(nfe.txt_valor_total_nota.Text))
        Assert.Equal(125.5, CDbl(nfe.txt_valor_total_produtos.Text))

        ' A product without NCM is refused with the program's message.
        Dialogs.Shown.Clear()
        Lancar_Produto(nfe, "BRINDE", "1")
        Assert.Equal({"Informe o NCM do produto."}, Dialogs.Shown)
        ' The refused item is not added, so the total stays at 125,50.
        Assert.Equal(125.5, CDbl(nfe.txt_valor_total_nota.Text))

        ' "Emitir" does nothing in the code.
        nfe.bt_emitir.PerformClick()
        ' The dialog list is unchanged, which shows the button opened no message.
        Assert.Equal({"Informe o NCM do produto."}, Dialogs.Shown)
    End Sub

    <Fact>
    Public Sub Cliente_sem_email_esvazia_o_campo_e_sua_uf_nao_muda_as_da_transportadora_e_do_veiculo()
        Env.Sql("insert into cliente(id_cliente, razao_social, endereco, numero, bairro, cidade, uf, cep, telefone_1, cnpj_cpf, ie_rg, email, consumidor_final) values " &
                "('000003', 'Bar Estrela', 'Rua D', '30', 'Centro', 'Rio de Janeiro', 'RJ', '20000000', '6734220000', '11222333000181', '789', NULL, 'Sim')")
        Menu_do_Master().NotaFiscalEletrônicaToolStripMenuItem.PerformClick()
        Dim nfe = Forms.Frm_cad_nfe
        nfe.cmb_tipo_emissao.SelectedItem = "1 - Saída"
        ' The carrier's state is read before any customer is chosen, to show later that choosing
        ' one leaves it as it was.
        Dim transportadora = nfe.cmb_uf_transportadora.Text

        nfe.cmb_cliente.SelectedItem = "Mercado Sol"
        ' The second customer has a NULL email, so its field must be emptied rather than keep
        ' Mercado Sol's address.
        nfe.cmb_cliente.SelectedItem = "Bar Estrela"

        ' Only the addressee's state takes the customer's RJ; the carrier's and the vehicle's keep
        ' their earlier value.
        Assert.Equal({"RJ", transportadora, transportadora}, {nfe.cmb_uf_cliente.Text, nfe.cmb_uf_transportadora.Text, nfe.cmb_uf_veiculo.Text})
        Assert.Equal("", nfe.txt_email_cliente.Text)
        Assert.Equal({" Falta email."}, Dialogs.Shown)
    End Sub

    <Fact>
    Public Sub Nota_de_entrada_lista_os_fornecedores_e_trocar_o_tipo_limpa_o_destinatario()
        Menu_do_Master().NotaFiscalEletrônicaToolStripMenuItem.PerformClick()
        Dim nfe = Forms.Frm_cad_nfe
        nfe.cmb_tipo_emissao.SelectedItem = "1 - Saída"
        nfe.cmb_cliente.SelectedItem = "Mercado Sol"

        ' Switching the type after a customer was chosen reloads the list with the suppliers and
        ' clears the fields the customer had filled.
        nfe.cmb_tipo_emissao.SelectedItem = "0 - Entrada"

        Assert.Equal({"Distribuidora Alfa"}, nfe.cmb_cliente.Items.Cast(Of String))
        Assert.Equal("", nfe.txt_cliente.Text)
        Assert.Equal("", nfe.txt_cnpj_cliente.Text)
    End Sub
End Class
