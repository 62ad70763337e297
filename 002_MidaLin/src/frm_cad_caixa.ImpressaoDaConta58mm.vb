' Prints an open tab's bill on a narrow receipt, all inside one page handler. It loads the unpaid
' rows from comanda_b_temp for the reference in txt_comanda, and also by table when txt_comanda1
' is filled. It then looks up the waiter, company name and table start time, and draws a header,
' the item lines, totals copied from the form's text boxes, an optional split-bill block and a
' note. The handler reuses the shared recordsets TB, TBPESQ and TBPESQ1 and the running sums in
' mod_variavel, so whatever they held before is replaced. Items are listed row by row or merged
' per product, depending on vAgrupar_Produto_Fechamento_Conta.
Imports System.Math
Imports ADODB
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    Private Sub ImpConta58mm_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpConta58mm.PrintPage
        Calcular_Soma()
        Dim fonteTitulo As New Font("Arial", 10.875F, FontStyle.Bold)
        Dim fonteNegrito As New Font("Arial", 8.0F, FontStyle.Bold)
        Dim fonteNormal As New Font("Arial", 7.0F, FontStyle.Regular)
        Dim margemEsquerda As Single = e.MarginBounds.Left
        Dim margemDireita As Single = e.MarginBounds.Right
        ' Vertical drawing position in page units. It is reset to 169 below the column headings,
        ' and each line adds 15 or 20.
        Dim linha As Integer = 20
        ' Backslashes and single quotes are doubled so the typed text can sit inside single-quoted
        ' MySQL literals. For example, O'Neil becomes O''Neil.
        Dim comandaSql As String = Replace(Replace(txt_comanda.Text, "\", "\\"), "'", "''")
        Dim comanda1Sql As String = Replace(Replace(txt_comanda1.Text, "\", "\\"), "'", "''")

        mod_variavel.TB = New Recordset
        mod_variavel.TB.CursorLocation = CursorLocationEnum.adUseClient
        ' Only the first box filled means filtering by reference alone. Any other case, including
        ' both boxes empty, also filters id_mesa by the second box.
        If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then
            If mod_variavel.vAgrupar_Produto_Fechamento_Conta = "Nao" Then
                mod_variavel.TB.Open("select * from comanda_b_temp where id_referencia = '" & comandaSql & "' and pago = 'Nao'", mod_abrir_mysql.Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Else
                ' Sorting by id_produto is needed by the grouping loop below, which only merges
                ' rows that follow one another with the same product id.
                mod_variavel.TB.Open("select * from comanda_b_temp where id_referencia = '" & comandaSql & "' and pago = 'Nao' order by id_produto", mod_abrir_mysql.Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
        Else
            If mod_variavel.vAgrupar_Produto_Fechamento_Conta = "Nao" Then
                mod_variavel.TB.Open("select * from comanda_b_temp where id_referencia = '" & comandaSql & "' and id_mesa = '" & comanda1Sql & "' and pago = 'Nao'", mod_abrir_mysql.Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Else
                mod_variavel.TB.Open("select * from comanda_b_temp where id_referencia = '" & comandaSql & "' and id_mesa = '" & comanda1Sql & "' and pago = 'Nao' order by id_produto", mod_abrir_mysql.Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
        End If

        ' With no unpaid rows nothing is drawn, but TB is still closed and the page ends empty.
        If mod_variavel.TB.RecordCount > 0 Then
            mod_variavel.TB.MoveFirst()
            mod_variavel.TBPESQ = New Recordset
            mod_variavel.TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
            ' The waiter is taken from the id_usuario of the first row only. If no user matches,
            ' vGarcomDaMesa keeps its earlier value.
            mod_variavel.TBPESQ.Open("Select * from usuario where id_usuario = '" & mod_variavel.TB.Fields("id_usuario").Value & "'", mod_abrir_mysql.Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If mod_variavel.TBPESQ.RecordCount > 0 Then
                mod_variavel.TBPESQ.MoveFirst()
                mod_variavel.vGarcomDaMesa = CStr(mod_variavel.TBPESQ.Fields("nome").Value)
            End If
            mod_variavel.TBPESQ.Close()
            mod_variavel.vPesquisa = CStr(mod_variavel.TB.Fields("id_interno").Value)

            Dim retX As Single = 0.0F
            Dim retY As Single = 0.0F
            Dim retLargura As Single = 210.0F
            Dim retAltura As Single = 78.0F
            Dim retangulo As New RectangleF(retX, retY, retLargura, retAltura)
            Dim caneta As New Pen(Color.Black)
            ' The frame around the header is placed at the page origin, not at the margins, like
            ' every other coordinate in this method.
            e.Graphics.DrawRectangle(caneta, retX, retY, retLargura, retAltura)

            mod_variavel.TBPESQ = New Recordset
            mod_variavel.TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
            mod_variavel.TBPESQ.Open("Select * from empresa", mod_abrir_mysql.Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
            If mod_variavel.TBPESQ.RecordCount > 0 Then
                mod_variavel.TBPESQ.MoveFirst()
                e.Graphics.DrawString(CStr(mod_variavel.TBPESQ.Fields("nome_fantasia").Value), fonteTitulo, Brushes.Black, 0, 0, New StringFormat)
            End If
            mod_variavel.TBPESQ.Close()

            e.Graphics.DrawString("COM/MESA/TEL: ", fonteNegrito, Brushes.Black, 0, 24, New StringFormat)
            e.Graphics.DrawString(txt_comanda.Text, fonteNegrito, Brushes.Black, 127, 24, New StringFormat)
            e.Graphics.DrawString("REFERENCIA 2:          " & txt_comanda1.Text, fonteNegrito, Brushes.Black, 0, 45, New StringFormat)
            e.Graphics.DrawString("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""), fonteNegrito, Brushes.Black, 0, 62, New StringFormat)
            e.Graphics.DrawString("Garcom: " & mod_variavel.vGarcomDaMesa, fonteNegrito, Brushes.Black, 0, 82, New StringFormat)

            mod_variavel.TBPESQ1 = New Recordset
            mod_variavel.TBPESQ1.CursorLocation = CursorLocationEnum.adUseClient
            ' The table lookup uses the first box (the reference) as id_mesa, not txt_comanda1.
            mod_variavel.TBPESQ1.Open("Select * from mesa where id_mesa = '" & comandaSql & "'", mod_abrir_mysql.Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If mod_variavel.TBPESQ1.RecordCount > 0 Then
                mod_variavel.TBPESQ1.MoveFirst()
                ' Only the time of day is compared; an end before the start is taken as the next
                ' day. For example, a start of 21:40 and a current time of 22:15 give 35 minutes.
                Dim horaInicial As Date = CDate(Format(mod_variavel.TBPESQ1.Fields("hora_mesa_inicial").Value, "HH:mm"))
                ' lbl_hora must hold text CDate can parse as a time.
                Dim horaAtual As Date = CDate(lbl_hora.Text)
                If horaAtual < horaInicial Then horaAtual = horaAtual.AddDays(1)
                e.Graphics.DrawString("Tempo de permanencia: " & CStr(DateDiff(DateInterval.Minute, horaInicial, horaAtual)) & " Minutos", fonteNormal, Brushes.Black, 0, 102, New StringFormat)
            End If
            mod_variavel.TBPESQ1.Close()

            ' An empty string draws nothing; this only marks the gap before the column headings.
            e.Graphics.DrawString("", fonteTitulo, Brushes.Black, 0, 122, New StringFormat)
            e.Graphics.DrawString("Qtde", fonteNormal, Brushes.Black, 0, 147, New StringFormat)
            e.Graphics.DrawString("Produto", fonteNormal, Brushes.Black, 20, 147, New StringFormat)
            e.Graphics.DrawString("Unit", fonteNormal, Brushes.Black, 125, 147, New StringFormat)
            e.Graphics.DrawString("Total", fonteNormal, Brushes.Black, 155, 147, New StringFormat)
            linha = 169

            If mod_variavel.vAgrupar_Produto_Fechamento_Conta = "Nao" Then
                mod_variavel.TB.MoveFirst()
                While Not mod_variavel.TB.EOF
                    ' The quantity is left-padded to 4 characters, and the description is cut to
                    ' 17 characters and padded to 20.
                    e.Graphics.DrawString(mod_variavel.TB.Fields("quantidade").Value.ToString().PadLeft(4, " "c), fonteNormal, Brushes.Black, 0, linha, New StringFormat)
                    e.Graphics.DrawString(Mid(CStr(mod_variavel.TB.Fields("descricao_produto").Value), 1, 17).PadRight(20, " "c), fonteNormal, Brushes.Black, 20, linha, New StringFormat)
                    e.Graphics.DrawString(Format(mod_variavel.TB.Fields("valor_unitario").Value, "##0.00"), fonteNormal, Brushes.Black, 125, linha, New StringFormat)
                    e.Graphics.DrawString(Format(mod_variavel.TB.Fields("valor_total").Value, "##0.00"), fonteNormal, Brushes.Black, 155, linha, New StringFormat)
                    linha = linha + 15
                    mod_variavel.TB.MoveNext()
                End While
            Else
                ' The per-product sums are shared module fields, cleared here so that earlier
                ' values do not leak into the first group.
                mod_variavel.TB.MoveFirst()
                mod_variavel.vSoma_Quantidade = 0
                mod_variavel.vSoma_Valor = 0
                ' Each row is added to the sums before moving on. A line is printed once the next
                ' row's product differs or the end is reached. For example, rows A (qty 2, total
                ' 10.00), A (qty 1, total 5.00), B (qty 1, total 3.00) print A with qty 3 and
                ' total 15.00, then B with qty 1 and total 3.00.
                While Not mod_variavel.TB.EOF
                    Dim idProdutoAtual As String = CStr(mod_variavel.TB.Fields("id_produto").Value)
                    Dim descricaoProduto As String = CStr(mod_variavel.TB.Fields("descricao_produto").Value)
                    mod_variavel.vSoma_Valor = mod_variavel.vSoma_Valor + mod_variavel.TB.Fields("valor_total").Value
                    mod_variavel.vSoma_Quantidade = mod_variavel.vSoma_Quantidade + mod_variavel.TB.Fields("quantidade").Value
                    Dim idProdutoProximo As String
                    Dim valorUnitario As Double = CDbl(mod_variavel.TB.Fields("valor_unitario").Value)
                    mod_variavel.TB.MoveNext()
                    ' At EOF, reading Fields raises an error, which is skipped here so the EOF
                    ' test below still triggers the final line. The handler stays active for the
                    ' rest of the method, so later errors, such as a failed CDbl, are skipped too.
                    On Error Resume Next
                    idProdutoProximo = CStr(mod_variavel.TB.Fields("id_produto").Value)
                    If idProdutoAtual <> idProdutoProximo Or mod_variavel.TB.EOF Then
                        ' A group whose last description is empty prints nothing and keeps its
                        ' sums, so they are added into the next printed group.
                        If descricaoProduto <> "" Then
                            e.Graphics.DrawString(mod_variavel.vSoma_Quantidade.ToString().PadLeft(4, " "c), fonteNormal, Brushes.Black, 0, linha, New StringFormat)
                            e.Graphics.DrawString(Mid(descricaoProduto, 1, 20).PadRight(20, " "c), fonteNormal, Brushes.Black, 20, linha, New StringFormat)
                            ' The unit price shown is the one from the group's last row.
                            e.Graphics.DrawString(Format(valorUnitario, "##0.00"), fonteNormal, Brushes.Black, 125, linha, New StringFormat)
                            e.Graphics.DrawString(Format(mod_variavel.vSoma_Valor, "##0.00"), fonteNormal, Brushes.Black, 155, linha, New StringFormat)
                            mod_variavel.vSoma_Valor = 0
                            mod_variavel.vSoma_Quantidade = 0
                            valorUnitario = 0
                            descricaoProduto = ""
                            linha = linha + 15
                        End If
                    End If
                End While
            End If

            e.Graphics.DrawString("", fonteNormal, Brushes.Black, 0, linha, New StringFormat)
            linha = linha + 20
            e.Graphics.DrawString("Subtotal", fonteNormal, Brushes.Black, 0, linha, New StringFormat)
            ' Subtotal, service fee, partial payment, discount and total are copied from the
            ' form's text boxes as displayed, not recomputed from the rows.
            e.Graphics.DrawString(txt_valor_sub_total.Text, fonteNormal, Brushes.Black, 155, linha, New StringFormat)
            linha = linha + 15
            e.Graphics.DrawString("Taxa de servico (+)", fonteNormal, Brushes.Black, 0, linha, New StringFormat)
            e.Graphics.DrawString(txt_valor_garcom.Text, fonteNormal, Brushes.Black, 155, linha, New StringFormat)
            linha = linha + 15
            e.Graphics.DrawString("Valor Pagamento Parcial (-)", fonteNormal, Brushes.Black, 0, linha, New StringFormat)
            e.Graphics.DrawString(txt_valor_pagamento_parcial.Text, fonteNormal, Brushes.Black, 155, linha, New StringFormat)
            linha = linha + 15
            e.Graphics.DrawString("Valor Desconto (-)", fonteNormal, Brushes.Black, 0, linha, New StringFormat)
            e.Graphics.DrawString(txt_valor_desconto.Text, fonteNormal, Brushes.Black, 155, linha, New StringFormat)
            linha = linha + 20
            e.Graphics.DrawString("Total", fonteTitulo, Brushes.Black, 0, linha, New StringFormat)
            ' The total sits at x 145 instead of 155 to leave room for the larger title font.
            e.Graphics.DrawString(txt_valor_falta.Text, fonteTitulo, Brushes.Black, 145, linha, New StringFormat)
            linha = linha + 40

            ' Splits the amount due among 2 to 7 people. For example, 60.00 gives 2P = 30.00, 3P =
            ' 20.00, 4P = 15.00 and 7P = 8.57. CDbl parses txt_valor_falta with the current
            ' culture's number format.
            If vImprimir_Divisao_Conta = "Sim" Then
                e.Graphics.DrawString("DIVISAO DA CONTA", fonteNormal, Brushes.Black, 0, linha, New StringFormat)
                linha = linha + 20
                Dim linhaDivisao1 As String = "2P = " & Format(CDbl(txt_valor_falta.Text) / 2, "0.00").PadLeft(6, " "c) & " 3P = " & Format(CDbl(txt_valor_falta.Text) / 3, "0.00").PadLeft(6, " "c) & " 4P = " & Format(CDbl(txt_valor_falta.Text) / 4, "0.00").PadLeft(6, " "c)
                Dim linhaDivisao2 As String = "5P = " & Format(CDbl(txt_valor_falta.Text) / 5, "0.00").PadLeft(6, " "c) & " 6P = " & Format(CDbl(txt_valor_falta.Text) / 6, "0.00").PadLeft(6, " "c) & " 7P = " & Format(CDbl(txt_valor_falta.Text) / 7, "0.00").PadLeft(6, " "c)
                e.Graphics.DrawString(linhaDivisao1, fonteNormal, Brushes.Black, 0, linha, New StringFormat)
                linha = linha + 20
                e.Graphics.DrawString(linhaDivisao2, fonteNormal, Brushes.Black, 0, linha, New StringFormat)
                linha = linha + 20
            End If

            ' A free-text note is printed only when vObservacao is not empty.
            If vObservacao <> "" Then
                e.Graphics.DrawString(vObservacao, fonteNormal, Brushes.Black, 0, linha, New StringFormat)
                linha = linha + 20
            End If

            ' vSalto_Final_Impressao adds extra feed before the closing mark and is rounded to a
            ' whole unit by CInt.
            linha = CInt(linha + mod_variavel.vSalto_Final_Impressao)
            e.Graphics.DrawString("Fim", fonteNormal, Brushes.Black, 0, linha, New StringFormat)
        End If
        ' TB is closed on both paths, including when no rows were found.
        mod_variavel.TB.Close()
        ' The bill is always one page, so lines past the bottom of the page are cut off.
        e.HasMorePages = False
    End Sub
End Class
