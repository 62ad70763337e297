' Builds a management summary for the date range chosen in dt_data_inicial and dt_data_final:
' quantity of items sold, fiscal-receipt split, bill counts by value band, sales by shift, and
' payment-method totals per register closing. Each routine opens a fresh client-side recordset in
' the shared TB over Conexao, walks it from MoveFirst to EOF, then writes labels, a 3D pie chart
' or the vMensagem text. Because TB and the totals are shared fields that each routine replaces,
' the routines must run one after another, never interleaved. Date bounds are inclusive at both
' ends, and each table gets its own date format in the filter.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frm_pesq_gerencia
    Inherits System.Windows.Forms.Form

    Private Sub Gerar_Quantidade_Produtos_Vendidos()
        ' The label text is the running total itself: each row CDbl parses it in the current
        ' culture and the quantity is added, so "0,00" plus rows of 2 and 1.5 gives 3.5, shown
        ' with the culture's separator.
        Me.lbl_quantidade_produtos_vendidos.Text = "0,00"
        TB = New ADODB.Recordset
        ' A client-side cursor is what makes RecordCount a real row count, so the > 0 test below
        ' works; with no rows the label stays at its reset value.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from comanda_b where data_emissao >= '" & Format(Me.dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_emissao <= '" & Format(Me.dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                Me.lbl_quantidade_produtos_vendidos.Text = CDbl(Me.lbl_quantidade_produtos_vendidos.Text) + TB.Fields("quantidade").Value
                TB.MoveNext()
            End While
        End If
    End Sub
    Private Sub Gerar_Cupom_Emitido()
        ' From here any failing line is skipped and execution continues with the next, so a row
        ' whose valor_total cannot be added simply contributes nothing.
        On Error Resume Next
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' caixa keeps data_fechamento as dd/MM/yyyy text, so it is read back as a date and compared
        ' with yyyy-MM-dd, like the comanda tables. Gerar_Qtde_Mesas queries caixa the same way, so
        ' change both together.
        TB.Open("Select * from caixa where str_to_date(data_fechamento, '%d/%m/%Y') >= '" & Format(Me.dt_data_inicial.Value, "yyyy-MM-dd") & "' and str_to_date(data_fechamento, '%d/%m/%Y') <= '" & Format(Me.dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Dim vCupom_Emitido As Double
        Dim vCupom_Nao_Emitido As Double

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                ' Only the exact value "S" counts as emitted; every other value, including
                ' lowercase "s", is summed as not emitted.
                If TB.Fields("cupom_fiscal_emitido").Value = "S" Then
                    vCupom_Emitido += TB.Fields("valor_total").Value
                Else
                    vCupom_Nao_Emitido += TB.Fields("valor_total").Value
                End If
                TB.MoveNext()
            End While
        End If

        Dim Descricao() As String = {"Emitidos", "Não Emitidos"}
        ' Assigning the Double totals to Integer rounds them to whole units, so a total of 1234.56
        ' appears on the pie as 1235.
        Dim Valor() As Integer = {vCupom_Emitido, vCupom_Nao_Emitido}
        With Me.cht_cupom
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Pie
            .ChartAreas(0).Area3DStyle.Enable3D = True
            .ChartAreas(0).Area3DStyle.Inclination = 20
            .ChartAreas(0).Area3DStyle.Rotation = 50
            .ChartAreas(0).Area3DStyle.Perspective = 10
            .ChartAreas(0).Area3DStyle.LightStyle = DataVisualization.Charting.LightStyle.Realistic
            .Palette = DataVisualization.Charting.ChartColorPalette.BrightPastel
            ' DataBindXY pairs Descricao(i) with Valor(i), so both arrays must keep the same
            ' length and order.
            .Series(0).Points.DataBindXY(Descricao, Valor)
            .Series(0).IsValueShownAsLabel = True
        End With
    End Sub
    Private Sub Gerar_Qtde_Mesas()
        ' The ten band counters and vMensagem are shared fields, reset on every call so repeated
        ' runs do not pile up; vMesaAcimaDe is read but never set here.
        qMesa1 = 0
        qMesa2 = 0
        qMesa3 = 0
        qMesa4 = 0
        qMesa5 = 0
        qMesa6 = 0
        qMesa7 = 0
        qMesa8 = 0
        qMesa9 = 0
        qMesa10 = 0
        vMensagem = ""

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from caixa where str_to_date(data_fechamento, '%d/%m/%Y') >= '" & Format(Me.dt_data_inicial.Value, "yyyy-MM-dd") & "' and str_to_date(data_fechamento, '%d/%m/%Y') <= '" & Format(Me.dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False


                ' A threshold of zero or less turns the counting off, leaving every counter at 0
                ' and vMensagem empty.
                If vMesaAcimaDe > 0 Then
                    If TB.Fields("valor_total").Value > vMesaAcimaDe Then

                        If TB.Fields("valor_total").Value > (vMesaAcimaDe * 1) Then
                            ' Band k counts bills strictly above k times the threshold and
                            ' up to (k+1) times it. With a threshold of 50,
                            ' band 1 takes 50.01 to 100.00, while 50.00 falls in
                            ' no band.
                            If TB.Fields("valor_total").Value <= (vMesaAcimaDe * 2) Then
                                qMesa1 += 1
                            End If
                        End If

                        ' Same band rule one step up; with a threshold of 50, a bill of 230 is
                        ' above 200 and not above 250, so only qMesa4 grows.
                        If TB.Fields("valor_total").Value > (vMesaAcimaDe * 2) Then
                            If TB.Fields("valor_total").Value <= (vMesaAcimaDe * 3) Then
                                qMesa2 += 1
                            End If
                        End If

                        If TB.Fields("valor_total").Value > (vMesaAcimaDe * 3) Then
                            If TB.Fields("valor_total").Value <= (vMesaAcimaDe * 4) Then
                                qMesa3 += 1
                            End If
                        End If

                        If TB.Fields("valor_total").Value > (vMesaAcimaDe * 4) Then
                            If TB.Fields("valor_total").Value <= (vMesaAcimaDe * 5) Then
                                qMesa4 += 1
                            End If
                        End If

                        If TB.Fields("valor_total").Value > (vMesaAcimaDe * 5) Then
                            If TB.Fields("valor_total").Value <= (vMesaAcimaDe * 6) Then
                                qMesa5 += 1
                            End If
                        End If

                        If TB.Fields("valor_total").Value > (vMesaAcimaDe * 6) Then
                            If TB.Fields("valor_total").Value <= (vMesaAcimaDe * 7) Then
                                qMesa6 += 1
                            End If
                        End If

                        If TB.Fields("valor_total").Value > (vMesaAcimaDe * 7) Then
                            If TB.Fields("valor_total").Value <= (vMesaAcimaDe * 8) Then
                                qMesa7 += 1
                            End If
                        End If

                        If TB.Fields("valor_total").Value > (vMesaAcimaDe * 8) Then
                            If TB.Fields("valor_total").Value <= (vMesaAcimaDe * 9) Then
                                qMesa8 += 1
                            End If
                        End If

                        If TB.Fields("valor_total").Value > (vMesaAcimaDe * 9) Then
                            If TB.Fields("valor_total").Value <= (vMesaAcimaDe * 10) Then
                                qMesa9 += 1
                            End If
                        End If

                        ' The last band has no upper limit: with a threshold of 50, every bill
                        ' above 500 lands here.
                        If TB.Fields("valor_total").Value > (vMesaAcimaDe * 10) Then
                            qMesa10 += 1
                        End If
                    End If
                End If

                TB.MoveNext()
            End While
        End If

        ' A line is added only for bands with at least one bill, labelled with the band's lower
        ' limit; threshold 50 and three bills in band 1 give " Qtde. Mesa acima de 50.00 3" with
        ' the culture's decimal separator, and each line ends with a carriage return.
        If qMesa1 > 0 Then
            vMensagem += " Qtde. Mesa acima de " & Format((vMesaAcimaDe * 1), "#0.00") & " " & qMesa1 & Chr(13)
        End If

        If qMesa2 > 0 Then
            vMensagem += " Qtde. Mesa acima de " & Format((vMesaAcimaDe * 2), "#0.00") & " " & qMesa2 & Chr(13)
        End If

        If qMesa3 > 0 Then
            vMensagem += " Qtde. Mesa acima de " & Format((vMesaAcimaDe * 3), "#0.00") & " " & qMesa3 & Chr(13)
        End If

        If qMesa4 > 0 Then
            vMensagem += " Qtde. Mesa acima de " & Format((vMesaAcimaDe * 4), "#0.00") & " " & qMesa4 & Chr(13)
        End If

        If qMesa5 > 0 Then
            vMensagem += " Qtde. Mesa acima de " & Format((vMesaAcimaDe * 5), "#0.00") & " " & qMesa5 & Chr(13)
        End If

        If qMesa6 > 0 Then
            vMensagem += " Qtde. Mesa acima de " & Format((vMesaAcimaDe * 6), "#0.00") & " " & qMesa6 & Chr(13)
        End If

        If qMesa7 > 0 Then
            vMensagem += " Qtde. Mesa acima de " & Format((vMesaAcimaDe * 7), "#0.00") & " " & qMesa7 & Chr(13)
        End If

        If qMesa8 > 0 Then
            vMensagem += " Qtde. Mesa acima de " & Format((vMesaAcimaDe * 8), "#0.00") & " " & qMesa8 & Chr(13)
        End If

        If qMesa9 > 0 Then
            vMensagem += " Qtde. Mesa acima de " & Format((vMesaAcimaDe * 9), "#0.00") & " " & qMesa9 & Chr(13)
        End If

        If qMesa10 > 0 Then
            vMensagem += " Qtde. Mesa acima de " & Format((vMesaAcimaDe * 10), "#0.00") & " " & qMesa10 & Chr(13)
        End If

    End Sub
    Private Sub Gerar_Turnos()
        'Gerar gráfico de turnos
        vQuantidade_Periodo_Manha = 0
        vQuantidade_Periodo_Tarde = 0
        vQuantidade_Periodo_Noite = 0

        vValor_Periodo_Manha = 0
        vValor_Periodo_Tarde = 0
        vValor_Periodo_Noite = 0

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' comanda_a is filtered on data_emissao with yyyy-MM-dd bounds, the same form used for
        ' comanda_b.
        TB.Open("Select * from comanda_a where data_emissao >= '" & Format(Me.dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_emissao <= '" & Format(Me.dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            While TB.EOF = False
                ' turno must match MANHA, TARDE or NOITE exactly; rows with any other text are
                ' left out of both the counts and the values.
                If TB.Fields("turno").Value = "MANHA" Then
                    vQuantidade_Periodo_Manha += 1
                    vValor_Periodo_Manha += TB.Fields("valor").Value
                Else

                    If TB.Fields("turno").Value = "TARDE" Then
                        vQuantidade_Periodo_Tarde += 1
                        vValor_Periodo_Tarde += TB.Fields("valor").Value
                    Else

                        If TB.Fields("turno").Value = "NOITE" Then
                            vQuantidade_Periodo_Noite += 1
                            vValor_Periodo_Noite += TB.Fields("valor").Value
                        End If
                    End If
                End If
                TB.MoveNext()
            End While
        End If

        ' Only the values go to the chart, rounded to Integer like the receipt chart; the
        ' per-shift counts stay in their fields for other code to read.
        Dim Valor() As Integer = {vValor_Periodo_Manha, vValor_Periodo_Tarde, vValor_Periodo_Noite}
        Dim Descricao() As String = {"Manhã", "Tarde", "Noite"}
        With Me.cht_turno
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Pie
            .ChartAreas(0).Area3DStyle.Enable3D = True
            .ChartAreas(0).Area3DStyle.Inclination = 20
            .ChartAreas(0).Area3DStyle.Rotation = 50
            .ChartAreas(0).Area3DStyle.Perspective = 10
            .ChartAreas(0).Area3DStyle.LightStyle = DataVisualization.Charting.LightStyle.Realistic
            .Palette = DataVisualization.Charting.ChartColorPalette.BrightPastel
            .Series(0).Points.DataBindXY(Descricao, Valor)
            .Series(0).IsValueShownAsLabel = True
        End With
    End Sub
    Private Sub Gerar_Apuracao_Periodo()
        Me.lbl_quantidade_pessoas.Text = "0"

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Bounds here use yyyy/MM/dd, unlike the dash form in the other queries, and
        ' data_fechamento is compared directly rather than through str_to_date.
        TB.Open("Select * from caixa_af where data_fechamento >= '" & Format(Me.dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_fechamento <= '" & Format(Me.dt_data_final.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim vDinheiro As Double
        Dim vCheque As Double
        Dim vDebito As Double
        Dim vCredito As Double
        Dim vTicket As Double
        Dim vFiado As Double
        Dim vSangria As Double
        Dim vEntrada As Double
        Dim vServicos As Double
        Dim vAPPD As Double
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' vContagem is reset only when rows exist, so an empty period leaves whatever count an
            ' earlier run stored.
            vContagem = 0

            While TB.EOF = False
                ' Once reached, this holds for the rest of the routine, so a field that cannot be
                ' added skips only its own line while the other sums for that row still run.
                On Error Resume Next
                vDinheiro += TB.Fields("valor_dinheiro").Value
                vCheque += TB.Fields("valor_cheque").Value
                vDebito += TB.Fields("valor_cartao_debito").Value
                vCredito += TB.Fields("valor_cartao_credito").Value
                vTicket += TB.Fields("valor_ticket").Value
                vSangria += TB.Fields("valor_sangria").Value
                vEntrada += TB.Fields("valor_entrada").Value
                vServicos += TB.Fields("valor_garcom").Value
                vFiado += TB.Fields("valor_fiado").Value
                vAPPD += TB.Fields("valor_app_delivery").Value

                ' The number of people is built up in the label text with the same parse-and-add
                ' pattern as the quantity label.
                Me.lbl_quantidade_pessoas.Text = CDbl(Me.lbl_quantidade_pessoas.Text) + TB.Fields("qtde_pessoa").Value
                vContagem += 1
                TB.MoveNext()
            End While
        End If

        ' Sangria, entrada and servicos are left off the pie; they appear only in their labels
        ' below.
        Dim Valor() As Integer = {vDinheiro, vCheque, vDebito, vCredito, vTicket, vFiado, vAPPD}
        Dim Descricao() As String = {"Dinheiro", "PIX", "Cartão Débito", "Cartão Crédito", "Ticket", "Fiado", "APP Delivery"}

        With Me.Cht_Ap_Periodo
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Pie
            .ChartAreas(0).Area3DStyle.Enable3D = True
            .ChartAreas(0).Area3DStyle.Inclination = 20
            .ChartAreas(0).Area3DStyle.Rotation = 50
            .ChartAreas(0).Area3DStyle.Perspective = 10
            .ChartAreas(0).Area3DStyle.LightStyle = DataVisualization.Charting.LightStyle.Realistic
            .Palette = DataVisualization.Charting.ChartColorPalette.BrightPastel
            .Series(0).Points.DataBindXY(Descricao, Valor)
            .Series(0).IsValueShownAsLabel = True
        End With

        ' Labels show the unrounded Double totals, so they can differ from the whole-number pie
        ' labels by a fraction.
        lbl_valor_dinheiro.Text = Format(vDinheiro, "#0.00")
        lbl_valor_cheque.Text = Format(vCheque, "#0.00")
        lbl_valor_debito.Text = Format(vDebito, "#0.00")
        lbl_valor_credito.Text = Format(vCredito, "#0.00")
        lbl_valor_ticket.Text = Format(vTicket, "#0.00")
        lbl_valor_fiado.Text = Format(vFiado, "#0.00")
        lbl_valor_sangria.Text = Format(vSangria, "#0.00")
        lbl_valor_entrada.Text = Format(vEntrada, "#0.00")
        lbl_valor_servicos.Text = Format(vServicos, "#0.00")
        lbl_valor_appd.Text = Format(vAPPD, "#0.00")
        ' The total adds entrada but not sangria or servicos: dinheiro 100, entrada 20, sangria 30
        ' and servicos 10 give 120.00.
        lbl_total.Text = Format(vDinheiro + vCheque + vDebito + vCredito + vTicket + vFiado + vEntrada + vAPPD, "#0.00")
    End Sub

End Class
