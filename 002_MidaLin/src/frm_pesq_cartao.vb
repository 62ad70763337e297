''' <summary>
''' Shows what a chosen card type pays out on a chosen credit date. When the card combo loses focus,
''' its settlement term in days and fee percentage are read from the first empresa row into two
''' labels. The search button parses those labels back as numbers, moves the credit date back by the
''' term, and lists that day's caixa amounts for the card with fee and net values and totals. The
''' combo must therefore be left before searching, so that both labels hold numbers. The gross total
''' is kept in a form field and reset after each search.
''' </summary>
Public Class frm_pesq_cartao

    ''' <summary>
    ''' vValor_Principal holds the current caixa row's amount, and vValor_Total_Bruto sums those
    ''' amounts across the rows of one search.
    ''' </summary>
    Dim vPrazo As Integer
    Dim vValor_Principal As Double
    Dim vValor_Total_Bruto As Double
    Dim vValor_Total_Liquido As Double

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the first empresa row is used. If the table is empty or the combo text matches none of
    ''' the eight options, both labels keep their previous values.
    ''' </summary>
    Private Sub cmb_cartao_LostFocus(sender As Object, e As EventArgs) Handles cmb_cartao.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            If cmb_cartao.Text = "Debito Mastercard" Then
                lbl_prazo.Text = TB.Fields("prazo_debito_mastercard").Value
                ' "#0.00" always shows two decimals, so a fee of 2.5 becomes "2.50" in the current
                ' culture's notation.
                lbl_taxa.Text = Format(TB.Fields("taxa_debito_mastercard").Value, "#0.00")
            End If

            If cmb_cartao.Text = "Debito Visa" Then
                lbl_prazo.Text = TB.Fields("prazo_debito_visa").Value
                lbl_taxa.Text = Format(TB.Fields("taxa_debito_visa").Value, "#0.00")
            End If

            If cmb_cartao.Text = "Debito Elo" Then
                lbl_prazo.Text = TB.Fields("prazo_debito_elo").Value
                lbl_taxa.Text = Format(TB.Fields("taxa_debito_elo").Value, "#0.00")
            End If

            If cmb_cartao.Text = "Debito Outros" Then
                lbl_prazo.Text = TB.Fields("prazo_debito_outros").Value
                lbl_taxa.Text = Format(TB.Fields("taxa_debito_outros").Value, "#0.00")
            End If

            If cmb_cartao.Text = "Credito Mastercard" Then
                lbl_prazo.Text = TB.Fields("prazo_Credito_mastercard").Value
                lbl_taxa.Text = Format(TB.Fields("taxa_Credito_mastercard").Value, "#0.00")
            End If

            If cmb_cartao.Text = "Credito Visa" Then
                lbl_prazo.Text = TB.Fields("prazo_Credito_visa").Value
                lbl_taxa.Text = Format(TB.Fields("taxa_Credito_visa").Value, "#0.00")
            End If

            If cmb_cartao.Text = "Credito Elo" Then
                lbl_prazo.Text = TB.Fields("prazo_Credito_elo").Value
                lbl_taxa.Text = Format(TB.Fields("taxa_Credito_elo").Value, "#0.00")
            End If

            If cmb_cartao.Text = "Credito Outros" Then
                lbl_prazo.Text = TB.Fields("prazo_Credito_outros").Value
                lbl_taxa.Text = Format(TB.Fields("taxa_Credito_outros").Value, "#0.00")
            End If
        End If
        TB.Close()
    End Sub

    Private Sub cmb_cartao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_cartao.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The totals are zeroed and the grid cleared first, so a date with no caixa rows shows zeros
    ''' instead of the last search.
    ''' </summary>
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click

        Dim linha As DataGridViewRow

        lbl_valor_total_bruto.Text = "0,00"
        lbl_valor_descontado.Text = "0,00"
        lbl_valor_final_a_receber.Text = "0,00"

        dbg_cartao.Rows.Clear()

        ' The label text is converted implicitly to Integer, which fails if no card has been
        ' chosen yet.
        vPrazo = lbl_prazo.Text
        ' The takings credited on the chosen date are the card's sales of prazo days before.
        dt_data_pesquisa.Value = dt_data_credito.Value.AddDays(-vPrazo)

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The date is embedded as dd/MM/yyyy text, so data_fechamento must match that form
        ' exactly. For example, a credit date of 31/03 with a term of 30 searches 01/03.
        TB.Open("Select * from caixa where data_fechamento = '" & Format(dt_data_pesquisa.Value, "dd/MM/yyyy") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While TB.EOF <> True
                If cmb_cartao.Text = "Debito Mastercard" Then
                    vValor_Principal = TB.Fields("debito_mastercard").Value
                End If
                If cmb_cartao.Text = "Debito Visa" Then
                    vValor_Principal = TB.Fields("debito_visa").Value
                End If
                If cmb_cartao.Text = "Debito Elo" Then
                    vValor_Principal = TB.Fields("debito_elo").Value
                End If
                If cmb_cartao.Text = "Debito Outros" Then
                    vValor_Principal = TB.Fields("debito_outros").Value
                End If
                If cmb_cartao.Text = "Credito Mastercard" Then
                    vValor_Principal = TB.Fields("credito_mastercard").Value
                End If
                If cmb_cartao.Text = "Credito Visa" Then
                    vValor_Principal = TB.Fields("credito_visa").Value
                End If
                If cmb_cartao.Text = "Credito Elo" Then
                    vValor_Principal = TB.Fields("credito_elo").Value
                End If
                If cmb_cartao.Text = "Credito Outros" Then
                    vValor_Principal = TB.Fields("credito_outros").Value
                End If

                ' Moving on before building the row is harmless because the amount has already
                ' been read into vValor_Principal.
                TB.MoveNext()

                ' Zero amounts get no grid row, but they still pass through the total, adding
                ' nothing.
                If vValor_Principal > 0 Then
                    linha = New DataGridViewRow()
                    linha.CreateCells(dbg_cartao)
                    linha.Cells(0).Value = Format(dt_data_pesquisa.Value, "dd/MM/yyyy")
                    linha.Cells(1).Value = Format(vValor_Principal, "Currency")
                    ' The fee is applied per row. With an amount of 200 and a fee label of "2,50",
                    ' the fee is 5 and the net is 195.
                    linha.Cells(2).Value = Format(vValor_Principal * (lbl_taxa.Text / 100), "Currency")
                    linha.Cells(3).Value = Format((vValor_Principal) - (vValor_Principal * (lbl_taxa.Text / 100)), "Currency")
                    dbg_cartao.Rows.Add(linha)
                End If

                vValor_Total_Bruto = vValor_Total_Bruto + vValor_Principal
                ' This reset keeps an unmatched card text from repeating the previous row's
                ' amount.
                vValor_Principal = 0
            Loop

            ' The fee is applied again to the summed gross. Rows of 200 and 100 at 2.5% give 300
            ' gross, 7.50 fee and 292.50 net.
            lbl_valor_total_bruto.Text = Format(vValor_Total_Bruto, "Currency")
            lbl_valor_descontado.Text = Format(vValor_Total_Bruto * (lbl_taxa.Text / 100), "Currency")
            lbl_valor_final_a_receber.Text = Format(vValor_Total_Bruto - (vValor_Total_Bruto * (lbl_taxa.Text / 100)), "Currency")
        End If
        ' This reset sits outside the If, so every search starts from zero even when no rows were
        ' found.
        vValor_Total_Bruto = 0
        TB.Close()
    End Sub

    Private Sub frm_pesq_cartao_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Header colours only take effect with visual styles turned off. The four styled columns
        ' are date, gross, fee and net, in the order the search fills them.
        dbg_cartao.EnableHeadersVisualStyles = False

        dbg_cartao.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cartao.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_cartao.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cartao.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_cartao.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cartao.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_cartao.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cartao.Columns(3).HeaderCell.Style.ForeColor = Color.White

        dbg_cartao.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
    End Sub
End Class
