' Prints an order ticket from the rows of recordset TB3 as one page, and updates the database and
' starts per-product print jobs as it goes. The PrintPage handler draws a header from shared form
' state: the reference code, the customers, the waiter, the date and the time. It then walks TB3
' from its current row to EOF and draws one item line and its wrapped note for each row. For each
' row it also marks the row printed in comanda_b_temp and reopens the shared recordset TB2 on the
' product. That lookup decides whether a separate document goes to the product's own printer. The
' shared cursor vcontador_linha holds the y position and is advanced after each drawn line, so the
' order of the drawing steps sets the layout.
Imports System.Drawing.Printing


Partial Public Class frm_gerenciado_impressao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when ImpComandaUnificada prints. TB3 must already be open and on its first item,
    ''' because the header reads id_mesa from the current row. The loop then consumes rows up to
    ''' EOF, so TB3 is left at its end when the handler returns.
    ''' </summary>
    Private Sub ImpComandaUnificada_PrintPage(sender As Object,
                                              e As System.Drawing.Printing.PrintPageEventArgs) _
                                              Handles ImpComandaUnificada.PrintPage

        ' The fonts are created on every call and disposed at the end of the handler: 14 pt for
        ' the reference code, 12 pt for the header lines and 10 pt for the body text.
        Dim wFonteTitulo As New Font("Arial", 14, FontStyle.Bold)
        Dim wFonteTitulo01 As New Font("Arial", 12, FontStyle.Bold)
        Dim wFonteTitulo02 As New Font("Arial", 10, FontStyle.Bold)
        Dim wFonteTitulo03 As New Font("Areial", 9, FontStyle.Bold)

        ' Read before the loop, so the table shown in the header comes from whichever row TB3 is
        ' on when printing starts.
        vPesquisa1 = TB3.Fields("id_mesa").Value

        ' A reference code of exactly four characters is printed with wRef_01 and the customer
        ' name in the largest font. Any other length is printed as a phone number in 12 pt. For
        ' example, code "0123" gives wRef_01 & "-0123 - " & name, while an 11-character code gives
        ' "TELEFONE:  " followed by the code.
        If Len(vCODIGO_REFERENCIA) = 4 Then
            e.Graphics.DrawString(wRef_01 & "-" & vCODIGO_REFERENCIA & " - " & vNOME_CLIENTE, wFonteTitulo, Brushes.Black, 0, 0, New StringFormat)

        Else

            e.Graphics.DrawString("TELEFONE:  " & vCODIGO_REFERENCIA, wFonteTitulo01, Brushes.Black, 0, 0, New StringFormat)

        End If
        ' The header rows sit at fixed positions: y = 0, 20, 40 and 60, with the rule at 70, all
        ' flush left at x = 0. The body must start below 70 to avoid overlapping them.
        e.Graphics.DrawString(wRef_02 & "-" & vPesquisa1, wFonteTitulo01, Brushes.Black, 0, 20, New StringFormat)
        e.Graphics.DrawString("Data:" & Format(lbl_data.Value, "dd/MM/yyyy") & " - " & Format(lbl_hora.Text, ""), wFonteTitulo01, Brushes.Black, 0, 40, New StringFormat)
        e.Graphics.DrawString("COD.GARCOM: " & vCodigoGarcom & " - " & vNomeGarcom, wFonteTitulo02, Brushes.Black, 0, 60, New StringFormat)

        e.Graphics.DrawString("____________________________________________________", wFonteTitulo02, Brushes.Black, 0, 70, New StringFormat)

        ' Every later DrawString uses vcontador_linha as its y position and then advances it. Any
        ' new line added to the layout needs a matching increment, or the lines after it print on
        ' top of it.
        vcontador_linha = 85

        ' The pickup customer line is printed only when vNOME_RETIRA is set. When it is,
        ' everything below it moves down by vespaco_linha.
        If vNOME_RETIRA <> "" Then
            e.Graphics.DrawString("CLIENTE: " & vNOME_RETIRA, wFonteTitulo01, Brushes.Black, 0, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + vespaco_linha
        End If

        e.Graphics.DrawString("Qtde     Produto", wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
        vcontador_linha = vcontador_linha + vespaco_linha

        ' Cleared here, then filled inside the loop from the first row that gives a non-empty
        ' ID_USUARIO. After that it is not overwritten, so it holds the user of the first such
        ' item.
        vPESQUISA_USUARIO = ""


        ' Each pass draws one item and its note, updates that row in the database, may send a
        ' product print job, and then moves to the next row.
        While TB3.EOF <> True

            If vPESQUISA_USUARIO = "" Then
                vPESQUISA_USUARIO = TB3.Fields("ID_USUARIO").Value

            End If


            ' Descriptions of up to 27 characters are printed whole next to a fraction label. The
            ' quantity is compared as text with a comma decimal separator, so "0,5", "0,25",
            ' "0,33" and "0,34" print as 1/2, 1/4 and 1/3 instead of the number.
            If Len(TB3.Fields("descricao_produto").Value) <= 27 Then

                If TB3.Fields("quantidade").Value = "0,5" Then
                    e.Graphics.DrawString("1/2 - " & TB3.Fields("descricao_produto").Value, wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                Else
                    If TB3.Fields("quantidade").Value = "0,25" Then
                        e.Graphics.DrawString("1/4 - " & TB3.Fields("descricao_produto").Value, wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    Else
                        ' Both "0,33" and "0,34" are labelled 1/3.
                        If TB3.Fields("quantidade").Value = "0,33" Or TB3.Fields("quantidade").Value = "0,34" Then
                            e.Graphics.DrawString("1/3 - " & TB3.Fields("descricao_produto").Value, wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                        Else


                            ' For any other quantity, the quantity text is left-padded to four
                            ' characters so the descriptions line up. For example, "2" prints as "
                            ' 2 - " before the description.
                            If (Len(TB3.Fields("descricao_produto").Value)) <= 25 Then

                                e.Graphics.DrawString(TB3.Fields("quantidade").Value.ToString.PadLeft(4, " "c) & " - " & TB3.Fields("descricao_produto").Value, wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)

                            Else

                                If (Len(TB3.Fields("descricao_produto").Value)) > 25 Then


                                    e.Graphics.DrawString(TB3.Fields("quantidade").Value.ToString.PadLeft(4, " "c) & " - " & Mid(TB3.Fields("descricao_produto").Value, 1, 25), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                    vcontador_linha = vcontador_linha + 25
                                    ' Mid from position 26 with length 50 returns whatever remains
                                    ' up to character 75.
                                    e.Graphics.DrawString(Mid(TB3.Fields("descricao_produto").Value, 26, 50), wFonteTitulo02, Brushes.Black, 15, vcontador_linha, New StringFormat)

                                End If

                            End If

                        End If
                    End If
                End If
            Else

                ' Descriptions longer than 27 characters are cut to their first 27 characters when
                ' a fraction label is used, so they stay on one line.
                If TB3.Fields("quantidade").Value = "0,5" Then
                    e.Graphics.DrawString("1/2 - " & Mid(TB3.Fields("descricao_produto").Value, 1, 27), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                Else
                    If TB3.Fields("quantidade").Value = "0,25" Then
                        e.Graphics.DrawString("1/4 - " & Mid(TB3.Fields("descricao_produto").Value, 1, 27), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    Else
                        If TB3.Fields("quantidade").Value = "0,33" Or TB3.Fields("quantidade").Value = "0,34" Then
                            e.Graphics.DrawString("1/3 - " & Mid(TB3.Fields("descricao_produto").Value, 1, 27), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                        Else

                            If (Len(TB3.Fields("descricao_produto").Value)) <= 25 Then
                                e.Graphics.DrawString(TB3.Fields("quantidade").Value.ToString.PadLeft(4, " "c) & " - " & TB3.Fields("descricao_produto").Value, wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)

                            Else
                                If (Len(TB3.Fields("descricao_produto").Value)) > 25 Then


                                    ' For a whole quantity, characters 1–25 go on the quantity
                                    ' line and characters 26–75 on an indented second line. For
                                    ' example, a 90-character description prints 25 characters,
                                    ' then 50, and its last 15 characters do not appear.
                                    e.Graphics.DrawString(TB3.Fields("quantidade").Value.ToString.PadLeft(4, " "c) & " - " & Mid(TB3.Fields("descricao_produto").Value, 1, 25), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                    vcontador_linha = vcontador_linha + 25
                                    e.Graphics.DrawString(Mid(TB3.Fields("descricao_produto").Value, 26, 50), wFonteTitulo02, Brushes.Black, 15, vcontador_linha, New StringFormat)
                                End If
                            End If
                        End If
                    End If
                End If

            End If

            ' Moves past the item line, or past its second line when the description was split, by
            ' a fixed 25 units whatever vespaco_linha is.
            vcontador_linha = vcontador_linha + 25

            ' A non-empty note is wrapped into 40-character lines, each one advancing
            ' vespaco_linha. The length ranges below choose how many chunks are drawn, up to nine.
            ' For example, a 95-character note falls in the 81–120 range and prints characters
            ' 1–40, 41–80 and 81–95 on three lines.
            If TB3.Fields("observacao").Value <> "" Then

                If Len(TB3.Fields("observacao").Value) <= 40 Then

                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha

                Else

                    If Len(TB3.Fields("observacao").Value) > 40 And Len(TB3.Fields("observacao").Value) <= 80 Then

                        e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                        vcontador_linha = vcontador_linha + vespaco_linha
                        ' Mid from position 41 returns the rest of the note, at most 40
                        ' characters, because this range caps the length at 80.
                        e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 80), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                        vcontador_linha = vcontador_linha + vespaco_linha

                    Else

                        If Len(TB3.Fields("observacao").Value) > 80 And Len(TB3.Fields("observacao").Value) <= 120 Then

                            e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                            vcontador_linha = vcontador_linha + vespaco_linha
                            e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                            vcontador_linha = vcontador_linha + vespaco_linha
                            e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                            vcontador_linha = vcontador_linha + vespaco_linha

                        Else

                            If Len(TB3.Fields("observacao").Value) > 120 And Len(TB3.Fields("observacao").Value) <= 160 Then

                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                vcontador_linha = vcontador_linha + vespaco_linha
                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                vcontador_linha = vcontador_linha + vespaco_linha
                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                vcontador_linha = vcontador_linha + vespaco_linha
                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                vcontador_linha = vcontador_linha + vespaco_linha

                            Else

                                If Len(TB3.Fields("observacao").Value) > 160 And Len(TB3.Fields("observacao").Value) <= 200 Then

                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                    vcontador_linha = vcontador_linha + vespaco_linha
                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                    vcontador_linha = vcontador_linha + vespaco_linha
                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                    vcontador_linha = vcontador_linha + vespaco_linha
                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                    vcontador_linha = vcontador_linha + vespaco_linha
                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                    vcontador_linha = vcontador_linha + vespaco_linha

                                Else

                                    If Len(TB3.Fields("observacao").Value) > 200 And Len(TB3.Fields("observacao").Value) <= 240 Then

                                        e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                        vcontador_linha = vcontador_linha + vespaco_linha
                                        e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                        vcontador_linha = vcontador_linha + vespaco_linha
                                        e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                        vcontador_linha = vcontador_linha + vespaco_linha
                                        e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                        vcontador_linha = vcontador_linha + vespaco_linha
                                        e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                        vcontador_linha = vcontador_linha + vespaco_linha
                                        e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                        vcontador_linha = vcontador_linha + vespaco_linha

                                    Else

                                        If Len(TB3.Fields("observacao").Value) > 240 And Len(TB3.Fields("observacao").Value) <= 280 Then

                                            e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                            vcontador_linha = vcontador_linha + vespaco_linha
                                            e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                            vcontador_linha = vcontador_linha + vespaco_linha
                                            e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                            vcontador_linha = vcontador_linha + vespaco_linha
                                            e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                            vcontador_linha = vcontador_linha + vespaco_linha
                                            e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                            vcontador_linha = vcontador_linha + vespaco_linha
                                            e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                            vcontador_linha = vcontador_linha + vespaco_linha
                                            e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                            vcontador_linha = vcontador_linha + vespaco_linha

                                        Else

                                            If Len(TB3.Fields("observacao").Value) > 280 And Len(TB3.Fields("observacao").Value) <= 320 Then

                                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                vcontador_linha = vcontador_linha + vespaco_linha
                                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                vcontador_linha = vcontador_linha + vespaco_linha
                                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                vcontador_linha = vcontador_linha + vespaco_linha
                                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                vcontador_linha = vcontador_linha + vespaco_linha
                                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                vcontador_linha = vcontador_linha + vespaco_linha
                                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                vcontador_linha = vcontador_linha + vespaco_linha
                                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                vcontador_linha = vcontador_linha + vespaco_linha
                                                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 281, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                vcontador_linha = vcontador_linha + vespaco_linha

                                            Else

                                                ' This last range draws nine chunks, so a note of
                                                ' 321 to 4000 characters shows only its first 360
                                                ' characters. A note longer than 4000 characters
                                                ' matches none of the ranges and draws nothing.
                                                If Len(TB3.Fields("observacao").Value) > 320 And Len(TB3.Fields("observacao").Value) <= 4000 Then

                                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                    vcontador_linha = vcontador_linha + vespaco_linha
                                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                    vcontador_linha = vcontador_linha + vespaco_linha
                                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                    vcontador_linha = vcontador_linha + vespaco_linha
                                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                    vcontador_linha = vcontador_linha + vespaco_linha
                                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                    vcontador_linha = vcontador_linha + vespaco_linha
                                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                    vcontador_linha = vcontador_linha + vespaco_linha
                                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                    vcontador_linha = vcontador_linha + vespaco_linha
                                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 281, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                    vcontador_linha = vcontador_linha + vespaco_linha
                                                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 321, 40), wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
                                                    vcontador_linha = vcontador_linha + vespaco_linha

                                                End If

                                            End If

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

                ' Leaves an extra 25-unit gap after the note block. The gap is added only when the
                ' row had a note.
                vcontador_linha = vcontador_linha + 25

            End If

            ' This runs inside PrintPage, once per row. Each row is set to impresso = 'Sim', with
            ' lbl_hora's time, as soon as its line has been drawn on the page.
            wCodInterno = TB3.Fields("id_interno").Value

            ' The parameters bind by position to the two ? placeholders. The Append order must
            ' therefore match the SQL: the time first, then id_interno as a 4-byte integer.
            Dim cmdAtualiza As New ADODB.Command
            cmdAtualiza.ActiveConnection = mod_abrir_mysql.Conexao
            cmdAtualiza.CommandText = "update comanda_b_temp set impresso = 'Sim',horario_lcto = ? where id_interno = ?"
            cmdAtualiza.Parameters.Append(cmdAtualiza.CreateParameter("horario_lcto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, lbl_hora.Text))
            cmdAtualiza.Parameters.Append(cmdAtualiza.CreateParameter("id_interno", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 4, wCodInterno))
            cmdAtualiza.Execute()

            ' Looks up the item's product, binding id_produto as text of up to 255 characters.
            Dim cmdProduto As New ADODB.Command
            cmdProduto.ActiveConnection = mod_abrir_mysql.Conexao
            cmdProduto.CommandText = "Select * from produto where id_produto = ?"
            cmdProduto.Parameters.Append(cmdProduto.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TB3.Fields("id_produto").Value))

            ' TB2 is shared and reused for every row. It is closed if still open and replaced with
            ' a new client-side recordset, and the client cursor gives a usable RecordCount for
            ' the check below.
            If TB2.State = ADODB.ObjectStateEnum.adStateOpen Then
                TB2.Close()
            End If
            TB2 = New ADODB.Recordset
            TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB2.Open(cmdProduto, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' A product id that matches nothing gives RecordCount 0 and skips the extra job. A
            ' match with an empty produto_imprimir_1 also skips it.
            If TB2.RecordCount > 0 Then

                If TB2.Fields("produto_imprimir_1").Value <> "" Then

                    ' A new PrintDocument is built for each qualifying item. Its printer name
                    ' comes from Impressora_Instalada applied to the product's
                    ' impressora_produto_imprimir_1 value.
                    ImpProduto1 = New Printing.PrintDocument
                    ImpProduto1.PrinterSettings.PrinterName = Impressora_Instalada(TB2.Fields("impressora_produto_imprimir_1").Value)


                    ' IsValid checks that the named printer is installed. VNOME_PRODUTO is
                    ' assigned before Print(), which raises that document's page events before
                    ' returning. The product job therefore runs to completion while this page is
                    ' still being drawn.
                    If ImpProduto1.PrinterSettings.IsValid Then
                        VNOME_PRODUTO = TB2.Fields("produto_imprimir_1").Value

                        ImpProduto1.Print()
                    Else

                        ' When the printer is not valid, the error routine is called and the loop
                        ' goes on with the next row. The comanda row has already been marked
                        ' printed by then.
                        Erro_de_Impressao()

                    End If
                End If
            End If

            ' This must stay the last step on every path through the loop body. Without it the
            ' While never reaches EOF.
            TB3.MoveNext()

        End While

        ' When vRetira is "Sim", a pickup notice is added 20 units below the last item or note.
        If vRetira = "Sim" Then
            vcontador_linha = vcontador_linha + 20
            e.Graphics.DrawString("CLIENTE RETIRA", wFonteTitulo02, Brushes.Black, 0, vcontador_linha, New StringFormat)
        End If

        ' vSalto_Final_Impressao adds the blank space before the reference code is repeated in 14
        ' pt at the foot of the ticket.
        vcontador_linha = vcontador_linha + vSalto_Final_Impressao

        e.Graphics.DrawString(vCODIGO_REFERENCIA, wFonteTitulo, Brushes.Black, 0, vcontador_linha, New StringFormat)

        ' The job ends after this page. The whole order is drawn on this single page, however far
        ' vcontador_linha has advanced.
        e.HasMorePages = False

        ' The fonts were created on this call, so they are released here before the handler
        ' returns.
        wFonteTitulo.Dispose()
        wFonteTitulo01.Dispose()
        wFonteTitulo02.Dispose()
        wFonteTitulo03.Dispose()

    End Sub
End Class
