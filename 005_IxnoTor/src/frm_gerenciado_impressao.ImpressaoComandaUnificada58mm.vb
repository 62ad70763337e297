' Prints a combined order ticket for 58 mm paper as a single page drawn from the recordset TB3: a
' header, then one block per item with its note, then a closing mark. The vertical cursor
' vcontador_linha is not declared locally, and each drawn line advances it by a fixed step or by
' vespaco_linha. For every item drawn, the handler also marks the matching comanda_b_temp row as
' printed with the shown time. It then looks up the product and, when the product names a
' secondary print, sends a separate PrintDocument to the printer resolved by Impressora_Instalada.
' TB3 must be open and positioned on its first record before printing starts, and the loop leaves
' it at EOF.
Imports System.Drawing.Printing

Partial Public Class frm_gerenciado_impressao
    Inherits System.Windows.Forms.Form

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''' MODULO NORMAL 58 AQUI TEM PAPEL NORMAL'''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


    Private Sub ImpComandaUnificada58mm_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpComandaUnificada58mm.PrintPage

        ' Both fonts are created for this page and disposed at the end of the handler.
        Dim FonCab1 As New Font("Arial", 10.875, FontStyle.Bold)
        Dim FonItens As New Font("Arial", 8.7, FontStyle.Regular)

        ' Read before the loop moves TB3, so the comanda number comes from the current, first
        ' record; TB3 must not be at EOF here.
        vPesquisa1 = TB3.Fields("id_mesa").Value

        ' A four-character reference is printed as a table code followed by the customer name, and
        ' any other length prints as a phone reference. Example: "0007" gives "MESA:  0007 - "
        ' plus the name.
        If Len(vCODIGO_REFERENCIA) = 4 Then
            e.Graphics.DrawString("MESA:  " & vCODIGO_REFERENCIA & " - " & vNOME_CLIENTE, FonCab1, Brushes.Black, 0, 0, New StringFormat)
        Else
            e.Graphics.DrawString("TELEFONE:  " & vCODIGO_REFERENCIA, FonCab1, Brushes.Black, 0, 0, New StringFormat)
        End If

        ' The first four header lines sit at fixed y offsets 0, 20, 40 and 60, independent of
        ' vespaco_linha.
        e.Graphics.DrawString("COMANDA         : " & vPesquisa1, FonCab1, Brushes.Black, 0, 20, New StringFormat)
        e.Graphics.DrawString("Data:" & Format(lbl_data.Value, "dd/MM/yyyy") & " - " & Format(lbl_hora.Text, ""), FonCab1, Brushes.Black, 0, 40, New StringFormat)
        e.Graphics.DrawString("COD.GARCOM: " & vCodigoGarcom & " - " & vNomeGarcom, FonItens, Brushes.Black, 0, 60, New StringFormat)

        ' From here on, every line is placed at vcontador_linha, and each drawn line advances it
        ' so the next one starts below.
        vcontador_linha = 80

        ' The pickup name prints only when set; otherwise the column header moves up by one line
        ' spacing.
        If vNOME_RETIRA <> "" Then
            e.Graphics.DrawString("CLIENTE: " & vNOME_RETIRA, FonCab1, Brushes.Black, 0, vcontador_linha, New StringFormat)
            vcontador_linha = vcontador_linha + vespaco_linha
        End If

        e.Graphics.DrawString("Qtde     Produto", FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
        vcontador_linha = vcontador_linha + vespaco_linha

        ' Cleared so that only the first record of the loop fills it with its ID_USUARIO.
        vPESQUISA_USUARIO = ""

        ' Each iteration handles one order line in this order: draw the item, draw its note,
        ' update the database, possibly start a product print, then MoveNext.
        While Not TB3.EOF

            If vPESQUISA_USUARIO = "" Then
                vPESQUISA_USUARIO = TB3.Fields("ID_USUARIO").Value
            End If

            ' Descriptions of up to 27 characters take a single line, and longer ones get a
            ' second, indented line below.
            If Len(TB3.Fields("descricao_produto").Value) <= 27 Then
                ' Fractional quantities are matched by their exact text, with a comma as decimal
                ' separator, and shown as 1/2, 1/4 or 1/3; both 0,33 and 0,34 map to 1/3. Any
                ' other value is right-aligned in four characters, so a quantity of 2 prints as "
                ' 2 - " before the description.
                If TB3.Fields("quantidade").Value = "0,5" Then
                    e.Graphics.DrawString("1/2 - " & TB3.Fields("descricao_produto").Value, FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                ElseIf TB3.Fields("quantidade").Value = "0,25" Then
                    e.Graphics.DrawString("1/4 - " & TB3.Fields("descricao_produto").Value, FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                ElseIf TB3.Fields("quantidade").Value = "0,33" Or TB3.Fields("quantidade").Value = "0,34" Then
                    e.Graphics.DrawString("1/3 - " & TB3.Fields("descricao_produto").Value, FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                Else
                    e.Graphics.DrawString(TB3.Fields("quantidade").Value.ToString.PadLeft(4, " "c) & " - " & TB3.Fields("descricao_produto").Value, FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                End If
            Else
                ' Same quantity formatting as the short branch, and the first line is drawn from
                ' the full description text.
                If TB3.Fields("quantidade").Value = "0,5" Then
                    e.Graphics.DrawString("1/2 - " & TB3.Fields("descricao_produto").Value, FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                ElseIf TB3.Fields("quantidade").Value = "0,25" Then
                    e.Graphics.DrawString("1/4 - " & TB3.Fields("descricao_produto").Value, FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                ElseIf TB3.Fields("quantidade").Value = "0,33" Or TB3.Fields("quantidade").Value = "0,34" Then
                    e.Graphics.DrawString("1/3 - " & TB3.Fields("descricao_produto").Value, FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                Else
                    e.Graphics.DrawString(TB3.Fields("quantidade").Value.ToString.PadLeft(4, " "c) & " - " & TB3.Fields("descricao_produto").Value, FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                End If
                ' The continuation line sits 15 units lower, indented by five spaces, and shows up
                ' to 54 characters from character 28 on. Example: a 40-character description
                ' prints characters 28 to 40 here, and with the 20 added below, the next item
                ' starts 35 units under this item's first line.
                vcontador_linha = vcontador_linha + 15
                e.Graphics.DrawString("     " & Mid(TB3.Fields("descricao_produto").Value, 28, 54), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
            End If

            ' A fixed 20-unit step follows every item, separate from the vespaco_linha spacing
            ' used for notes.
            vcontador_linha = vcontador_linha + 20

            ' Notes are cut into 40-character slices, one line each, and the branch is picked by
            ' length in steps of 40. Example: a 95-character note takes the 81 to 120 branch and
            ' prints characters 1 to 40, 41 to 80 and 81 to 95 on three lines.
            If TB3.Fields("observacao").Value <> "" Then
                If Len(TB3.Fields("observacao").Value) <= 40 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 40 And Len(TB3.Fields("observacao").Value) <= 80 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    ' Mid with a length of 80 still returns at most 40 characters here, because
                    ' this branch runs only for notes of 80 characters or fewer.
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 80), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 80 And Len(TB3.Fields("observacao").Value) <= 120 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 120 And Len(TB3.Fields("observacao").Value) <= 160 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 160 And Len(TB3.Fields("observacao").Value) <= 200 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 200 And Len(TB3.Fields("observacao").Value) <= 240 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 240 And Len(TB3.Fields("observacao").Value) <= 280 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 280 And Len(TB3.Fields("observacao").Value) <= 320 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 281, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 320 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 281, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 321, 40), FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
                    vcontador_linha = vcontador_linha + vespaco_linha
                End If
            End If

            ' The internal id links this TB3 row to its comanda_b_temp row for the update below.
            wCodInterno = TB3.Fields("id_interno").Value

            Dim cmdComanda As New ADODB.Command
            cmdComanda.ActiveConnection = Conexao
            ' Marks the row as printed and stamps it with the displayed time while the page is
            ' still being drawn. Both values are bound as text parameters, including the id.
            cmdComanda.CommandText = "update comanda_b_temp set impresso = 'Sim',horario_lcto = ? where id_interno = ?"
            cmdComanda.Parameters.Append(cmdComanda.CreateParameter("horario_lcto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, lbl_hora.Text & ""))
            cmdComanda.Parameters.Append(cmdComanda.CreateParameter("id_interno", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CStr(wCodInterno)))
            cmdComanda.Execute()

            Dim cmdProduto As New ADODB.Command
            cmdProduto.ActiveConnection = Conexao
            cmdProduto.CommandText = "Select * from produto where id_produto = ?"
            ' Concatenating an empty string turns a null product id into empty text before it is
            ' bound.
            cmdProduto.Parameters.Append(cmdProduto.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TB3.Fields("id_produto").Value & ""))

            ' TB2 is reused for every item, so it is closed first if an earlier iteration or other
            ' code left it open.
            If TB2.State = ADODB.ObjectStateEnum.adStateOpen Then TB2.Close()
            TB2 = New ADODB.Recordset
            ' A client-side cursor gives a real RecordCount, which the check below relies on.
            TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB2.Open(cmdProduto, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB2.RecordCount > 0 Then
                ' A non-empty produto_imprimir_1 makes this product trigger an extra print on the
                ' printer named in impressora_produto_imprimir_1, resolved through
                ' Impressora_Instalada.
                If TB2.Fields("produto_imprimir_1").Value <> "" Then
                    ' A new PrintDocument is created for each such item, and VNOME_PRODUTO is set
                    ' just before Print so the code drawing that document can read the product
                    ' text from it.
                    ImpProduto1 = New PrintDocument
                    ImpProduto1.PrinterSettings.PrinterName = Impressora_Instalada(TB2.Fields("impressora_produto_imprimir_1").Value)
                    If ImpProduto1.PrinterSettings.IsValid = True Then
                        VNOME_PRODUTO = TB2.Fields("produto_imprimir_1").Value
                        ImpProduto1.Print()
                    Else
                        ' When the resolved printer is not valid, Erro_de_Impressao is called
                        ' instead, and the loop still goes on to the next item.
                        Erro_de_Impressao()
                    End If
                End If
            End If

            ' Advancing only at the end keeps every field read in this iteration on the same
            ' record.
            TB3.MoveNext()

        End While

        ' The pickup marker is added after all items, 20 units below the last line.
        If vRetira = "Sim" Then
            vcontador_linha = vcontador_linha + 20
            e.Graphics.DrawString("CLIENTE RETIRA", FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)
        End If

        ' vSalto_Final_Impressao adds a blank feed at the end.
        vcontador_linha = vcontador_linha + vSalto_Final_Impressao
        ' A dot drawn at the end of the gap makes the drawn content reach past the blank feed.
        e.Graphics.DrawString(".", FonItens, Brushes.Black, 0, vcontador_linha, New StringFormat)

        ' The whole ticket goes on one page, however many items TB3 holds.
        e.HasMorePages = False

        FonCab1.Dispose()
        FonItens.Dispose()

    End Sub

End Class
