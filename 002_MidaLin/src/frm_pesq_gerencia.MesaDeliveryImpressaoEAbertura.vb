' Builds a management summary for a chosen date range, shows it in labels and charts, and prints
' it as one text page. On load the form reads a company setting from empresa and then runs a fixed
' sequence of Gerar_ routines that fill the labels and charts. The routine here reads comanda_a
' rows in the range, splits them into table and delivery by the length of id_referencia, and feeds
' the counts and totals into two 3D pie charts and the ticket labels. The recordset TB is shared,
' and this routine closes it if it is still open before reusing it. Printing reads the labels and
' counters left by the last computation.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Devices
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports System.Drawing.Printing
Imports ADODB

Partial Public Class frm_pesq_gerencia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that assigning a new PrintDocument to it attaches ImpRel1_PrintPage
    ''' through its Handles clause.
    ''' </summary>
    Private WithEvents ImpRel1 As PrintDocument

    Private Sub Gerar_Rotina_Mesa()

        ' The print routine also reads these four accumulators, so they are reset here; without
        ' the reset a second run would add onto the previous figures.
        vQuantidade_Mesa = 0
        vQuantidade_Delivery = 0
        vValor_Mesa = 0
        vValor_Delivery = 0

        ' Load leaves TB open after reading empresa, so it is closed first to let the same
        ' variable be reopened with this query.
        If TB IsNot Nothing AndAlso TB.State = ObjectStateEnum.adStateOpen Then TB.Close()
        TB = CreateObject("Adodb.Recordset")
        TB.CursorLocation = CursorLocationEnum.adUseClient

        Dim cmd As ADODB.Command = CreateObject("Adodb.Command")
        cmd.ActiveConnection = Conexao
        ' The two ? markers are filled by position from the parameters appended below: the start
        ' date first, then the end date.
        cmd.CommandText = "Select * from comanda_a where " _
                & "data_emissao >= ? and " _
                & "data_emissao <= ?"
        ' Dates are sent as 10-character yyyy-MM-dd text with zero-padded month and day, so the
        ' range test on data_emissao depends on how the database compares that string.
        cmd.Parameters.Append(cmd.CreateParameter("data_inicial", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, Format(dt_data_inicial.Value, "yyyy-MM-dd")))
        cmd.Parameters.Append(cmd.CreateParameter("data_final", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, Format(dt_data_final.Value, "yyyy-MM-dd")))

        TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' When the range has no rows, the loop is skipped and every count and total stays zero.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                ' The reference length decides the channel. Exactly 4 characters counts as a table
                ' (e.g. 0012), and 5 or more counts as delivery (e.g. 12345). Shorter references
                ' such as 12 match neither branch and are left out of every total.
                If Len(TB.Fields("id_referencia").Value) = 4 Then

                    vQuantidade_Mesa = vQuantidade_Mesa + 1
                    ' Format returns text rounded to two decimals, and that text is assigned back,
                    ' so the running total is rounded after each addition.
                    vValor_Mesa = Format(vValor_Mesa + TB.Fields("valor").Value, "#0.00")

                Else

                    If Len(TB.Fields("id_referencia").Value) > 4 Then

                        vQuantidade_Delivery = vQuantidade_Delivery + 1
                        vValor_Delivery = Format(vValor_Delivery + TB.Fields("valor").Value, "#0.00")

                    End If

                End If

                ' Without this step the loop would never reach EOF.
                TB.MoveNext()

            Loop

        End If

        ' The billed value is the sum of both channels only, so rows dropped by the length test
        ' add nothing.
        lbl_valor_faturado.Text = Format(vValor_Mesa + vValor_Delivery, "#0.00")

        ' DataBindXY pairs labels and values by position, so both arrays must keep the order Mesa
        ' first, then Delivery.
        Dim values() = {vQuantidade_Mesa, vQuantidade_Delivery}
        Dim labels() = {"Mesa", "Delivery"}


        With CHA_Mesa_Delivery
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Pie
            .ChartAreas(0).Area3DStyle.Enable3D = True
            .ChartAreas(0).Area3DStyle.Inclination = 20
            .ChartAreas(0).Area3DStyle.Rotation = 50
            .ChartAreas(0).Area3DStyle.Perspective = 10
            .ChartAreas(0).Area3DStyle.LightStyle = LightStyle.Realistic
            .Palette = ChartColorPalette.BrightPastel
            .Series(0).Points.DataBindXY(labels, values)
            .Series(0).IsValueShownAsLabel = True
        End With

        ' This chart reuses the same labels, so the amounts must follow the same Mesa, Delivery
        ' order.
        Dim valor() = {vValor_Mesa, vValor_Delivery}

        With CHT_VALORES_MESA_DELIVERY
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Pie
            .ChartAreas(0).Area3DStyle.Enable3D = True
            .ChartAreas(0).Area3DStyle.Inclination = 20
            .ChartAreas(0).Area3DStyle.Rotation = 50
            .ChartAreas(0).Area3DStyle.Perspective = 10
            .ChartAreas(0).Area3DStyle.LightStyle = LightStyle.Realistic
            .Palette = ChartColorPalette.BrightPastel
            .Series(0).Points.DataBindXY(labels, valor)
            .Series(0).IsValueShownAsLabel = True
        End With

        ' The average ticket is the channel total divided by the channel count; for example,
        ' 150.00 over 6 tables gives 25.00.
        lbl_ticket_mesa.Text = Format(vValor_Mesa / vQuantidade_Mesa, "#0.00")
        lbl_ticket_delivery.Text = Format(vValor_Delivery / vQuantidade_Delivery, "#0.00")

        ' The attendance count is the sum of both channel counts, so rows excluded by the length
        ' test are not counted.
        lbl_quantidade_atendimento.Text = vQuantidade_Mesa + vQuantidade_Delivery
        lbl_quantidade_pessoas.Text = Format(vValor_Delivery + vValor_Mesa, "#0.00")

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' A new document is created on each click. Print raises PrintPage and sends the page to
        ' the printer set in the document's default settings.
        ImpRel1 = New PrintDocument()

        ImpRel1.Print()

    End Sub

    ''' <summary>
    ''' The page Button1 prints: the period and the figures the screen shows (totals, tables and
    ''' deliveries with their counts and average ticket, payment types).
    ''' </summary>
    Private Sub ImpRel1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpRel1.PrintPage
        Dim Fonte As New Font("Arial", 12, FontStyle.Bold)
        Dim Fonte1 As New Font("Courier New", 9, FontStyle.Regular)
        ' vLinha is the vertical position in page units. The first row starts at 25 to leave room
        ' for the bold title drawn at 0.
        Dim vLinha As Single = 25
        ' Linha closes over vLinha, so each call draws one row and moves the next row 16 units
        ' down; the calls must stay in the order they are printed.
        Dim Linha = Sub(vRotulo As String, vValor As String)
                        ' PadLeft right-aligns the value in a 12-character field, and the
                        ' fixed-width Courier New font keeps the columns lined up; for example,
                        ' 25.00 becomes seven spaces followed by 25.00.
                        e.Graphics.DrawString(vRotulo & vValor.PadLeft(12, " "), Fonte1, Brushes.Black, 0, vLinha, New StringFormat())
                        vLinha += 16
                    End Sub

        e.Graphics.DrawString("PESQUISA GERENCIAL", Fonte, Brushes.Black, 0, 0, New StringFormat())
        Linha("Período: " & Format(dt_data_inicial.Value, "dd/MM/yyyy") & " a " & Format(dt_data_final.Value, "dd/MM/yyyy"), "")
        Linha("---------------------------------------------", "")
        Linha("Valor FATURADO..................R$", lbl_valor_faturado.Text)
        Linha("Valor RECEBIDO..................R$", lbl_valor_recebido.Text)
        Linha("Valor das DESPESAS..............R$", lbl_valor_despesas.Text)
        Linha("Valor REALIZADO.................R$", lbl_valor_realizado.Text)
        Linha("Contas a RECEBER................R$", lbl_valor_receber.Text)
        Linha("Total do contas a pagar.........R$", lbl_valor_pagar.Text)
        Linha("---------------------------------------------", "")
        ' The numeric counter is passed where a String is expected and is converted implicitly.
        Linha("Atendimentos em mesa...............", vQuantidade_Mesa)
        Linha("Valor em mesa...................R$", Format(vValor_Mesa, "#0.00"))
        Linha("Ticket médio mesa...............R$", lbl_ticket_mesa.Text)
        Linha("Atendimentos em delivery...........", vQuantidade_Delivery)
        Linha("Valor em delivery...............R$", Format(vValor_Delivery, "#0.00"))
        Linha("Ticket médio delivery...........R$", lbl_ticket_delivery.Text)
        Linha("Quantidade de recebimentos.........", lbl_quantidade_atendimento.Text)
        Linha("Quantidade pessoas atendidas.......", lbl_quantidade_pessoas.Text)
        Linha("Quantidade de produtos vendidos....", lbl_quantidade_produtos_vendidos.Text)
        Linha("---------------------------------------------", "")
        Linha("FORMA DE PAGAMENTO", "")
        Linha("Dinheiro........................R$", lbl_valor_dinheiro.Text)
        Linha("PIX.............................R$", lbl_valor_cheque.Text)
        Linha("Débito..........................R$", lbl_valor_debito.Text)
        Linha("Crédito.........................R$", lbl_valor_credito.Text)
        Linha("Ticket..........................R$", lbl_valor_ticket.Text)
        Linha("Fiado...........................R$", lbl_valor_fiado.Text)
        Linha("APP Delivery....................R$", lbl_valor_appd.Text)
        Linha("Sangria.........................R$", lbl_valor_sangria.Text)
        Linha("Entrada.........................R$", lbl_valor_entrada.Text)
        Linha("Tx. Serviço.....................R$", lbl_valor_servicos.Text)
        Linha("Total...........................R$", lbl_total.Text)
        ' The whole report fits on one page, so no further PrintPage call follows.
        e.HasMorePages = False
    End Sub

    Private Sub frm_pesq_gerencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dt_data_inicial.Value = Now()
        dt_data_final.Value = Now()
        ' The printer list comes from a comma-separated file read from this fixed path.
        cmb_impressora_caixa.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\caixa.txt", ",")

        TB = CreateObject("Adodb.Recordset")
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic,
                LockTypeEnum.adLockOptimistic)
        ' If empresa has no rows, vMesaAcimaDe keeps whatever value it already had.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vMesaAcimaDe = TB.Fields("mesa_acima_de").Value
        End If

        ' The Gerar_ routines run in this order on every load. The lines that follow read labels
        ' that these calls fill.
        Gerar_Rotina_Mesa()
        Gerar_Apuracao_Periodo()
        Gerar_Contas_A_Pagar()
        Gerar_Turnos()
        Gerar_Qtde_Mesas()
        Gerar_Cupom_Emitido()
        Gerar_Quantidade_Produtos_Vendidos()
        Gerar_Valor_Receber()
        Gerar_Valor_Pagar()
        Gerar_Movimento_Despesa()
        Gerar_Valor_Recebido()
        Gerar_Estoque()

        dbg_pesquisa.EnableHeadersVisualStyles = False

        ' The header style is set for columns 0 to 9 by index, so the grid must have at least ten
        ' columns once the routines above have run.
        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(4).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(5).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(6).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(7).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(7).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(8).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(8).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.Columns(9).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(9).HeaderCell.Style.ForeColor = Color.White

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' The realized value is received minus expenses; for example, 1000.00 minus 250.00 gives
        ' 750.00. It is computed after the Gerar_ calls so that both labels hold numbers, and CDbl
        ' throws if either label is not numeric.
        lbl_valor_realizado.Text = Format(CDbl(lbl_valor_recebido.Text) - CDbl(lbl_valor_despesas.Text), "#0.00")

        ' Titles are added to the charts each time the form loads.
        CHA_Mesa_Delivery.Titles.Add("Mesa x Delivery - Quantidades de atendimento")
        CHT_VALORES_MESA_DELIVERY.Titles.Add("Mesa x Delivery - Valores Recebidos")
        Cht_Ap_Periodo.Titles.Add("Faturamento por condição de pagamento")
        cht_turno.Titles.Add("Movimento de recebimento por turno")
        cht_cupom.Titles.Add("Emissão de cupons")
        cht_por_hora.Titles.Add("Apuração de Pedidos por Hora")

    End Sub

    Private Sub Gerar_Contas_A_Pagar()

    End Sub

    Private Sub bt_pesquisar_horario_Click(sender As Object, e As EventArgs) Handles bt_pesquisar_horario.Click

        ' Only Gerar_Por_Hora runs on this click; none of the other Gerar_ routines called at load
        ' run here.
        Gerar_Por_Hora()

    End Sub

End Class
