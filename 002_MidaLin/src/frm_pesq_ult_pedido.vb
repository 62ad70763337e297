Imports MySql.Data.MySqlClient

''' <summary>
''' Lists the orders issued between the two picker dates, each joined to its client by phone, in
''' dbg_pedidos. Clicking an order stores its phone in vPesquisa and loads every product line for
''' that reference into dbg_produtos, newest first. Products dated after the range's end are then
''' coloured green. The shared WConexao is created in the Load handler, so it must run before either
''' search.
''' </summary>
Public Class frm_pesq_ult_pedido
    Private Sub frm_pesq_ult_pedido_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This one connection is opened and closed around each query.
        WConexao = New MySqlConnection(caminho)

        Limpar_Form()
    End Sub

    Private Sub Limpar_Form()
        ' The default range runs from 60 to 30 days ago.
        dt_data_inicial.Value = Now.AddDays(-60)
        dt_data_final.Value = Now.AddDays(-30)
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Pesquisar_Vendas()
    End Sub

    Private Sub Pesquisar_Vendas()
        Dim vDataI, vDataF As String
        ' Both bounds are sent as text. Because Date() drops the time of day, both ends are
        ' inclusive: an order at 23:59 on the final day still matches.
        vDataI = Format(dt_data_inicial.Value, "yyyy/MM/dd")
        vDataF = Format(dt_data_final.Value, "yyyy/MM/dd")

        ' Clearing first keeps a repeated search from adding to the previous results.
        dbg_pedidos.Rows.Clear()
        WConexao.Open()
        Try
            ' The implicit inner join leaves out orders whose reference matches no client phone.
            ' An order is listed once per client that shares that phone.
            sql = "Select " &
                  "comanda_a.data_emissao, comanda_a.id_referencia, cliente.razao_social, comanda_a.valor, comanda_a.id_comanda " &
                  "From comanda_a, cliente where " &
                  "Date(comanda_a.data_emissao) >= @dataI and Date(comanda_a.data_emissao) <= @dataF " &
                  "and comanda_a.id_referencia = cliente.telefone_1"

            Dim comando As New MySqlCommand(sql, WConexao)
            comando.Parameters.AddWithValue("@dataI", vDataI)
            comando.Parameters.AddWithValue("@dataF", vDataF)
            Dim LerDados As MySqlDataReader = comando.ExecuteReader
            Do While LerDados.Read
                Dim vData As Date = LerDados.GetDateTime(0)
                Dim vTelefone As String = LerDados.GetString(1)
                Dim vCliente As String = LerDados.GetString(2)
                Dim vValor As Decimal = LerDados.GetDecimal(3)
                Dim vId_Comanda As String = LerDados.GetString(4)
                ' The column order matters: the click handler reads column 1 as the phone. The
                ' date and the currency are formatted in the current culture.
                Dim Data As String() = {CStr(vData), vTelefone, vCliente, vValor.ToString("C"), vId_Comanda}
                dbg_pedidos.Rows.Add(Data)
            Loop
            LerDados.Close()
        Finally
            WConexao.Close()
        End Try
    End Sub

    Private Sub Pesquisar_Produtos_Cliente()
        dbg_produtos.Rows.Clear()
        WConexao.Open()
        Try
            ' vPesquisa is set by the click handler before this runs.
            sql = "Select quantidade, descricao_produto, data_emissao From comanda_b where id_referencia = @referencia order by data_emissao desc"
            Dim comando As New MySqlCommand(sql, WConexao)
            comando.Parameters.AddWithValue("@referencia", vPesquisa)
            Dim LerDados As MySqlDataReader = comando.ExecuteReader
            Do While LerDados.Read
                Dim vQuantidade As String = LerDados.GetString(0)
                Dim vProduto As String = LerDados.GetString(1)
                ' The date is turned into text here, and Colorir_Produtos parses it back with
                ' CDate.
                Dim vData As String = LerDados.GetDateTime(2)
                Dim produto As String() = {vQuantidade, vProduto, vData}
                dbg_produtos.Rows.Add(produto)
            Loop
            LerDados.Close()
        Finally
            WConexao.Close()
        End Try

        ' Colouring needs the grid already filled, so it runs after the reader is closed.
        Colorir_Produtos()
    End Sub

    Private Sub Colorir_Produtos()
        For lin As Integer = 0 To dbg_produtos.RowCount - 1
            On Error Resume Next
            ' The cell holds the date as text, converted back here for the comparison. Only the
            ' calendar dates are compared, ignoring the time of day kept in the picker. On
            ' Error Resume Next skips any row whose cell cannot be compared.
            If CDate(dbg_produtos.Rows(lin).Cells(2).Value).Date > dt_data_final.Value.Date Then
                ' If the final date is 30 days ago, a product dated 10 days ago turns green.
                dbg_produtos.Rows(lin).DefaultCellStyle.ForeColor = Color.Green
            Else
                dbg_produtos.Rows(lin).DefaultCellStyle.ForeColor = Color.Black
            End If
        Next

    End Sub

    Private Sub dbg_pedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pedidos.CellContentClick
        ' Column 1 is Telefone, so every order from that phone is listed, not just the clicked
        ' one.
        vPesquisa = dbg_pedidos(1, dbg_pedidos.CurrentRow.Index).Value
        Pesquisar_Produtos_Cliente()
    End Sub

End Class
