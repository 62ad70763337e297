' Builds a cash-register closing report as an Excel workbook through Office COM interop and saves
' it to a fixed folder. One method writes labels in column A and values in column B. The values
' come from the form and from totals held in variables outside the method. It then appends
' variable-length sections read with ADODB queries on the shared connection: withdrawals, per-user
' totals, product lines and excluded items. A running row counter, vLinhaID, makes each section
' start right after the previous one. Excel runs hidden and is closed and released at the end.
Imports WELDERIO
Imports System.Windows.Forms.DataVisualization.Charting
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    Private Sub Gerar_Planilha_Excel()

        ' Under On Error Resume Next, any statement that fails is skipped and the next one runs,
        ' whether the failure is a missing field, a query error or a COM error. The workbook can
        ' therefore still be saved with some cells left empty.
        On Error Resume Next

        ' The "HH" pattern gives a 24-hour clock, so 14:07:09 becomes "140709" in the name and the
        ' file is named like "ddMMyyyy140709FC.xlsx".
        Dim nomeArquivo As String = Format(Now, "ddMMyyyyHHmmss") & "FC" & ".xlsx"

        ' Each call starts a new hidden Excel instance, which is only ended by the Quit and the
        ' COM releases at the end of the method.
        Dim xlAppExcelApp As New Microsoft.Office.Interop.Excel.Application
        xlAppExcelApp.Visible = False
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbook = xlAppExcelApp.Workbooks.Add
        Dim psheet As Microsoft.Office.Interop.Excel.Worksheet
        ' This takes the first sheet by position, so it does not depend on the Excel install
        ' language.
        psheet = xlBooks.Sheets(1)
        With psheet
            .Range("A1").Value = vNomeDoRestaurante
            .Range("A2").Value = vEnderecoDoCliente
            .Range("A3").Value = vBairroDoCliente & " - " & vCidadeDoCliente
            .Range("A5").Value = "FECHAMENTO DE CAIXA N."
            .Range("B5").Value = lbl_prox_caixa.Text
            '======================================================== BUSCAR DADOS DA ABERTURA
            '======================================================== DADOS DA ABERTURA
            TBPESQ2 = New ADODB.Recordset
            TBPESQ2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The box id is placed inside a quoted SQL literal after doubling backslashes and
            ' single quotes, so O'1 becomes 'O''1'. Only the first matching row supplies the
            ' opening date and time. With no match, A6 and B6 stay empty.
            TBPESQ2.Open("Select * from caixa_af where id_caixa = '" & Replace(Replace(lbl_prox_caixa.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ2.RecordCount > 0 Then
                TBPESQ2.MoveFirst()
                .Range("A6").Value = "DATA DE ABERTURA"
                .Range("B6").Value = TBPESQ2.Fields("data_abertura").Value & " - " & TBPESQ2.Fields("hora_abertura").Value
            End If
            '===========================================================================================
            .Range("A7").Value = "DATA DE FECHAMENTO"
            .Range("B7").Value = Now
            .Range("A8").Value = ""
            .Range("B8").Value = ""
            .Range("A9").Value = "VALOR DE ABERTURA"
            ' Format with "#0.00" writes text rather than a number, using the current culture's
            ' decimal separator, so 5 is written as "5.00" or "5,00".
            .Range("B9").Value = Format(vVALOR_ABERTURA, "#0.00")
            .Range("A10").Value = "FORMA DE PAGAMENTO"
            .Range("B10").Value = ""
            .Range("A11").Value = "VALOR EM DINHEIRO"
            .Range("B11").Value = Format(VVALOR_DINHEIRO, "#0.00")
            .Range("A12").Value = "VALOR EM CHEQUE"
            .Range("B12").Value = Format(vVALOR_CHEQUE, "#0.00")
            .Range("A13").Value = "CARTÃO DE DÉBITO"
            .Range("B13").Value = Format(vVALOR_CARTAO_DEBITO, "#0.00")
            .Range("A14").Value = "CARTÃO DE CRÉDITO"
            .Range("B14").Value = Format(vVALOR_CARTAO_CREDITO, "#0.00")
            .Range("A15").Value = "VALOR EM TICKET"
            .Range("B15").Value = Format(vVALOR_TICKET, "#0.00")
            .Range("A16").Value = "VALOR EM APP DELIVERY"
            .Range("B16").Value = Format(vVALOR_APP_DELIVERY, "#0.00")
            .Range("A17").Value = "VALOR EM SANGRIA"
            .Range("B17").Value = Format(vVALOR_SANGRIA, "#0.00")
            .Range("A18").Value = "VALOR EM ENTRADA"
            .Range("B18").Value = Format(vVALOR_ENTRADA, "#0.00")
            .Range("A19").Value = "VALOR EM FIADO"
            .Range("B19").Value = Format(vVALOR_FIADO, "#0.00")
            ' With vCONTA_RESUMIDA = "Nao", entries are added and withdrawals subtracted. For
            ' example, dinheiro 100, debito 50, app 20, entrada 10 and sangria 30 give 150. Any
            ' other setting sums the payment types only, giving 170. Fiado is never part of the
            ' total.
            If vCONTA_RESUMIDA = "Nao" Then
                vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_ENTRADA + vVALOR_APP_DELIVERY - vVALOR_SANGRIA
            Else
                vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_APP_DELIVERY
            End If
            .Range("A20").Value = ""
            .Range("B20").Value = ""

            .Range("A21").Value = "VALOR TOTAL"
            .Range("B21").Value = Format(vValor, "#0.00")
            .Range("A22").Value = ""
            .Range("B22").Value = ""
            .Range("A23").Value = "VALOR TOTAL + ABERTURA"
            ' B23 adds the opening amount on top of whichever total was chosen above.
            .Range("B23").Value = Format(vValor + vVALOR_ABERTURA, "#0.00")
            .Range("A24").Value = ""
            .Range("B24").Value = ""
            .Range("A25").Value = "DESCONSIDERADO VALOR DA ABERTURA"
            .Range("B25").Value = ""
            .Range("A26").Value = "SOMENTE VALORES RECEBIDOS"
            .Range("B26").Value = ""
            .Range("A27").Value = ""
            .Range("B27").Value = ""
            .Range("A28").Value = "ABERTURA + DINHEIRO + ENTRADA - SANGRIA"
            ' B28 is the cash expected in the drawer. For example, abertura 50, dinheiro 100,
            ' entrada 10 and sangria 30 give 130, with card, ticket and app amounts left out.
            .Range("B28").Value = Format(VVALOR_DINHEIRO + vVALOR_ABERTURA + vVALOR_ENTRADA - vVALOR_SANGRIA, "#0.00")
            .Range("A29").Value = ""
            .Range("B29").Value = ""
            .Range("A30").Value = "OUTRAS INFORMAÇÕES"
            .Range("B30").Value = ""
            .Range("A31").Value = "QUANTIDADE E RECEBIMENTO"
            .Range("B31").Value = vContagem
            .Range("A32").Value = "VALOR EM DESCONTO"
            .Range("B32").Value = Format(vValor_Desconto, "#0.00")

            .Range("A33").Value = "VALOR DE OUTRAS ENTRADAS"
            .Range("B33").Value = Format(vVALOR_GARCOM, "#0.00")
            .Range("A34").Value = "VALOR DE ENTREGA"
            .Range("B34").Value = Format(vVALOR_ENTREGA, "#0.00")
            .Range("A35").Value = ""
            .Range("B35").Value = ""
            Dim A As String = "A"
            Dim B As String = "B"
            ' Rows 36 and 37 are left blank, and the counter is moved past 38 before the
            ' withdrawal section starts.
            Dim vLinhaID As Integer = 38
            Dim vColuna As String = B & vLinhaID
            .Range(vColuna).Value = ""
            .Range(vColuna).Value = ""
            vLinhaID += 1
            '===============================
            '==== BUSCAR SANGRIAS ===========
            Dim TB_CAIXA As New ADODB.Recordset
            TB_CAIXA = New ADODB.Recordset
            TB_CAIXA.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Every movement row of this box is read, but the loop below lists only those with a
            ' positive withdrawal amount. The header is written as soon as any row exists, even if
            ' none has a withdrawal.
            TB_CAIXA.Open("Select * from caixa where id_caixa = '" & Replace(Replace(lbl_prox_caixa.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB_CAIXA.RecordCount > 0 Then
                TB_CAIXA.MoveFirst()
                .Range("A" & vLinhaID).Value = "SANGRIAS EFETUADAS"
                .Range("B" & vLinhaID).Value = ""
                vLinhaID += 1
                Do While TB_CAIXA.EOF = False
                    ' Each withdrawal gets its own row, with the amount in column A and its
                    ' observation in column B.
                    If CDbl(TB_CAIXA.Fields("valor_sangria").Value) > 0 Then
                        .Range("A" & vLinhaID).Value = Format(TB_CAIXA.Fields("valor_sangria").Value, "#0.00")
                        .Range("B" & vLinhaID).Value = TB_CAIXA.Fields("observacao").Value
                        vLinhaID += 1
                    End If
                    TB_CAIXA.MoveNext()
                Loop
            End If
            '===============================
            .Range(vColuna).Value = ""
            .Range(vColuna).Value = ""
            vLinhaID += 1

            ' Each user's lines for this box are queried one user at a time, with one query per
            ' user row, and their valor_total values are summed.
            If vImprimirResumoGarcom = "Sim" Then '=============== GARÇONS
                .Range(A & vLinhaID).Value = "RESUMO DOS GARÇONS"
                .Range(B & vLinhaID).Value = ""
                vLinhaID += 1
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from usuario", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While TB.EOF = False
                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBPESQ.Open("Select * from comanda_b_temp where id_usuario = '" & Replace(Replace(TB.Fields("id_usuario").Value & "", "\", "\\"), "'", "''") & "' and id_caixa = '" & Replace(Replace(lbl_prox_caixa.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        ' The sum is reset for every user so one user's total does not carry into
                        ' the next.
                        vSoma_Valor = 0
                        If TBPESQ.RecordCount > 0 Then
                            TBPESQ.MoveFirst()
                            Do While TBPESQ.EOF = False
                                vSoma_Valor += TBPESQ.Fields("valor_total").Value
                                TBPESQ.MoveNext()
                            Loop
                            ' Users whose lines total zero, or who have no lines at all, get no
                            ' row.
                            If vSoma_Valor > 0 Then
                                .Range(A & vLinhaID).Value = TB.Fields("id_usuario").Value
                                .Range(B & vLinhaID).Value = Format(vSoma_Valor, "#0.00")
                                vLinhaID += 1
                            End If
                        End If
                        ' The outer loop advances here. The inner recordset is replaced on the
                        ' next pass, not closed.
                        TB.MoveNext()
                    Loop
                End If
            End If
            .Range(A & vLinhaID).Value = ""
            .Range(B & vLinhaID).Value = ""
            vLinhaID += 1

            '======================== PRODUTOS =========================================
            .Range(A & vLinhaID).Value = "RESUMO DOS PRODUTOS"
            .Range(B & vLinhaID).Value = ""
            vLinhaID += 1
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' This query and the ones below filter by vCODIGOCAIXA, while the sections above use
            ' lbl_prox_caixa.Text. Here it only decides whether to print a warning banner; the
            ' item details are listed later, when vImprimirItensCancelados is "Sim".
            TBPESQ.Open("Select * from itens_excluidos where id_caixa = '" & Replace(Replace(vCODIGOCAIXA, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                .Range(A & vLinhaID).Value = "***** EXISTEM ITENS EXCLUÍDOS *****"
                .Range(B & vLinhaID).Value = ""
                vLinhaID += 1
                .Range(A & vLinhaID).Value = ""
                .Range(B & vLinhaID).Value = ""
                vLinhaID += 1
            End If
            .Range(A & vLinhaID).Value = "QUANTIDADE"
            .Range(B & vLinhaID).Value = "COD.PRODUTO"
            .Range("C" & vLinhaID).Value = "DESCRICAO"
            .Range("D" & vLinhaID).Value = "TOTAL"
            .Range("E" & vLinhaID).Value = "REFERENCIA"
            .Range("F" & vLinhaID).Value = "HORARIO LÇTO"
            vLinhaID += 1

            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Ordering by id_produto keeps lines of the same product next to each other in the
            ' sheet.
            TBPESQ.Open("Select * from comanda_b_temp where id_caixa = '" & Replace(Replace(vCODIGOCAIXA, "\", "\\"), "'", "''") & "' order by id_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim SRef4 As Double '=========== SOMA 4 DIGITOS
            Dim SRef5 As Double '=========== SOMA + DE 4 DIGITOS
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                Do While TBPESQ.EOF = False
                    .Range(A & vLinhaID).Value = TBPESQ.Fields("quantidade").Value
                    .Range(B & vLinhaID).Value = TBPESQ.Fields("id_produto").Value
                    .Range("C" & vLinhaID).Value = TBPESQ.Fields("descricao_produto").Value
                    .Range("D" & vLinhaID).Value = TBPESQ.Fields("valor_total").Value
                    .Range("E" & vLinhaID).Value = TBPESQ.Fields("id_referencia").Value
                    .Range("F" & vLinhaID).Value = TBPESQ.Fields("horario_lcto").Value
                    vLinhaID += 1
                    ' Reference length splits the totals. For example, "1234" (4 characters) goes
                    ' to SRef4, shown as VALOR NA MESA, and "12345" goes to SRef5, shown as VALOR
                    ' NO DELIVERY. A reference shorter than 4 characters, such as "12", is listed
                    ' but counted in neither.
                    If Len(TBPESQ.Fields("id_referencia").Value) = 4 Then
                        SRef4 += TBPESQ.Fields("valor_total").Value
                    Else
                        If Len(TBPESQ.Fields("id_referencia").Value) > 4 Then
                            SRef5 += TBPESQ.Fields("valor_total").Value
                        End If
                    End If
                    TBPESQ.MoveNext()
                Loop
            End If
            ' SRef4 and SRef5 start at zero, so when no product lines exist both rows still
            ' appear, showing zero.
            .Range("A" & vLinhaID).Value = "VALOR NA MESA"
            .Range("B" & vLinhaID).Value = Format(SRef4, "#0.00")
            vLinhaID += 1
            .Range("A" & vLinhaID).Value = "VALOR NO DELIVERY"
            .Range("B" & vLinhaID).Value = Format(SRef5, "#0.00")
            vLinhaID += 1
            '================================================================================================

            .Range(A & vLinhaID).Value = ""
            .Range(B & vLinhaID).Value = ""
            vLinhaID += 1
            .Range(A & vLinhaID).Value = "TOTAL DOS PRODUTOS"
            ' vSOMA_TOTAL comes from outside this method and is not recomputed from the lines
            ' listed above. It goes in column D so it lines up under the TOTAL header.
            .Range("D" & vLinhaID).Value = Format(vSOMA_TOTAL, "#0.00")
            vLinhaID += 1

            .Range(A & vLinhaID).Value = ""
            .Range(B & vLinhaID).Value = ""
            vLinhaID += 1

            If vImprimirItensCancelados = "Sim" Then '======= ITENS CANCELADOS
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPESQ.Open("Select * from itens_excluidos where id_caixa = '" & Replace(Replace(vCODIGOCAIXA, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' The section, including its header rows, is written only when excluded items
                ' exist for this box.
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    .Range(A & vLinhaID).Value = "***** ITENS EXCLUÍDOS *****"
                    vLinhaID += 1
                    .Range(A & vLinhaID).Value = "COMANDA"
                    .Range(B & vLinhaID).Value = "QUANTIDADE"
                    .Range("C" & vLinhaID).Value = "PRODUTO"
                    vLinhaID += 1
                    ' Each excluded item takes one row, with its reference in A, its status column
                    ' in B and its description in C.
                    Do While TBPESQ.EOF = False
                        .Range(A & vLinhaID).Value = TBPESQ.Fields("id_referencia").Value
                        .Range(B & vLinhaID).Value = TBPESQ.Fields("status").Value
                        .Range("C" & vLinhaID).Value = TBPESQ.Fields("descricao_produto").Value
                        vLinhaID += 1
                        TBPESQ.MoveNext()
                    Loop
                End If
            End If
            '==================================================

        End With

        ' Only the local worksheet reference is dropped here. The workbook and application objects
        ' are released after saving.
        psheet = Nothing

        ' The folder is fixed and must already exist for SaveAs to succeed. The name is
        ' timestamped to the second, so two calls within the same second target the same file.
        xlBooks.SaveAs("c:\MidaLin\Excel\DropBox\" & nomeArquivo)
        xlBooks.Close()
        xlAppExcelApp.Quit()
        ' Releasing the workbook and then the application drops their COM wrappers right away, so
        ' those references do not keep Excel alive until garbage collection.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlBooks)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlAppExcelApp)

    End Sub

End Class
