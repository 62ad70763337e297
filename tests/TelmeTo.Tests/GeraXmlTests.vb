Imports System.IO
Imports TelmeTo
Imports TelmeTo.TELVARIX_DIVERSOS
Imports Xunit

' The rules TELVARIX_GERAXML writes the CF-e input by: amounts, the rounding rule, totals, payments.
Public Class GeraXmlTests

    ''' <summary>
    ''' Opens a CF-e input for sale "000009" in the Caixa's folder and lets the test add items,
    ''' totals or payments. It then closes the input and parses XMLGerada, so the assertions read
    ''' the elements and not the file.
    ''' </summary>
    Private Function Escrever(ByVal c As Caixa, ByVal corpo As Action(Of TELVARIX_GERAXML)) As XElement
        Dim xml As New TELVARIX_GERAXML
        Assert.True(xml.TELVARIX_INICIA_XML(c.Pasta & "\CaixadeEntrada", "16716114000172", "SGR", "001", "000009"))
        corpo(xml)
        xml.TELVARIX_FECHA_XML()
        Return XElement.Parse(xml.XMLGerada)
    End Function

    <Fact>
    Public Sub Item_leva_quantidade_e_preco_com_ponto_e_a_regra_de_calculo()
        ' The Caixa is needed for its pt-BR culture and its inbox folder. Without pt-BR, "1234,5"
        ' would not read as 1234.5.
        Dim c As New Caixa
        Dim cfe = Escrever(c, Sub(x)
                                  ' The quantity "1234,5" comes out as "1234.5000", with a point
                                  ' and four decimals. The price "3,99" keeps two decimals and
                                  ' becomes "3.99".
                                  x.TELVARIX_Produto(1, "7", "", "Queijo", "04069000", "5102", "KG", "1234,5", "3,99", indRegra.Truncamento, "0", "0", "0", "0", "", "")
                                  x.TELVARIX_Produto_Fecha()
                                  x.TELVARIX_Produto(2, "8", "", "Pao", "19059090", "5102", "UN", "2", "0,5", indRegra.Arredondamento, "", "", "", "", "", "")
                                  x.TELVARIX_Produto_Fecha()
                              End Sub)
        Dim itens = cfe.Descendants("prod").ToList()

        Assert.Equal("1234.5000", itens(0).Element("qCom").Value)
        Assert.Equal("3.99", itens(0).Element("vUnCom").Value)
        Assert.Equal("T", itens(0).Element("indRegra").Value)
        Assert.Equal("A", itens(1).Element("indRegra").Value)
        Assert.Equal("0.50", itens(1).Element("vUnCom").Value)
        ' A blank discount is written as zero.
        Assert.Equal("0.00", itens(1).Element("vDesc").Value)
    End Sub

    <Fact>
    Public Sub Total_so_leva_o_valor_dos_tributos_quando_positivo()
        Dim c As New Caixa
        Assert.True(Escrever(c, Sub(x) x.TELVARIX_Total(0)).Element("infCFe").Element("total").IsEmpty)
        ' With the total 0, the total element stays empty. "1.234,56" drops the thousands point
        ' and is written as "1234.56".
        Assert.Equal("1234.56", Escrever(c, Sub(x) x.TELVARIX_Total("1.234,56")).Descendants("vCFeLei12741").Single().Value)
    End Sub

    <Fact>
    Public Sub Pagamento_leva_o_codigo_com_dois_digitos_e_omite_valor_zero()
        Dim c As New Caixa
        Dim cfe = Escrever(c, Sub(x)
                                  x.TELVARIX_Pagamento_Abre()
                                  ' The debit card is written with the two-digit code "04" and the
                                  ' meal voucher with "11". The meal voucher's zero amount leaves
                                  ' out vMP altogether.
                                  x.TELVARIX_Pagamento(PaymentMethod.CartaoDebito, "1.234,50", "", "0")
                                  x.TELVARIX_Pagamento(PaymentMethod.ValeRefeicao, "0", "", "0")
                                  x.TELVARIX_Pagamento_Fecha()
                              End Sub)
        Dim meios = cfe.Element("infCFe").Element("pgto").Elements("MP").ToList()

        Assert.Equal("04", meios(0).Element("cMP").Value)
        Assert.Equal("1234.50", meios(0).Element("vMP").Value)
        Assert.Equal("11", meios(1).Element("cMP").Value)
        Assert.Null(meios(1).Element("vMP"))
    End Sub
End Class
