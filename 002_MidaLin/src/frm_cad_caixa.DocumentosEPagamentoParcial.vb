' Prints the partial-payment receipt for the cash register form, in a standard layout and in a
' 58mm narrow layout. Each handler reads the business name from the empresa table and draws a
' header, then the date and time from the form's labels. It then draws one line for each payment
' method whose text box holds a positive amount, and ends with PAGO and Fim. Both handlers share
' the same vertical layout, read the same text boxes and overwrite the shared TBPESQ recordset
' variable. A document is selected by calling Print on the matching PrintDocument field.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports ADODB
Imports WELDERIO
Imports GALNEVO
Imports System.Management
Imports System.Data.Sql
Imports System.Drawing
Imports System.Windows
Imports System.Drawing.Imaging
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Newtonsoft.Json.Linq
Imports Spire.Pdf
Imports System.Net.WebRequestMethods
Imports Spire.Pdf.Exporting.XPS.Schema
Imports Spire.Pdf.General.Find
Imports Spire.Pdf.Exporting.Text
Imports System.Web.UI.WebControls
Imports System.Web.Script.Serialization

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers bind to each document's PrintPage through Handles clauses. Most
    ''' documents come in a regular and a 58mm pair so the caller can choose a layout by printer
    ''' width. Only the ImpBaixaParcial pair has handlers in this part of the class.
    ''' </summary>
    Private WithEvents ImpSangria58mm As PrintDocument
    Private WithEvents ImpFiado As PrintDocument
    Private WithEvents ImpFiado58mm As PrintDocument
    Private WithEvents impExcItem As PrintDocument
    Private WithEvents impExcItem58mm As PrintDocument
    Private WithEvents ImpLiberacaoComanda As PrintDocument
    Private WithEvents ImpLiberacaoComanda58mm As PrintDocument
    Private WithEvents ImpInicio As PrintDocument
    Private WithEvents ImpInicio58mm As PrintDocument
    Private WithEvents ImpFichaConsumo As PrintDocument
    Private WithEvents ImpFichaConsumo58mm As PrintDocument
    Private WithEvents ImpBaixaParcial As PrintDocument
    Private WithEvents ImpBaixaParcial58mm As PrintDocument
    Private WithEvents ImpComoFoiRecebido As PrintDocument
    Private WithEvents ImpComoFoiRecebido58mm As PrintDocument
    Private WithEvents ImpContaViaCliente As PrintDocument
    Private WithEvents ImpContaViaCliente58mm As PrintDocument
    Private WithEvents ImpConta As PrintDocument
    Private WithEvents ImpConta58mm As PrintDocument
    Private WithEvents ImpCancelMesa As PrintDocument
    Private WithEvents ImpFechamentoDeCaixa As PrintDocument
    Private WithEvents CancelamentoNacozinha As PrintDocument



    ''' <summary>
    ''' Draws the whole receipt on a single page at fixed positions measured from the top-left of
    ''' the page, not from MarginBounds. The value column is at x=150 and the header lines are at
    ''' y=0, 25, 50 and 65.
    ''' </summary>
    Private Sub ImpBaixaParcial_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpBaixaParcial.PrintPage

        Dim Fonte As New System.Drawing.Font("Arial", 12, FontStyle.Bold)
        Dim Fonte2 As New System.Drawing.Font("Arial", 8, FontStyle.Regular)

        ' Set the left margin.
        Dim Margem As Single = e.MarginBounds.Left

        ' Reuses the shared TBPESQ variable, so any recordset it held before this handler ran is
        ' replaced and then closed below.
        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

        ' With no empresa row the name line is skipped and the rest of the receipt still prints.
        ' With several rows, only the first one's nome_fantasia is used.
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ("nome_fantasia").Value, Fonte, Brushes.Black, 0, 0, New System.Drawing.StringFormat)
        End If
        TBPESQ.Close()


        ' Header rows sit 25 units apart, leaving room for the 12pt bold business name at y=0.
        e.Graphics.DrawString("PAGAMENTO PARCIAL", Fonte2, Brushes.Black, 0, 25, New System.Drawing.StringFormat)

        e.Graphics.DrawString("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""), Fonte2, Brushes.Black, 0, 50, New System.Drawing.StringFormat)

        e.Graphics.DrawString("", Fonte2, Brushes.Black, 0, 60, New System.Drawing.StringFormat)
        e.Graphics.DrawString("Forma Pagamento", Fonte2, Brushes.Black, 0, 65, New System.Drawing.StringFormat)
        e.Graphics.DrawString("Valor", Fonte2, Brushes.Black, 150, 65, New System.Drawing.StringFormat)


        ' Running y position for the payment lines. Each printed method advances it, so methods
        ' with zero amounts leave no blank rows.
        Dim ePosicao As Integer = 85

        ' The comparison converts the text box's text to a number, so each of these boxes must
        ' hold numeric text when printing starts. Zero or negative amounts are not printed.
        If txt_valor_dinheiro.Text > 0 Then
            e.Graphics.DrawString("Dinheiro", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_dinheiro.Text, Fonte2, Brushes.Black, 150, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        If txt_valor_cheque.Text > 0 Then
            e.Graphics.DrawString("Cheque", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_cheque.Text, Fonte2, Brushes.Black, 150, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        If txt_valor_cartao_debito.Text > 0 Then
            e.Graphics.DrawString("Cartão Débito", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_cartao_debito.Text, Fonte2, Brushes.Black, 150, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        If txt_valor_cartao_credito.Text > 0 Then
            e.Graphics.DrawString("Cartão Crédito", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_cartao_credito.Text, Fonte2, Brushes.Black, 150, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        If txt_valor_ticket.Text > 0 Then
            e.Graphics.DrawString("Ticket", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_ticket.Text, Fonte2, Brushes.Black, 150, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        If txt_valor_app_delivery.Text > 0 Then
            e.Graphics.DrawString("APP Delivery", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_app_delivery.Text, Fonte2, Brushes.Black, 150, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        ' Assina advances by 50 instead of 25, giving an extra gap before PAGO. With only Dinheiro
        ' 10 and Assina 5 filled, Dinheiro prints at 85, Assina at 110, PAGO at 160 and Fim at
        ' 185.
        If txt_valor_assina.Text > 0 Then
            e.Graphics.DrawString("Assina", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_assina.Text, Fonte2, Brushes.Black, 150, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 50
        End If

        ' PAGO is drawn at the position left by the last printed method. When Assina is zero it
        ' follows that line with the normal 25 step. For example, with only Dinheiro filled,
        ' Dinheiro prints at 85, PAGO at 110 and Fim at 135.
        e.Graphics.DrawString("PAGO", Fonte, Brushes.Black, 95, ePosicao, New System.Drawing.StringFormat)

        ePosicao = ePosicao + 25
        e.Graphics.DrawString("Fim", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
        ' Fonts are created on every PrintPage call, so they are disposed here once all drawing is
        ' done.
        Fonte.Dispose()
        Fonte2.Dispose()

        '' não tem mesma pagina
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Same receipt as ImpBaixaParcial_PrintPage, narrowed for 58mm paper. The y positions and
    ''' steps are identical, while the value column moves from x=150 to 109 and PAGO moves from x=95
    ''' to 69.
    ''' </summary>
    Private Sub ImpBaixaParcial58mm_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpBaixaParcial58mm.PrintPage

        ' Smaller title font (10.875 instead of 12) so the business name fits the narrow roll. The
        ' body font is slightly larger at 8.7 instead of 8.
        Dim Fonte As New System.Drawing.Font("Arial", 10.875, FontStyle.Bold)
        Dim Fonte2 As New System.Drawing.Font("Arial", 8.7, FontStyle.Regular)

        ' Set the left margin.
        Dim Margem As Single = e.MarginBounds.Left

        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ("nome_fantasia").Value, Fonte, Brushes.Black, 0, 0, New System.Drawing.StringFormat)
        End If
        TBPESQ.Close()


        e.Graphics.DrawString("PAGAMENTO PARCIAL", Fonte2, Brushes.Black, 0, 25, New System.Drawing.StringFormat)

        e.Graphics.DrawString("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""), Fonte2, Brushes.Black, 0, 50, New System.Drawing.StringFormat)

        e.Graphics.DrawString("", Fonte2, Brushes.Black, 0, 60, New System.Drawing.StringFormat)
        e.Graphics.DrawString("Forma Pagamento", Fonte2, Brushes.Black, 0, 65, New System.Drawing.StringFormat)
        ' The x=109 value column must match the DrawString calls for each payment method below.
        ' Otherwise values would not line up under this heading.
        e.Graphics.DrawString("Valor", Fonte2, Brushes.Black, 109, 65, New System.Drawing.StringFormat)

        Dim ePosicao As Integer = 85

        If txt_valor_dinheiro.Text > 0 Then
            e.Graphics.DrawString("Dinheiro", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_dinheiro.Text, Fonte2, Brushes.Black, 109, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        If txt_valor_cheque.Text > 0 Then
            e.Graphics.DrawString("Cheque", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_cheque.Text, Fonte2, Brushes.Black, 109, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        If txt_valor_cartao_debito.Text > 0 Then
            e.Graphics.DrawString("Cartão Débito", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_cartao_debito.Text, Fonte2, Brushes.Black, 109, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        If txt_valor_cartao_credito.Text > 0 Then
            e.Graphics.DrawString("Cartão Crédito", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_cartao_credito.Text, Fonte2, Brushes.Black, 109, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        If txt_valor_ticket.Text > 0 Then
            e.Graphics.DrawString("Ticket", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_ticket.Text, Fonte2, Brushes.Black, 109, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        If txt_valor_app_delivery.Text > 0 Then
            e.Graphics.DrawString("APP Delivery", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_app_delivery.Text, Fonte2, Brushes.Black, 109, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 25
        End If


        ' As in the wide layout, Assina is followed by a 50-unit step before PAGO instead of 25.
        If txt_valor_assina.Text > 0 Then
            e.Graphics.DrawString("Assina", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
            e.Graphics.DrawString(txt_valor_assina.Text, Fonte2, Brushes.Black, 109, ePosicao, New System.Drawing.StringFormat)
            ePosicao = ePosicao + 50
        End If

        ' With only Cheque filled, Cheque prints at y=85, then PAGO at 110 and Fim at 135.
        e.Graphics.DrawString("PAGO", Fonte, Brushes.Black, 69, ePosicao, New System.Drawing.StringFormat)

        ePosicao = ePosicao + 25
        ' The handler sets HasMorePages to False, so PrintPage runs once per print job. Content
        ' below the page bottom is cut off instead of moving to a second page.
        e.Graphics.DrawString("Fim", Fonte2, Brushes.Black, 0, ePosicao, New System.Drawing.StringFormat)
        Fonte.Dispose()
        Fonte2.Dispose()

        '' não tem mesma pagina
        e.HasMorePages = False

    End Sub


End Class
