' Draws the two receipts this form prints on a narrow slip: a bill for a comanda or table, and a
' cancellation notice for a table. The bill handler reads the unpaid rows of comanda_b_temp
' through the form's shared ADO connection Conexao and the recordset fields TB, TBPESQ, TBPESQ1
' and TBPESQ2. It also looks up the waiter, the company name and the table details, and takes the
' money totals straight from the form's text boxes. Shared switch fields such as
' vAgrupar_Produto_Fechamento_Conta, vImp_Obs_Prod_Conta, vChavePix and vImprimir_Divisao_Conta
' decide which sections appear. The cancellation handler runs no item query and prints whatever
' rows the dbg_itens grid holds. Both handlers place text using a running vertical position vY and
' put everything on one page.
Imports System.ComponentModel.Design.ObjectSelectorEditor
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates
Imports ADODB
Imports MySql.Data.MySqlClient
Imports Spire.Doc.Fields

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the bill page. Nothing is drawn unless at least one unpaid row matches, and TB is
    ''' closed whichever way the method ends.
    ''' </summary>
    Private Sub ImpConta_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpConta.PrintPage
        ' Called before any drawing happens, while the subtotal, service fee, partial payment,
        ' discount and remaining-amount boxes are read later as text.
        Calcular_Soma()

        Dim vFonteCabecalho As New Font("Arial", 12, FontStyle.Bold)
        Dim vFonte As New Font("Arial", 12, FontStyle.Bold)
        Dim vFonteItens As New Font("Arial", 8, FontStyle.Regular)
        Dim vFonte2 As New Font("Arial", 8, FontStyle.Bold)


        Dim vMargemLeft As Single = e.MarginBounds.Left
        Dim vMargemRight As Single = e.MarginBounds.Right
        Dim vY As Integer = 20

        ' Doubles backslashes and single quotes so the typed text can be placed inside the
        ' single-quoted string literals of the queries below.
        Dim vComanda As String = Replace(Replace(txt_comanda.Text, "\", "\\"), "'", "''")
        Dim vComanda1 As String = Replace(Replace(txt_comanda1.Text, "\", "\\"), "'", "''")

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient

        ' With only the first box filled, the rows are matched by id_referencia alone. In every
        ' other case, including both boxes empty, the second box must also match id_mesa.
        If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then
            If vAgrupar_Produto_Fechamento_Conta = "Nao" Then
                TB.Open("select * from comanda_b_temp where id_referencia = '" & vComanda & "' and pago = 'Nao'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Else
                ' Ordering by id_produto is what the grouped listing below relies on, because it
                ' merges only consecutive rows with the same product.
                TB.Open("select * from comanda_b_temp where id_referencia = '" & vComanda & "' and pago = 'Nao' order by id_produto", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
        Else
            If vAgrupar_Produto_Fechamento_Conta = "Nao" Then
                TB.Open("select * from comanda_b_temp where id_referencia = '" & vComanda & "' and id_mesa = '" & vComanda1 & "' and pago = 'Nao'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Else
                TB.Open("select * from comanda_b_temp where id_referencia = '" & vComanda & "' and id_mesa = '" & vComanda1 & "' and pago = 'Nao' order by id_produto", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
        End If

        ' When no unpaid row matches, the page comes out blank.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            TBPESQ = New Recordset
            TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
            ' The waiter is taken from the first item's id_usuario. If no user matches,
            ' vGarcomDaMesa keeps whatever value it held before.
            TBPESQ.Open("Select * from usuario where id_usuario = '" & TB.Fields("id_usuario").Value & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                vGarcomDaMesa = TBPESQ.Fields("nome").Value
            End If
            TBPESQ.Close()

            vPesquisa = TB.Fields("id_interno").Value

            'Imprimir retangulo Cabeçalho'
            Dim vMX As Single = 0.0
            Dim vMy As Single = 0.0
            Dim vLarguraR As Single = 280.0
            Dim vAlturaR As Single = 78.0
            ' The header frame is 280 by 78 units at the page origin. The company name, comanda,
            ' reference, date and waiter lines are drawn inside or just below it at fixed offsets.
            Dim NewRect As New RectangleF(vMX, vMy, vLarguraR, vAlturaR)
            Dim myPen As Pen = New Pen(Drawing.Color.Black)
            e.Graphics.DrawRectangle(myPen, vMX, vMy, vLarguraR, vAlturaR)

            'Imprimir Razao Social Empresa'
            TBPESQ = New Recordset
            TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
            TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                e.Graphics.DrawString(TBPESQ.Fields("nome_fantasia").Value, vFonteCabecalho, Brushes.Black, 0, 0, New StringFormat)
            End If
            TBPESQ.Close()

            e.Graphics.DrawString("COMANDA MESA/TELEFONE: ", vFonteItens, Brushes.Black, 0, 28, New StringFormat)
            e.Graphics.DrawString(txt_comanda.Text, vFonte, Brushes.Black, 175, 24, New StringFormat)
            e.Graphics.DrawString("REFERENCIA 2:          " & txt_comanda1.Text, vFonteItens, Brushes.Black, 0, 45, New StringFormat)

            e.Graphics.DrawString("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""), vFonteItens, Brushes.Black, 0, 62, New StringFormat)

            e.Graphics.DrawString("Garcom: " & vGarcomDaMesa, vFonteItens, Brushes.Black, 0, 82, New StringFormat)

            TBPESQ1 = New Recordset
            TBPESQ1.CursorLocation = CursorLocationEnum.adUseClient
            ' Looks up the table using the first box's text as id_mesa to find when the table was
            ' opened.
            TBPESQ1.Open("Select * from mesa where id_mesa = '" & vComanda & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TBPESQ1.RecordCount > 0 Then
                TBPESQ1.MoveFirst()
                ' From here to the end of the procedure, any runtime error skips to the next
                ' statement instead of stopping the print.
                On Error Resume Next
                Dim vHi As Date = Format(TBPESQ1.Fields("hora_mesa_inicial").Value, "HH:mm")
                Dim vHf As Date = lbl_hora.Text
                ' Both values become times of day on the same date, so crossing midnight gives a
                ' negative count. For example, an opening at 23:30 and a current time of 00:15
                ' give -1395, and adding 1440 gives 45 minutes.
                Dim vMinutos As Long = DateDiff(DateInterval.Minute, vHi, vHf)
                If vMinutos < 0 Then vMinutos = vMinutos + 1440

                e.Graphics.DrawString("Tempo de permanencia: " & vMinutos & " Minutos", vFonteItens, Brushes.Black, 0, 102, New StringFormat)
            End If
            TBPESQ1.Close()

            e.Graphics.DrawString("", vFonteCabecalho, Brushes.Black, 0, 122, New StringFormat)

            e.Graphics.DrawString("Qtde", vFonteItens, Brushes.Black, 0, 147, New StringFormat)
            e.Graphics.DrawString("Produto", vFonteItens, Brushes.Black, 30, 147, New StringFormat)
            e.Graphics.DrawString("Vlr.Unit", vFonteItens, Brushes.Black, 175, 147, New StringFormat)
            e.Graphics.DrawString("Total", vFonteItens, Brushes.Black, 220, 147, New StringFormat)

            ' The item rows start at 169, just under the column headers drawn at 147. Each item
            ' line advances vY by 15.
            vY = 169
            If vAgrupar_Produto_Fechamento_Conta = "Nao" Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    ' The quantity is right-aligned to 4 characters and the description is cut to
                    ' its first 20 characters, so the columns at x 30, 175 and 220 stay apart.
                    e.Graphics.DrawString(TB.Fields("quantidade").Value.ToString.PadLeft(4, " "), vFonteItens, Brushes.Black, 0, vY, New StringFormat)
                    e.Graphics.DrawString(Mid(TB.Fields("descricao_produto").Value, 1, 20).PadRight(20, " "), vFonteItens, Brushes.Black, 30, vY, New StringFormat)
                    e.Graphics.DrawString(Format(TB.Fields("valor_unitario").Value, "##0.00"), vFonteItens, Brushes.Black, 175, vY, New StringFormat)
                    e.Graphics.DrawString(Format(TB.Fields("valor_total").Value, "##0.00"), vFonteItens, Brushes.Black, 220, vY, New StringFormat)
                    vY = vY + 15
                    ' When item notes are enabled, each note takes its own line with 22 units of
                    ' extra space.
                    If vImp_Obs_Prod_Conta = "Sim" Then
                        e.Graphics.DrawString(TB.Fields("observacao").Value, vFonteItens, Brushes.Black, 0, vY, New StringFormat)
                        vY = vY + 22
                    End If

                    TB.MoveNext()
                Loop
            Else
                TB.MoveFirst()

                ' These shared accumulators are cleared here because each group of the same
                ' product adds into them until a change of product prints the group.
                vSoma_Quantidade = 0
                vSoma_Valor = 0

                Do While TB.EOF = False

                    Dim vPrimeiro_Codigo As String = TB.Fields("id_produto").Value
                    Dim vPrimeiro_Descricao As String = TB.Fields("descricao_produto").Value
                    ' The group total and quantity are summed across rows. The unit price is
                    ' overwritten on every row, so the printed price is the one from the group's
                    ' last row.
                    vSoma_Valor = vSoma_Valor + TB.Fields("valor_total").Value
                    vSoma_Quantidade = vSoma_Quantidade + TB.Fields("quantidade").Value

                    Dim vPrimeiro_Valor_Unitario As Double
                    vPrimeiro_Valor_Unitario = TB.Fields("valor_unitario").Value
                    Dim vSegundo_Codigo As String

                    ' Advancing first lets the loop peek at the next product id and print the
                    ' current group before the next one starts adding.
                    TB.MoveNext()

                    On Error Resume Next
                    ' Past the last row this read fails and is skipped, but the TB.EOF test below
                    ' still prints the final group. For example, rows A (1, 5.00), A (2, 10.00)
                    ' and B (1, 3.00) print "3 A 5.00 15.00" when B is reached, then "1 B 3.00
                    ' 3.00" at the end.
                    vSegundo_Codigo = TB.Fields("id_produto").Value


                    If vPrimeiro_Codigo <> vSegundo_Codigo Or TB.EOF = True Then

                        If vPrimeiro_Descricao <> "" Then

                            e.Graphics.DrawString(vSoma_Quantidade.ToString.PadLeft(4, " "), vFonteItens, Brushes.Black, 0, vY, New StringFormat)
                            e.Graphics.DrawString(Mid(vPrimeiro_Descricao, 1, 20).PadRight(20, " "), vFonteItens, Brushes.Black, 30, vY, New StringFormat)
                            e.Graphics.DrawString(Format(vPrimeiro_Valor_Unitario, "##0.00"), vFonteItens, Brushes.Black, 175, vY, New StringFormat)
                            e.Graphics.DrawString(Format(vSoma_Valor, "##0.00"), vFonteItens, Brushes.Black, 220, vY, New StringFormat)
                            vSoma_Valor = 0
                            vSoma_Quantidade = 0
                            vPrimeiro_Valor_Unitario = 0
                            vPrimeiro_Descricao = ""
                            vY = vY + 15
                        End If

                    End If

                Loop
            End If

            e.Graphics.DrawString("", vFonteItens, Brushes.Black, 0, vY, New StringFormat)
            vY = vY + 20
            ' The totals block copies the already formatted text of the form's boxes into the
            ' right-hand column at x 220.
            e.Graphics.DrawString("Subtotal....................................................", vFonteItens, Brushes.Black, 0, vY, New StringFormat)
            e.Graphics.DrawString(txt_valor_sub_total.Text, vFonteItens, Brushes.Black, 220, vY, New StringFormat)
            vY = vY + 15
            e.Graphics.DrawString("Taxa de servico (+).................................", vFonteItens, Brushes.Black, 0, vY, New StringFormat)
            e.Graphics.DrawString(txt_valor_garcom.Text, vFonteItens, Brushes.Black, 220, vY, New StringFormat)

            vY = vY + 15
            e.Graphics.DrawString("Valor Pagamento Parcial (-)...................", vFonteItens, Brushes.Black, 0, vY, New StringFormat)
            e.Graphics.DrawString(txt_valor_pagamento_parcial.Text, vFonteItens, Brushes.Black, 220, vY, New StringFormat)
            vY = vY + 15
            e.Graphics.DrawString("Valor Desconto (-)...................................", vFonteItens, Brushes.Black, 0, vY, New StringFormat)
            e.Graphics.DrawString(txt_valor_desconto.Text, vFonteItens, Brushes.Black, 220, vY, New StringFormat)


            vY = vY + 20
            e.Graphics.DrawString("Total", vFonteCabecalho, Brushes.Black, 0, vY, New StringFormat)
            ' The final total uses the larger header font and is 20 units below the discount line.
            e.Graphics.DrawString(txt_valor_falta.Text, vFonteCabecalho, Brushes.Black, 220, vY, New StringFormat)

            vY = vY + 40


            If vChavePix <> "" Then
                e.Graphics.DrawString("CHAVE PIX: " & vChavePix, vFonte2, Brushes.Black, 0, vY, New StringFormat)
                vY = vY + 20
                Dim Y = vY
                Dim X = 75
                ' The QR image is loaded from a fixed file on every print and disposed right after
                ' drawing so the file is not held open.
                Dim vImagemPix As Image = Image.FromFile("c:\midalin\qrpix.jpg")
                e.Graphics.DrawImage(vImagemPix, X, Y)
                vImagemPix.Dispose()

                Y = 240
                X = 300
                ' Reserves 150 units below the key line for the image drawn at x 75. X and Y are
                ' not used after this.
                vY = vY + 150
            End If


            If vImprimir_Divisao_Conta = "Sim" Then
                e.Graphics.DrawString("DIVISAO DA CONTA", vFonteItens, Brushes.Black, 0, vY, New StringFormat)
                vY = vY + 20

                ' Splits the remaining amount among 2 to 7 people, padding each share to 6
                ' characters. For example, 84.00 gives 42.00, 28.00 and 21.00 on this line and
                ' 16.80, 14.00 and 12.00 on the next.
                Dim vDivisao_Imp_2 = "2P = " & Format(CDbl(txt_valor_falta.Text) / 2, "0.00").PadLeft(6, " ") & " 3P = " & Format(CDbl(txt_valor_falta.Text) / 3, "0.00").PadLeft(6, " ") & " 4P = " & Format(CDbl(txt_valor_falta.Text) / 4, "0.00").PadLeft(6, " ")
                Dim vDivisao_Imp_3 = "5P = " & Format(CDbl(txt_valor_falta.Text) / 5, "0.00").PadLeft(6, " ") & " 6P = " & Format(CDbl(txt_valor_falta.Text) / 6, "0.00").PadLeft(6, " ") & " 7P = " & Format(CDbl(txt_valor_falta.Text) / 7, "0.00").PadLeft(6, " ")

                e.Graphics.DrawString(vDivisao_Imp_2, vFonteItens, Brushes.Black, 0, vY, New StringFormat)
                vY = vY + 20
                e.Graphics.DrawString(vDivisao_Imp_3, vFonteItens, Brushes.Black, 0, vY, New StringFormat)
                vY = vY + 20
            End If


            TBPESQ2 = New Recordset
            TBPESQ2.CursorLocation = CursorLocationEnum.adUseClient
            ' Queries the table record again by the same id to print the pickup customer's name,
            ' if one is stored.
            TBPESQ2.Open("Select * from mesa where id_mesa = '" & vComanda & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TBPESQ2.RecordCount > 0 Then
                TBPESQ2.MoveFirst()
                If TBPESQ2.Fields("nome_cliente").Value <> "" Then
                    vY = vY + 20
                    e.Graphics.DrawString("Cliente Retira: " & TBPESQ2.Fields("nome_cliente").Value, vFonteCabecalho, Brushes.Black, 0, vY, New StringFormat)
                    vY = vY + 40
                End If
            End If
            TBPESQ2.Close()

            If vObservacao <> "" Then
                e.Graphics.DrawString(vObservacao, vFonteItens, Brushes.Black, 0, vY, New StringFormat)
                vY = vY + 20
            End If

            ' The configurable gap vSalto_Final_Impressao pushes the closing "Fim" mark further
            ' down the slip.
            vY = vY + vSalto_Final_Impressao
            e.Graphics.DrawString("Fim", vFonteItens, Brushes.Black, 0, vY, New StringFormat)
        End If

        TB.Close()

        ' The whole bill is one page, so any content below the printable area is not carried onto
        ' a second page.
        e.HasMorePages = False
    End Sub
    ''' <summary>
    ''' Prints the table cancellation slip using only the form's labels and the rows currently in
    ''' dbg_itens, with no query for items.
    ''' </summary>
    Private Sub ImpCancelMesa_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpCancelMesa.PrintPage
        Dim vFonteCabecalho As New Font("Arial", 12, FontStyle.Bold)
        Dim vFonte As New Font("Arial", 12, FontStyle.Bold)
        Dim vFonteItens As New Font("Arial", 8, FontStyle.Regular)
        Dim vMargemLeft As Single = e.MarginBounds.Left
        Dim vMargemRight As Single = e.MarginBounds.Right
        Dim vY As Integer = 20

        'Imprimir retangulo Cabeçalho'
        Dim vMX As Single = 0.0
        Dim vMy As Single = 0.0
        Dim vLarguraR As Single = 280.0
        ' This frame is 82 units tall, 4 more than the bill's, to enclose the cashier-number line
        ' drawn at 88.
        Dim vAlturaR As Single = 82.0
        Dim NewRect As New RectangleF(vMX, vMy, vLarguraR, vAlturaR)
        Dim myPen As Pen = New Pen(Drawing.Color.Black)
        e.Graphics.DrawRectangle(myPen, vMX, vMy, vLarguraR, vAlturaR)

        'Imprimir Razao Social Empresa'
        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("nome_fantasia").Value, vFonteCabecalho, Brushes.Black, 0, 0, New StringFormat)
        End If
        TBPESQ.Close()

        e.Graphics.DrawString("CANCELAMENTO DE MESA ", vFonte, Brushes.Black, 0, 24, New StringFormat)
        e.Graphics.DrawString("MESA " & txt_comanda.Text, vFonte, Brushes.Black, 0, 48, New StringFormat)

        e.Graphics.DrawString("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""), vFonteItens, Brushes.Black, 0, 68, New StringFormat)
        e.Graphics.DrawString("Nr Caixa: " & lbl_prox_caixa.Text, vFonteItens, Brushes.Black, 0, 88, New StringFormat)
        e.Graphics.DrawString("", vFonteCabecalho, Brushes.Black, 0, 128, New StringFormat)

        ' The column headers sit at 124 and the first item at 154, leaving a 30-unit gap.
        e.Graphics.DrawString("Qtde", vFonteItens, Brushes.Black, 0, 124, New StringFormat)
        e.Graphics.DrawString("Produto", vFonteItens, Brushes.Black, 30, 124, New StringFormat)

        vY = 154
        Dim vCont As Integer
        For vCont = 0 To dbg_itens.RowCount - 1
            ' Only grid rows with a non-empty product cell are printed. Column 0 is shown as the
            ' quantity and column 1 as the product, 25 units apart vertically.
            If dbg_itens.Rows(vCont).Cells(1).Value <> "" Then
                e.Graphics.DrawString(dbg_itens.Rows(vCont).Cells(0).Value, vFonteItens, Brushes.Black, 0, vY, New StringFormat)
                e.Graphics.DrawString(dbg_itens.Rows(vCont).Cells(1).Value, vFonteItens, Brushes.Black, 30, vY, New StringFormat)
                vY = vY + 25

            End If
        Next

        ' Adds one extra 25-unit gap after the last item before "Fim".
        vY = vY + 25
        e.Graphics.DrawString("Fim", vFonteItens, Brushes.Black, 0, vY, New StringFormat)

        e.HasMorePages = False
    End Sub
End Class
