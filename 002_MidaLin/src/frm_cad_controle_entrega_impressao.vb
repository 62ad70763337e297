' Prints a delivery or pickup list for the date picked on the form. Button1 opens the shared
' recordset TB with that day's delivery rows and starts a print job. ImpRomaneio_PrintPage then
' walks TB row by row, drawing each customer's phone and name and, when the checkbox is set, that
' customer's unpaid items. TB's current row and the shared counter vContador carry state across
' pages, so TB must be open and on its first row before Print is called. On load, the printer
' combo box is filled from a text file.
Imports System.Drawing.Printing

Public Class frm_cad_controle_entrega_impressao
    Private WithEvents ImpRomaneio As PrintDocument
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The two radio options pick which date column, data_entrega or data_retirada, is matched
        ' against the picker value formatted as yyyy/MM/dd.
        If opt_entrega.Checked = True Then
            TB.Open("Select * from delivery where data_entrega = '" & Format(Me.dt_data.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            If opt_retirada.Checked = True Then
                TB.Open("Select * from delivery where data_retirada = '" & Format(Me.dt_data.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If
        ' The client-side cursor set above makes RecordCount available, and a day with no rows
        ' prints nothing.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            TB.MoveFirst()
            Me.ImpRomaneio = New PrintDocument
            Me.ImpRomaneio.Print()
        End If
        ' TB is closed only after Print returns, once every page has been drawn from it.
        If TB.State = ADODB.ObjectStateEnum.adStateOpen Then
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Lays out one page, with header lines at y 0, 25 and 50 and body rows from y 75.
    ''' </summary>
    Private Sub ImpRomaneio_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpRomaneio.PrintPage
        Dim FonteT As New Font("Arial", 12, FontStyle.Bold)
        Dim Fonte As New Font("Arial", 8, FontStyle.Regular)
        Dim X As Single
        X = e.MarginBounds.Left
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, FonteT, Brushes.Black, 0, 0, New StringFormat)
        End If
        TBPESQ.Close()
        e.Graphics.DrawString("Data:" & Now, Fonte, Brushes.Black, 0, 25, New StringFormat)
        If opt_entrega.Checked = True Then
            e.Graphics.DrawString("COMANDA DE ENTREGA", Fonte, Brushes.Black, 0, 50, New StringFormat)
        Else
            e.Graphics.DrawString("COMANDA DE RETIRADA", Fonte, Brushes.Black, 0, 50, New StringFormat)
        End If
        ' The counter is reset on each page, so every page repeats the header and starts its body
        ' at 75.
        vContador = 75
        While Not TB.EOF()
            ' The vContador > 75 test lets the first customer on a page print even if it
            ' overflows, so each page moves TB forward. TB stays on the row that was not printed,
            ' and the next PrintPage call resumes there.
            If vContador > 75 And vContador + 25 > e.MarginBounds.Bottom Then
                e.HasMorePages = True
                FonteT.Dispose()
                Fonte.Dispose()
                Exit Sub
            End If
            ' The phone is right-aligned in 15 characters, and the name is cut or padded to 24.
            e.Graphics.DrawString(TB.Fields("telefone").Value.ToString.PadLeft(15, " ") & " " & Mid(TB.Fields("nome_cliente").Value, 1, 24).PadRight(24, " "), Fonte, Brushes.Black, 0, vContador, New StringFormat)

            vContador = vContador + 25
            If Me.chk_incluir_produto.Checked = True Then
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Dim cmdProduto As New ADODB.Command
                cmdProduto.ActiveConnection = Conexao
                ' Items are matched on the customer's phone as id_referencia, and only rows whose
                ' pago value is "Nao" are listed.
                cmdProduto.CommandText = "Select * from comanda_b where id_referencia = ? and pago = ?"
                cmdProduto.Parameters.Append(cmdProduto.CreateParameter("id_referencia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TB.Fields("telefone").Value.ToString))
                cmdProduto.Parameters.Append(cmdProduto.CreateParameter("pago", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, "Nao"))
                TBPESQ.Open(cmdProduto, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    While Not TBPESQ.EOF
                        e.Graphics.DrawString(TBPESQ.Fields("quantidade").Value & " - " & Mid(TBPESQ.Fields("descricao_produto").Value, 1, 40).PadRight(40, " "), Fonte, Brushes.Black, 0, vContador, New StringFormat)
                        TBPESQ.MoveNext()
                        vContador = vContador + 25
                    End While
                End If
                TBPESQ.Close()
            End If
            TB.MoveNext()

            ' Example: a customer with two items is drawn at 75 and the items at 100 and 125. The
            ' counter is then 150, and adding 50 puts the next customer at 200.
            vContador = vContador + 50
        End While

        e.Graphics.DrawString("Fim", Fonte, Brushes.Black, 0, vContador, New StringFormat)
        ' Every customer has been drawn, so this is the last page.
        e.HasMorePages = False
        FonteT.Dispose()
        Fonte.Dispose()
    End Sub

    Private Sub frm_cad_controle_entrega_impressao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Caixa()
    End Sub
    Private Sub Carregar_Caixa()
        ' The combo box takes the list that lerArquivoCaixa returns for this file path with a
        ' comma separator.
        Me.cmb_impressora_caixa.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\midalin\caixa.txt", ",")
    End Sub
End Class
