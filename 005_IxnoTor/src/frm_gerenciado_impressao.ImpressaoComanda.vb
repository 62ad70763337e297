' Draws the order ticket page for the ImpComanda print document: a header with the reference code,
' the id_mesa value, date, time, garcom and optional client, then one block per row of the
' recordset TB3, then the reference code again at the foot. Drawing a row also marks it: each row
' is updated in comanda_b_temp to impresso = 'Sim' with the time shown in lbl_hora. For each row
' the product is looked up into TB2, and separate print jobs (ImpProduto1, ImpControleCozinheiro)
' may be started from inside this page event. All data moves through form-level variables, and
' vcontador_linha carries the vertical position down the page. TB3 must be open on its first
' record when printing starts, and the handler leaves it at EOF.
Imports System
Imports System.Drawing.Printing
Imports System.Drawing
Imports ADODB
Imports System.Data.OleDb
Partial Public Class frm_gerenciado_impressao
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles the single page of the ticket: everything, however many rows TB3 holds, is drawn on
    ''' this one page, and the handler ends the job itself by setting HasMorePages to False.
    ''' </summary>
    Private Sub ImpComanda_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpComanda.PrintPage


        ' The three fonts are created on each call and disposed at the end of the handler; the
        ' 28-point font is used only for the reference code at the top and bottom.
        Dim vFont_Maior As Font = New Font("Arial", 20, FontStyle.Bold) ' arial
        Dim vFont As Font = New Font("Arial", 10, FontStyle.Bold) ' arial
        Dim vFont_Cod_Sequencia As Font = New Font("Arial", 28, FontStyle.Bold) ' arial


        '##############################################################################
        '### DADOS MESA / GARCOM
        '#############################################################################

        vPesquisa1 = TB3!id_mesa


        ' A reference code of exactly four characters prints as wRef_01 & "-" & code (for example
        ' wRef_01 & "-0123"); any other length, empty included, prints as "F:" followed by the
        ' code.
        If Len(vCODIGO_REFERENCIA) = 4 Then

            e.Graphics.DrawString(wRef_01 & "-" & vCODIGO_REFERENCIA, vFont_Cod_Sequencia, Brushes.Black, 0, 30, New StringFormat())
        Else
            e.Graphics.DrawString("F:" & vCODIGO_REFERENCIA, vFont_Cod_Sequencia, Brushes.Black, 0, 30, New StringFormat())
        End If

        ' vPesquisa1 comes from the row TB3 is on before the loop, so TB3 must not be at EOF here
        ' or reading id_mesa fails.
        e.Graphics.DrawString(wRef_02 & "-" & vPesquisa1, vFont_Maior, Brushes.Black, 5, 70, New StringFormat())

        ' Date and time come from the clock at print time, not from the record.
        e.Graphics.DrawString("DATA: " & Format(Now, "dd/MM/yyyy"), vFont, Brushes.Black, 5, 97, New StringFormat())
        e.Graphics.DrawString("HORA:" & Format(Now, "HH:mm"), vFont, Brushes.Black, 5, 117, New StringFormat())
        e.Graphics.DrawString("COD.GARCOM: " & vCodigoGarcom & " - " & vNomeGarcom, vFont, Brushes.Black, 5, 137, New StringFormat())


        ' The item area starts at y = 157 in both branches; a client name only pushes it down by
        ' one vespaco_linha.
        If vNOME_CLIENTE <> "" Then
            vcontador_linha = 157
            e.Graphics.DrawString("CLIENTE: " & vNOME_CLIENTE, vFont, Brushes.Black, 5, vcontador_linha, New StringFormat())
            vcontador_linha = vcontador_linha + vespaco_linha
        Else
            vcontador_linha = 157
        End If


        ' Example with a spacing of 20: no client gives a column header at 177 and the first item
        ' at 197; with a client they are at 197 and 217.
        vcontador_linha = vcontador_linha + vespaco_linha
        e.Graphics.DrawString("Qtde     Produto", vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())

        vcontador_linha = vcontador_linha + vespaco_linha

        '##############################################################################
        '### DADOS MESA / GARCOM FIM
        '#############################################################################


        vPESQUISA_USUARIO = ""


        ' Each pass draws one item, marks it printed, handles its product print, then advances
        ' TB3, so the loop consumes the recordset to EOF.
        Do While Not TB3.EOF

            ' These copies keep the current item's description and quantity after MoveNext below
            ' has moved the cursor to the next row.
            wDescricao_Cozinheiro = TB3!descricao_produto
            wQuantidade_Cozinheiro = TB3!quantidade


            ' Only the first row's ID_USUARIO is kept, because the value is reset to empty just
            ' before the loop and set only while still empty.
            If vPESQUISA_USUARIO = "" Then
                vPESQUISA_USUARIO = TB3!ID_USUARIO
            End If


            ' Descriptions of up to 27 characters take this branch: a fraction quantity prints the
            ' whole description on one line, and other quantities are split at 25 only for lengths
            ' 26 or 27.
            If Len(TB3!descricao_produto) <= 27 Then

                ' Quantities are compared as comma-decimal text, so only the exact strings "0,5",
                ' "0,25", "0,33" and "0,34" become the 1/2, 1/4 and 1/3 labels; "0,33" and "0,34"
                ' both print as 1/3.
                If TB3!quantidade = "0,5" Then
                    e.Graphics.DrawString("1/2 - " & TB3!descricao_produto, vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                ElseIf TB3!quantidade = "0,25" Then
                    e.Graphics.DrawString("1/4 - " & TB3!descricao_produto, vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())

                ElseIf TB3!quantidade = "0,33" Or TB3!quantidade = "0,34" Then

                    e.Graphics.DrawString("1/3 - " & TB3!descricao_produto, vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    ' Aqui é a impressão sem margem
                Else
                    ' The quantity is right-padded to four characters so descriptions line up:
                    ' quantity 2 prints as "   2 - " followed by the description.
                    If Len(TB3!descricao_produto) <= 25 Then 'menor = 25
                        e.Graphics.DrawString((TB3!quantidade.ToString().PadLeft(4, " "c) + " - ") & TB3!descricao_produto, vFont, Brushes.Black, 0, vcontador_linha, New StringFormat()) ' aqui foi inserido a formatação para padLeft
                    ElseIf Len(TB3!descricao_produto) > 25 Then

                        ' Example: a 27-character description with quantity 1 prints "   1 - "
                        ' plus characters 1 to 25 on this line, then characters 26 and 27 on the
                        ' next line, 25 units lower and indented to x = 15.
                        e.Graphics.DrawString(TB3!quantidade.ToString().PadLeft(4, " "c) + " - " & Mid(TB3!descricao_produto, 1, 25), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat()) ' Imprime sem margin

                        vcontador_linha = vcontador_linha + 25
                        e.Graphics.DrawString(Mid(TB3!descricao_produto, 26, 50), vFont, Brushes.Black, 15, vcontador_linha, New StringFormat())
                    End If
                End If
            Else

                ' Descriptions over 27 characters always wrap at 25: the second line takes
                ' Mid(description, 26, 50), so at most 75 characters of a description are printed.
                If TB3!quantidade = "0,5" Then
                    If Len(TB3!descricao_produto) <= 25 Then 'menor = 25
                        e.Graphics.DrawString("1/2 - " & TB3!descricao_produto, vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    ElseIf Len(TB3!descricao_produto) > 25 Then
                        e.Graphics.DrawString("1/2 - " & Mid(TB3!descricao_produto, 1, 25), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                        vcontador_linha = vcontador_linha + 25
                        e.Graphics.DrawString(Mid(TB3!descricao_produto, 26, 50), vFont, Brushes.Black, 15, vcontador_linha, New StringFormat())
                    End If
                ElseIf TB3!quantidade = "0,25" Then

                    If Len(TB3!descricao_produto) <= 25 Then 'menor = 25
                        e.Graphics.DrawString("1/4 - " & TB3!descricao_produto, vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    ElseIf Len(TB3!descricao_produto) > 25 Then
                        e.Graphics.DrawString("1/4 - " & Mid(TB3!descricao_produto, 1, 25), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                        vcontador_linha = vcontador_linha + 25
                        e.Graphics.DrawString(Mid(TB3!descricao_produto, 26, 50), vFont, Brushes.Black, 15, vcontador_linha, New StringFormat())
                    End If

                ElseIf TB3!quantidade = "0,33" Or TB3!quantidade = "0,34" Then
                    If Len(TB3!descricao_produto) <= 25 Then 'menor = 25
                        e.Graphics.DrawString("1/3 - " & TB3!descricao_produto, vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    ElseIf Len(TB3!descricao_produto) > 25 Then
                        e.Graphics.DrawString("1/3 - " & Mid(TB3!descricao_produto, 1, 25), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                        vcontador_linha = vcontador_linha + 25
                        e.Graphics.DrawString(Mid(TB3!descricao_produto, 26, 50), vFont, Brushes.Black, 15, vcontador_linha, New StringFormat())
                    End If
                Else
                    If Len(TB3!descricao_produto) <= 25 Then 'menor = 25

                        e.Graphics.DrawString((TB3!quantidade.ToString().PadLeft(4, " "c) + " - ") & TB3!descricao_produto, vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    ElseIf Len(TB3!descricao_produto) > 25 Then
                        e.Graphics.DrawString(TB3!quantidade.ToString().PadLeft(4, " "c) + " - " & Mid(TB3!descricao_produto, 1, 25), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                        vcontador_linha = vcontador_linha + 25
                        e.Graphics.DrawString(Mid(TB3!descricao_produto, 26, 50), vFont, Brushes.Black, 15, vcontador_linha, New StringFormat())
                    End If
                End If
            End If

            ' Fixed 25-unit step below the description line, independent of vespaco_linha.
            vcontador_linha = vcontador_linha + 25

            ' The observation is cut into 40-character lines, with one branch per 40-character
            ' band of its length.
            If TB3!observacao <> "" Then

                If Len(TB3!observacao) <= 40 Then
                    e.Graphics.DrawString(Mid(TB3!observacao, 1, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3!observacao) > 40 And Len(TB3!observacao) <= 80 Then
                    e.Graphics.DrawString(Mid(TB3!observacao, 1, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    ' For lengths 41 to 80, Mid from 41 with length 80 returns at most the
                    ' remaining 40 characters, so this matches the 40-character pieces of the
                    ' other bands.
                    e.Graphics.DrawString(Mid(TB3!observacao, 41, 80), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3!observacao) > 80 And Len(TB3!observacao) <= 120 Then
                    e.Graphics.DrawString(Mid(TB3!observacao, 1, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 41, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 81, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3!observacao) > 120 And Len(TB3!observacao) <= 160 Then
                    e.Graphics.DrawString(Mid(TB3!observacao, 1, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 41, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 81, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 121, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3!observacao) > 160 And Len(TB3!observacao) <= 200 Then
                    e.Graphics.DrawString(Mid(TB3!observacao, 1, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 41, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 81, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 121, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 161, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3!observacao) > 200 And Len(TB3!observacao) <= 240 Then
                    e.Graphics.DrawString(Mid(TB3!observacao, 1, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 41, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 81, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 121, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 161, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 201, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3!observacao) > 240 And Len(TB3!observacao) <= 280 Then
                    e.Graphics.DrawString(Mid(TB3!observacao, 1, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 41, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 81, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 121, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 161, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 201, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 241, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3!observacao) > 280 And Len(TB3!observacao) <= 320 Then
                    e.Graphics.DrawString(Mid(TB3!observacao, 1, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 41, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 81, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 121, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 161, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 201, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 241, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 281, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                ElseIf Len(TB3!observacao) > 320 And Len(TB3!observacao) <= 4000 Then
                    e.Graphics.DrawString(Mid(TB3!observacao, 1, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 41, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 81, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 121, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 161, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 201, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 241, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 281, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3!observacao, 321, 40), vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
                    vcontador_linha = vcontador_linha + vespaco_linha
                End If
                ' Extra 25-unit gap after any non-empty observation, on top of the vespaco_linha
                ' added after each of its lines.
                vcontador_linha = vcontador_linha + 25
            End If

            ' wHorario_Retira is not read from the row, so when it is set the same pickup-time
            ' line is repeated under every item.
            If wHorario_Retira <> "" Then
                vcontador_linha = vcontador_linha + vespaco_linha
                e.Graphics.DrawString("        CLIENTE RETIRA AS " & wHorario_Retira, vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
            End If

            ' viagem must hold exactly the text "Sim" for the take-away line to print.
            If TB3!viagem = "Sim" Then
                vcontador_linha = vcontador_linha + vespaco_linha
                e.Graphics.DrawString("        PRODUTO PARA VIAGEM", vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
            End If

            ' pra_ja is compared with the text "1"; the marker line adds spacing both before and
            ' after itself.
            If TB3!pra_ja = "1" Then
                vcontador_linha = vcontador_linha + vespaco_linha
                e.Graphics.DrawString("     ↑↑↑↑↑↑↑↑↑↑↑↑↑↑ PRA JÁ ↑↑↑↑↑↑↑↑↑↑↑↑↑↑↑", vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())

                vcontador_linha = vcontador_linha + vespaco_linha

            End If

            ' The separator line is drawn under each item, not just between items, so the last
            ' item also gets one.
            If vImprimir_Separacao_Produto = "Sim" Then
                vcontador_linha = vcontador_linha + vespaco_linha
                e.Graphics.DrawString("____________________________________________________", vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
            End If

            ' id_interno is saved before MoveNext so the update below targets the row that was
            ' just drawn.
            wCodInterno = TB3!id_interno

            ' The update runs while the page is still being drawn, so a row is marked impresso =
            ' 'Sim' even if the job later fails at the printer.
            Dim cmdAtualiza As New ADODB.Command
            cmdAtualiza.ActiveConnection = Conexao
            cmdAtualiza.CommandText = "update comanda_b_temp set impresso = 'Sim',horario_lcto = ? where id_interno = ?"
            ' ADO binds "?" placeholders by position, so the parameters must be appended in the
            ' same order as in the SQL: horario_lcto first, then id_interno. Appending "" turns a
            ' Nothing label text into an empty string.
            cmdAtualiza.Parameters.Append(cmdAtualiza.CreateParameter("horario_lcto", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 50, lbl_hora.Text & ""))
            cmdAtualiza.Parameters.Append(cmdAtualiza.CreateParameter("id_interno", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 50, CStr(wCodInterno)))
            cmdAtualiza.Execute()

            ' TB2 is reused for every row, so it is closed before a new recordset is put in its
            ' place.
            If TB2.State = ADODB.ObjectStateEnum.adStateOpen Then TB2.Close()
            TB2 = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real row count, which the test
            ' below relies on.
            TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmdProduto As New ADODB.Command
            cmdProduto.ActiveConnection = Conexao
            cmdProduto.CommandText = "Select * from produto where id_produto = ?"
            ' Appending "" turns a null id_produto into an empty string, which simply finds no
            ' product.
            cmdProduto.Parameters.Append(cmdProduto.CreateParameter("id_produto", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, TB3!id_produto & ""))
            TB2.Open(cmdProduto, , CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' With no matching product, or an empty produto_imprimir_1, no extra job is started
            ' for this item.
            If TB2.RecordCount > 0 Then
                If TB2!produto_imprimir_1 <> "" Then

                    ImpProduto1 = New PrintDocument()

                    ' A new PrintDocument is built per item, aimed at the printer name that
                    ' Impressora_Instalada returns for the product's impressora_produto_imprimir_1
                    ' value; if that name is not a valid printer, Erro_de_Impressao is called and
                    ' nothing is printed.
                    ImpProduto1.PrinterSettings.PrinterName = Impressora_Instalada(TB2!impressora_produto_imprimir_1)

                    If ImpProduto1.PrinterSettings.IsValid Then
                        ' VNOME_PRODUTO is set before Print() starts that job, so it holds this
                        ' item's value when the nested job begins.
                        VNOME_PRODUTO = TB2!produto_imprimir_1
                        ImpProduto1.Print()
                    Else
                        Erro_de_Impressao()
                    End If


                End If

            End If

            ' Advancing the cursor here, before the optional cook job, is what moves the loop
            ' forward; the cook job is started after the cursor has already moved.
            TB3.MoveNext()
            vcontador_linha = vcontador_linha + vespaco_linha

            ' When enabled, one extra job goes to the printer named by vCODIGO_IMPRESSORA for
            ' every item, started from inside this page event.
            If wImprimir_Controle_Cozinheiro = "Sim" Then
                ImpControleCozinheiro = New PrintDocument()
                ImpControleCozinheiro.PrinterSettings.PrinterName = vCODIGO_IMPRESSORA

                If ImpControleCozinheiro.PrinterSettings.IsValid Then
                    ImpControleCozinheiro.Print()
                Else
                    Erro_de_Impressao()
                End If
            End If
        Loop

        ' vRetira adds a single pickup line after all items, unlike the per-item wHorario_Retira
        ' line.
        If vRetira = "Sim" Then
            vcontador_linha = vcontador_linha + 20
            e.Graphics.DrawString("CLIENTE RETIRA", vFont, Brushes.Black, 0, vcontador_linha, New StringFormat())
        End If

        ' vSalto_Final_Impressao sets the gap above the closing reference code, which is printed
        ' without the prefix used at the top.
        vcontador_linha = vcontador_linha + vSalto_Final_Impressao
        e.Graphics.DrawString(vCODIGO_REFERENCIA, vFont_Cod_Sequencia, Brushes.Black, 0, vcontador_linha, New StringFormat())

        ' All items have already been drawn on this page, so the job ends here; content past the
        ' bottom edge of the page is not carried to a new page.
        e.HasMorePages = False

        ' The fonts are released only at the end, after every DrawString that uses them.
        vFont_Maior.Dispose()
        vFont.Dispose()
        vFont_Cod_Sequencia.Dispose()


    End Sub


End Class
