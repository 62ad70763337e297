' Builds the figures on the management search form: a chart of delivery orders counted by hour, a
' stock grid with status icons, sales by weekday drawn as proportional bars with the best and
' worst days coloured, and totals for expenses, receivables, payables and money received. Each
' database routine opens a new client-side ADODB recordset into the shared TB over Conexao, walks
' it from first to last row, and closes it. These routines therefore run one at a time, and
' Conexao must already be open. Date-bounded queries take their range from dt_data_inicial and
' dt_data_final. Gerar_Valor_Recebido only adds six payment labels, so those labels must be filled
' before it runs.
Imports ADODB
Imports System
Imports System.IO.File
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports MidaLin.mod_funcoes_diversas
Partial Public Class frm_pesq_gerencia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the delivery orders issued in the selected date range by the hour of horario_pedido
    ''' and binds the 24 counts to the first series of cht_por_hora.
    ''' </summary>
    Private Sub Gerar_Por_Hora()
        ' One counter per hour of the day. Integer locals start at 0, so an hour with no orders is
        ' still charted as 0.
        Dim vH_0, vH_1, vH_2, vH_3, vH_4, vH_5, vH_6, vH_7, vH_8, vH_9, vH_10, _
        vH_11, vH_12, vH_13, vH_14, vH_15, vH_16, vH_17, vH_18, vH_19, _
        vH_20, vH_21, vH_22, vH_23 As Integer
        Dim vHora As String
        Dim data_1, data_2 As String
        ' Mid(…, 1, 10) keeps the whole ten-character date. The round trip through a dd/MM/yyyy
        ' string drops any time of day, so only the calendar date reaches the query.
        data_1 = Mid(Format(dt_data_inicial.Value, "dd/MM/yyyy"), 1, 10)
        data_2 = Mid(Format(dt_data_final.Value, "dd/MM/yyyy"), 1, 10)

        TB = New ADODB.Recordset
        ' A client-side cursor gives a real RecordCount, which the check below depends on. Each
        ' later routine sets the cursor the same way for the same reason.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Both bounds are inclusive. The dates are written as yyyy/MM/dd text inside the SQL
        ' string.
        TB.Open("Select * from delivery where data_emissao >= '" & Format(CDate(data_1), "yyyy/MM/dd") & "' and data_emissao <= '" & Format(CDate(data_2), "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF = False
                ' Only the hour part matters. For example, an order at 14:37 formats to "14:37",
                ' is cut to "14" on the next line, and adds 1 to vH_14.
                vHora = Format(TB.Fields("horario_pedido").Value, "HH:mm")
                vHora = Mid(vHora, 1, 2)
                ' The tests run in order from "00" to "23". At most one counter grows for each
                ' row, and text matching none of the 24 values grows no counter.
                If vHora = "00" Then
                    vH_0 = vH_0 + 1
                Else
                    If vHora = "01" Then
                        vH_1 = vH_1 + 1
                    Else
                        If vHora = "02" Then
                            vH_2 = vH_2 + 1
                        Else
                            If vHora = "03" Then
                                vH_3 = vH_3 + 1
                            Else
                                If vHora = "04" Then
                                    vH_4 = vH_4 + 1
                                Else
                                    If vHora = "05" Then
                                        vH_5 = vH_5 + 1
                                    Else
                                        If vHora = "06" Then
                                            vH_6 = vH_6 + 1
                                        Else
                                            If vHora = "07" Then
                                                vH_7 = vH_7 + 1
                                            Else
                                                If vHora = "08" Then
                                                    vH_8 = vH_8 + 1
                                                Else
                                                    If vHora = "09" Then
                                                        vH_9 = vH_9 + 1
                                                    Else
                                                        If vHora = "10" Then
                                                            vH_10 = vH_10 + 1
                                                        Else
                                                            If vHora = "11" Then
                                                                vH_11 = vH_11 + 1
                                                            Else
                                                                If vHora = "12" Then
                                                                    vH_12 = vH_12 + 1
                                                                Else
                                                                    If vHora = "13" Then
                                                                        vH_13 = vH_13 + 1
                                                                    Else
                                                                        If vHora = "14" Then
                                                                            vH_14 = vH_14 + 1
                                                                        Else
                                                                            If vHora = "15" Then
                                                                                vH_15 = vH_15 + 1
                                                                            Else
                                                                                If vHora = "16" Then
                                                                                    vH_16 = vH_16 + 1
                                                                                Else
                                                                                    If vHora = "17" Then
                                                                                        vH_17 = vH_17 + 1
                                                                                    Else
                                                                                        If vHora = "18" Then
                                                                                            vH_18 = vH_18 + 1
                                                                                        Else
                                                                                            If vHora = "19" Then
                                                                                                vH_19 = vH_19 + 1
                                                                                            Else
                                                                                                If vHora = "20" Then
                                                                                                    vH_20 = vH_20 + 1
                                                                                                Else
                                                                                                    If vHora = "21" Then
                                                                                                        vH_21 = vH_21 + 1
                                                                                                    Else
                                                                                                        If vHora = "22" Then
                                                                                                            vH_22 = vH_22 + 1
                                                                                                        Else
                                                                                                            If vHora = "23" Then
                                                                                                                vH_23 = vH_23 + 1
                                                                                                            End If
                                                                                                        End If
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                TB.MoveNext()
            Loop

        End If
        ' TB is closed here so the next routine can reuse it.
        TB.Close()

        ' Hora and Qtd_Horas are matched by position, so index i holds both the label and the
        ' count for hour i. The two arrays must keep the same length and order.
        Dim Hora() As String = {"00", "01", "02", "03", "04", "05", "06", "07", "08", _
                                "09", "10", "11", "12", "13", "14", "15", "16", "17", _
                                "18", "19", "20", "21", "22", "23"}

        Dim Qtd_Horas() As Integer = {vH_0, vH_1, vH_2, vH_3, vH_4, vH_5, vH_6, vH_7, vH_8, vH_9, _
                        vH_10, vH_11, vH_12, vH_13, vH_14, vH_15, vH_16, vH_17, vH_18, vH_19, _
                        vH_20, vH_21, vH_22, vH_23}

        With cht_por_hora

            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.RangeColumn

            'HABILITANDO A VISÃO 3D

            .ChartAreas(0).Area3DStyle.Enable3D = True
            .ChartAreas(0).Area3DStyle.LightStyle = DataVisualization.Charting.LightStyle.Realistic

            'definindo cores diferentes no grafico

            .Palette = DataVisualization.Charting.ChartColorPalette.BrightPastel
            ' Each hour label becomes an X value and its count the Y value, so all 24 hours appear
            ' even when their count is zero.
            .Series(0).Points.DataBindXY(Hora, Qtd_Horas)

            'PARA DEFININIR A EXIBIÇÃO DE UM RÓTULO

            .Series(0).IsValueShownAsLabel = True

        End With
    End Sub
    ''' <summary>
    ''' Lists every product in alphabetical order in dbg_pesquisa. Each row shows stock, minimum,
    ''' maximum, the distance to each limit, and an icon for each limit. CreateCells builds cells
    ''' from the grid's columns, so the grid needs at least ten columns, with image columns at
    ''' positions 6 and 9. New rows are added after any rows the grid already holds.
    ''' </summary>
    Private Sub Gerar_Estoque()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                Dim vLinha As New DataGridViewRow
                vLinha.CreateCells(dbg_pesquisa)

                vLinha.Cells(0).Value = TB.Fields("id_produto").Value
                vLinha.Cells(1).Value = TB.Fields("descricao").Value
                vLinha.Cells(2).Value = TB.Fields("um").Value
                vLinha.Cells(3).Value = TB.Fields("quantidade_estoque").Value
                vLinha.Cells(4).Value = TB.Fields("estoque_minimo").Value
                ' A negative margin means stock is below the minimum. For example, stock 5 with
                ' minimum 10 gives -5, and cell 6 then gets Images(1).
                vLinha.Cells(5).Value = TB.Fields("quantidade_estoque").Value - TB.Fields("estoque_minimo").Value
                ' The test is inclusive, so stock equal to the minimum already shows the alert
                ' icon. Images(0) is used otherwise.
                If TB.Fields("quantidade_estoque").Value <= TB.Fields("estoque_minimo").Value Then
                    vLinha.Cells(6).Value = ImageList1.Images(1)
                Else
                    vLinha.Cells(6).Value = ImageList1.Images(0)
                End If
                vLinha.Cells(7).Value = TB.Fields("estoque_maximo").Value
                ' This is the room left before the maximum. Stock 5 with maximum 50 gives 45, and
                ' cell 9 keeps Images(0) because 5 < 50.
                vLinha.Cells(8).Value = TB.Fields("estoque_maximo").Value - TB.Fields("quantidade_estoque").Value
                ' Stock equal to the maximum counts as reached and gets Images(1), the same icon
                ' used for the minimum alert.
                If TB.Fields("quantidade_estoque").Value >= TB.Fields("estoque_maximo").Value Then
                    vLinha.Cells(9).Value = ImageList1.Images(1)
                Else
                    vLinha.Cells(9).Value = ImageList1.Images(0)
                End If

                dbg_pesquisa.Rows.Add(vLinha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub
    ''' <summary>
    ''' Adds up comanda_a values by weekday over the selected range and turns each day's share into
    ''' a label whose width is proportional to that share. It then marks the highest-share day green
    ''' and the lowest red. vSOMA_TOTAL is not declared here, so the total lives beyond this method.
    ''' </summary>
    Private Sub Gerar_Vendas_Por_Dia()
        ' The percentage variables are Double, but they are assigned Format strings. Each share is
        ' therefore converted back to a number rounded to two decimals.
        Dim vSegunda, vTerca, vQuarta, vQuinta, vSexta, vSabado, vDomingo, vPercentual_domingo, vPercentual_Segunda, vPercentual_Terca, vPercentual_Quarta, _
            vPercentual_Quinta, vPercentual_Sexta, vPercentual_Sabado As Double
        ' Pixel widths of the day bars. Assigning a Double to these Integers rounds to the nearest
        ' whole pixel.
        Dim vlargurado_d, vlargurado_s, vlargurado_t, vlargurado_q, vlargurado_qt, vlargurado_sx, vlargurado_sb As Integer
        Dim vMelhor_Dia, vPior_Dia As Double
        Dim vNome_Pior, vNome_Melhor As String

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The range is inclusive on both ends and uses the same yyyy/MM/dd text form as the hourly
        ' query.
        TB.Open("Select * from comanda_a where data_emissao >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_emissao <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF = False
                ' With the default first day of the week, Weekday returns 1 for Sunday through 7
                ' for Saturday, which is why Case 1 feeds Domingo and Case 7 feeds Sabado.
                Select Case Weekday(TB.Fields("data_emissao").Value)
                    Case 1
                        vDomingo = vDomingo + TB.Fields("valor").Value
                    Case 2
                        vSegunda = vSegunda + TB.Fields("valor").Value
                    Case 3
                        vTerca = vTerca + TB.Fields("valor").Value
                    Case 4
                        vQuarta = vQuarta + TB.Fields("valor").Value
                    Case 5
                        vQuinta = vQuinta + TB.Fields("valor").Value
                    Case 6
                        vSexta = vSexta + TB.Fields("valor").Value
                    Case 7
                        vSabado = vSabado + TB.Fields("valor").Value
                End Select
                TB.MoveNext()
            Loop
        End If

        TB.Close()

        ' This is the grand total for the period and the base for every share below.
        vSOMA_TOTAL = vDomingo + vSegunda + vTerca + vQuarta + vQuinta + vSexta + vSabado

        'CALCULAR O PERCENTUAL DE VENDAS POR DIA
        If vSOMA_TOTAL > 0 Then
        ' The guard avoids dividing by zero. With no sales, every share stays 0 and every bar
        ' below gets width 0. Example: Segunda 300 out of a total of 1200 gives 25.00.
        vPercentual_domingo = Format(vDomingo / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Segunda = Format(vSegunda / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Terca = Format(vTerca / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Quarta = Format(vQuarta / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Quinta = Format(vQuinta / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Sexta = Format(vSexta / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Sabado = Format(vSabado / vSOMA_TOTAL * 100, "#0.00")
        End If


        ' The seven blocks differ only in the day and the Y position. Rows sit 60 pixels apart,
        ' from 53 for Segunda down to 413 for Domingo.
        lbl_segunda.Text = " Segunda (" & vPercentual_Segunda & "%)"
        ' Each percentage point is 20 pixels wide, so a 25.00% share draws a 500-pixel bar and a
        ' 100% share draws 2000 pixels.
        vlargurado_s = vPercentual_Segunda * 20
        lbl_segunda.Size = New Size(vlargurado_s, 45)
        lbl_valor_segunda.Text = "R$" & Format(vSegunda, "#0.00")
        ' The value label is placed 50 pixels to the right of the bar's width, so it moves with
        ' the bar. With a width of 500 it sits at x = 550.
        lbl_valor_segunda.Location = New Point(vlargurado_s + 50, 53)

        lbl_terca.Text = " Terça (" & vPercentual_Terca & "%)"
        vlargurado_t = vPercentual_Terca * 20
        lbl_terca.Size = New Size(vlargurado_t, 45)
        lbl_valor_terca.Text = "R$" & Format(vTerca, "#0.00")
        lbl_valor_terca.Location = New Point(vlargurado_t + 50, 113)

        lbl_quarta.Text = " Quarta (" & vPercentual_Quarta & "%)"
        vlargurado_q = vPercentual_Quarta * 20
        lbl_quarta.Size = New Size(vlargurado_q, 45)
        lbl_valor_quarta.Text = Format(vQuarta, "#0.00")
        lbl_valor_quarta.Location = New Point(vlargurado_q + 50, 173)

        lbl_quinta.Text = " Quinta (" & vPercentual_Quinta & "%)"
        vlargurado_qt = vPercentual_Quinta * 20
        lbl_quinta.Size = New Size(vlargurado_qt, 45)
        lbl_valor_quinta.Text = Format(vQuinta, "#0.00")
        lbl_valor_quinta.Location = New Point(vlargurado_qt + 50, 233)

        lbl_sexta.Text = " Sexta (" & vPercentual_Sexta & "%)"
        vlargurado_sx = vPercentual_Sexta * 20
        lbl_sexta.Size = New Size(vlargurado_sx, 45)
        lbl_valor_sexta.Text = Format(vSexta, "#0.00")
        lbl_valor_sexta.Location = New Point(vlargurado_sx + 50, 293)

        lbl_sabado.Text = " Sabado (" & vPercentual_Sabado & "%)"
        vlargurado_sb = vPercentual_Sabado * 20
        lbl_sabado.Size = New Size(vlargurado_sb, 45)
        lbl_valor_sabado.Text = Format(vSabado, "#0.00")
        lbl_valor_sabado.Location = New Point(vlargurado_sb + 50, 353)

        lbl_domingo.Text = " Domingo (" & vPercentual_domingo & "%)"
        vlargurado_d = vPercentual_domingo * 20
        lbl_domingo.Size = New Size(vlargurado_d, 45)
        lbl_valor_domingo.Text = Format(vDomingo, "#0.00")
        lbl_valor_domingo.Location = New Point(vlargurado_d + 50, 413)

        ' Both trackers start at 0. If every share is 0, no Domingo-to-Sabado test is strictly
        ' greater, vNome_Melhor stays empty, and no label turns green.
        vMelhor_Dia = 0
        vPior_Dia = 0
        If vSOMA_TOTAL > 0 Then
        ' The shares are recomputed from the same sums with the same rounding, so the ranking
        ' below uses exactly the values shown on the labels.
        vPercentual_domingo = Format(vDomingo / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Segunda = Format(vSegunda / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Terca = Format(vTerca / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Quarta = Format(vQuarta / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Quinta = Format(vQuinta / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Sexta = Format(vSexta / vSOMA_TOTAL * 100, "#0.00")
        vPercentual_Sabado = Format(vSabado / vSOMA_TOTAL * 100, "#0.00")
        End If

        ' Strict greater-than keeps the earliest day, from Domingo to Sabado, when shares tie.
        ' After this chain vNome_Melhor holds the day with the highest share.
        If vPercentual_domingo > vMelhor_Dia Then
            vMelhor_Dia = vPercentual_domingo
            vNome_Melhor = "Domingo"
        End If

        If vPercentual_Segunda > vMelhor_Dia Then
            vMelhor_Dia = vPercentual_Segunda
            vNome_Melhor = "Segunda"
        End If

        If vPercentual_Terca > vMelhor_Dia Then
            vMelhor_Dia = vPercentual_Terca
            vNome_Melhor = "Terça"
        End If

        If vPercentual_Quarta > vMelhor_Dia Then
            vMelhor_Dia = vPercentual_Quarta
            vNome_Melhor = "Quarta"
        End If

        If vPercentual_Quinta > vMelhor_Dia Then
            vMelhor_Dia = vPercentual_Quinta
            vNome_Melhor = "Quinta"
        End If

        If vPercentual_Sexta > vMelhor_Dia Then
            vMelhor_Dia = vPercentual_Sexta
            vNome_Melhor = "Sexta"
        End If

        If vPercentual_Sabado > vMelhor_Dia Then
            vMelhor_Dia = vPercentual_Sabado
            vNome_Melhor = "Sabado"
        End If

        ' The first check sets the Domingo share as the starting point, and the strict less-than
        ' checks that follow move to any lower day. vNome_Pior ends holding the lowest day, the
        ' earliest one on ties. If Domingo's share is 0, no later day is below it, so Domingo
        ' stays the lowest and turns red.
        If vPior_Dia <= vPercentual_domingo Then
            vPior_Dia = vPercentual_domingo
            vNome_Pior = "Domingo"
        End If

        If vPior_Dia > vPercentual_Segunda Then
            vPior_Dia = vPercentual_Segunda
            vNome_Pior = "Segunda"
        End If

        If vPior_Dia > vPercentual_Terca Then
            vPior_Dia = vPercentual_Terca
            vNome_Pior = "Terça"
        End If

        If vPior_Dia > vPercentual_Quarta Then
            vPior_Dia = vPercentual_Quarta
            vNome_Pior = "Quarta"
        End If

        If vPior_Dia > vPercentual_Quinta Then
            vPior_Dia = vPercentual_Quinta
            vNome_Pior = "Quinta"
        End If

        If vPior_Dia > vPercentual_Sexta Then
            vPior_Dia = vPercentual_Sexta
            vNome_Pior = "Sexta"
        End If

        If vPior_Dia > vPercentual_Sabado Then
            vPior_Dia = vPercentual_Sabado
            vNome_Pior = "Sabado"
        End If

        ' The day named in vNome_Melhor, the highest share, is painted green.
        If vNome_Melhor = "Domingo" Then
            ' Only the chosen labels get a colour here. Every other label keeps whatever BackColor
            ' it already had.
            lbl_domingo.BackColor = Color.Green
        Else
            If vNome_Melhor = "Segunda" Then
                lbl_segunda.BackColor = Color.Green
            Else
                If vNome_Melhor = "Terça" Then
                    lbl_terca.BackColor = Color.Green
                Else
                    If vNome_Melhor = "Quarta" Then
                        lbl_quarta.BackColor = Color.Green
                    Else
                        If vNome_Melhor = "Quinta" Then
                            lbl_quinta.BackColor = Color.Green
                        Else
                            If vNome_Melhor = "Sexta" Then
                                lbl_sexta.BackColor = Color.Green
                            Else
                                If vNome_Melhor = "Sabado" Then
                                    lbl_sabado.BackColor = Color.Green
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' The day named in vNome_Pior, the lowest share, is painted red. This runs after the
        ' green step, so if both names point to the same day, red wins.
        If vNome_Pior = "Domingo" Then
            lbl_domingo.BackColor = Color.Red
        Else
            If vNome_Pior = "Segunda" Then
                lbl_segunda.BackColor = Color.Red
            Else
                If vNome_Pior = "Terça" Then
                    lbl_terca.BackColor = Color.Red
                Else
                    If vNome_Pior = "Quarta" Then
                        lbl_quarta.BackColor = Color.Red
                    Else
                        If vNome_Pior = "Quinta" Then
                            lbl_quinta.BackColor = Color.Red
                        Else
                            If vNome_Pior = "Sexta" Then
                                lbl_sexta.BackColor = Color.Red
                            Else
                                If vNome_Pior = "Sabado" Then
                                    lbl_sabado.BackColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Adds the six payment-method labels into lbl_valor_recebido. CDbl reads each label's text
    ''' with the current culture. Any empty or non-numeric label text makes the conversion throw, so
    ''' all six must hold numbers before this runs.
    ''' </summary>
    Private Sub Gerar_Valor_Recebido()
        ' The result is rounded to two decimals, for example 100 + 50,5 + 0 + 0 + 0 + 0 gives
        ' "150,50".
        lbl_valor_recebido.Text = Format(CDbl(lbl_valor_dinheiro.Text) + CDbl(lbl_valor_cheque.Text) + CDbl(lbl_valor_debito.Text) + CDbl(lbl_valor_credito.Text) + CDbl(lbl_valor_ticket.Text) + CDbl(lbl_valor_appd.Text), "#0.00")
    End Sub
    ''' <summary>
    ''' Adds every expense posted in the selected range. The running total is kept only as the
    ''' label's text, read back and rewritten on each row.
    ''' </summary>
    Private Sub Gerar_Movimento_Despesa()
        ' The starting text uses a comma decimal, the form CDbl reads back under a comma-decimal
        ' culture. If there are no rows, the label keeps this zero.
        lbl_valor_despesas.Text = "0,00"
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from movimento_despesa where data_lancamento >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_lancamento <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' Each step rounds the running total to two decimals. For example, "0,00" plus
                ' 12,5 gives "12,50", then plus 7,3 gives "19,80".
                lbl_valor_despesas.Text = Format(CDbl(lbl_valor_despesas.Text) + TB.Fields("valor").Value, "#0.00")
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Adds the principal of all open receivables. Unlike the other totals, this query has no date
    ''' filter, so the chosen range does not change the result.
    ''' </summary>
    Private Sub Gerar_Valor_Receber()
        lbl_valor_receber.Text = "0,00"
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only rows whose status text is exactly 'Aberto' are included.
        TB.Open("Select * from contas_receber where status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' The running total is kept in the label text, the same way as the expense total.
                lbl_valor_receber.Text = Format(CDbl(lbl_valor_receber.Text) + TB.Fields("valor_principal").Value, "#0.00")
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Adds the open payables due within the selected range and also lists each one in
    ''' dbg_contas_pagar. The grid needs at least three columns to receive the rows.
    ''' </summary>
    Private Sub Gerar_Valor_Pagar()
        lbl_valor_pagar.Text = "0,00"
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' These dates use dashes (yyyy-MM-dd), while the other queries use slashes. Both bounds
        ' are inclusive on data_vencimento.
        TB.Open("Select * from contas_pagar where status = 'Aberto' and data_vencimento >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_vencimento <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF = False
                ' The label total and the grid row are filled from the same record in the same
                ' pass, so the label always equals the sum of the listed rows.
                lbl_valor_pagar.Text = Format(CDbl(lbl_valor_pagar.Text) + TB.Fields("valor_principal").Value, "#0.00")

                Dim vLinha As New DataGridViewRow
                vLinha.CreateCells(dbg_contas_pagar)
                vLinha.Cells(0).Value = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")
                vLinha.Cells(1).Value = TB.Fields("razao_social").Value
                ' "Currency" formats with the current culture's currency symbol and separators.
                ' The label total above uses the plain "#0.00" form instead.
                vLinha.Cells(2).Value = Format(TB.Fields("valor_principal").Value, "Currency")
                dbg_contas_pagar.Rows.Add(vLinha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
End Class
