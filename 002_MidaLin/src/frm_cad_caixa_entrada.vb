' Records a cash entry for the open register, prints a one-page receipt and closes the form.
' Saving inserts a row into the caixa table through the shared ADODB connection, reading register
' details from frm_cad_caixa and the amount and note from this form's text boxes. It then picks
' one of two PrintDocument layouts by the global roll width and writes a log entry through the
' shared log variables. The text boxes are cleared only after printing, because the PrintPage
' handlers read them while the page is drawn.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Public Class frm_cad_caixa_entrada
    Private WithEvents ImpEntrada As PrintDocument
    Private WithEvents ImpEntrada58mm As PrintDocument
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Draws the wide-paper receipt at fixed vertical offsets 25 units apart, from the page's
    ''' top-left corner rather than its margins.
    ''' </summary>
    Private Sub ImpEntrada_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpEntrada.PrintPage
        Dim FonteImp As New Font("Arial", 15, FontStyle.Bold)
        Dim Fonte As New Font("Arial", 12, FontStyle.Regular)
        Dim PosInicial As Single = e.MarginBounds.Left

        e.Graphics.DrawString("Entrada de caixa", FonteImp, Brushes.Black, 0, 0, New StringFormat)
        e.Graphics.DrawString("Data:" & Format(frm_cad_caixa.lbl_data.Text, "") & " - " & Format(frm_cad_caixa.lbl_hora.Text, ""), Fonte, Brushes.Black, 0, 25, New StringFormat)
        e.Graphics.DrawString("-----------------------------------------------------", Fonte, Brushes.Black, 0, 50, New StringFormat)
        e.Graphics.DrawString("Valor R$: " & Me.txt_valor_sangria.Text, Fonte, Brushes.Black, 0, 75, New StringFormat)
        e.Graphics.DrawString("Obs:      " & Me.txt_motivo_sangria.Text, Fonte, Brushes.Black, 0, 100, New StringFormat)
        e.Graphics.DrawString("Fim.", Fonte, Brushes.Black, 0, 125, New StringFormat)
        FonteImp.Dispose()
        Fonte.Dispose()

        ' The receipt always fits on one page, so printing stops after this call.
        e.HasMorePages = False
    End Sub
    ''' <summary>
    ''' Narrow-roll layout: the same text in smaller fonts, without the dashed separator and the
    ''' closing line.
    ''' </summary>
    Private Sub ImpEntrada58mm_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpEntrada58mm.PrintPage
        Dim FonteImp As New Font("Arial", 10, FontStyle.Bold)
        Dim Fonte As New Font("Arial", 8, FontStyle.Regular)
        Dim PosInicial As Single = e.MarginBounds.Left

        e.Graphics.DrawString("Entrada de caixa", FonteImp, Brushes.Black, 0, 0, New StringFormat)
        e.Graphics.DrawString("Data:" & Format(frm_cad_caixa.lbl_data.Text, "") & " - " & Format(frm_cad_caixa.lbl_hora.Text, ""), Fonte, Brushes.Black, 0, 25, New StringFormat)
        e.Graphics.DrawString("Valor R$: " & Me.txt_valor_sangria.Text, Fonte, Brushes.Black, 0, 75, New StringFormat)
        e.Graphics.DrawString("Obs:      " & Me.txt_motivo_sangria.Text, Fonte, Brushes.Black, 0, 100, New StringFormat)
        FonteImp.Dispose()
        Fonte.Dispose()

        e.HasMorePages = False
    End Sub
    Private Function TextoSql(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' ADO parameters bind by position, so the call order must match the order of the ? marks in
    ''' the SQL. The size is at least 1 so an empty value still gets a positive length: "" gets size
    ''' 1, "12.50" gets size 5.
    ''' </summary>
    Private Sub AdicionarParametro(cmd As ADODB.Command, valor As String)
        If valor Is Nothing Then valor = ""
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, valor.Length), valor))
    End Sub
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' Only the eight ? placeholders take values from the form. Every other amount is fixed at
        ' '0' and the status at 'Pago', so the row holds nothing but this entry.
        sql = "insert into caixa(id_caixa,id_usuario,hora_abertura,hora_fechamento,data_fechamento,valor_total,valor_desconto,valor_dinheiro,valor_cheque,valor_cartao_debito,valor_cartao_credito,valor_ticket,status,valor_sangria,valor_entrada,valor_garcom,observacao,valor_troco,valor_fiado,valor_pagamento_parcial,chave,valor_entrega,valor_app_delivery) values (?,?, ?, ?,?,'0','0', '0','0','0', '0','0','Pago','0',?,'0',?,'0','0','0',?,'0','0')"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        AdicionarParametro(cmd, frm_cad_caixa.lbl_prox_caixa.Text)
        AdicionarParametro(cmd, frm_cad_caixa.txt_usuario.Text)
        AdicionarParametro(cmd, CStr(frm_cad_caixa.lbl_data.Value))
        AdicionarParametro(cmd, frm_cad_caixa.lbl_hora.Text)
        AdicionarParametro(cmd, frm_cad_caixa.lbl_data.Text)
        ' Swaps the decimal comma for a dot before storing, so "12,50" becomes "12.50".
        AdicionarParametro(cmd, Replace(Me.txt_valor_sangria.Text, ",", "."))
        AdicionarParametro(cmd, Me.txt_motivo_sangria.Text)
        ' The key joins the time, date and user text with no separators.
        AdicionarParametro(cmd, frm_cad_caixa.lbl_hora.Text & frm_cad_caixa.lbl_data.Text & frm_cad_caixa.txt_usuario.Text)
        cmd.Execute()

        ' Any value other than "58mm" falls back to the wide layout.
        If vTamanho_Bobina = "58mm" Then
            ImpEntrada58mm = New PrintDocument
            ImpEntrada58mm.Print()
        Else
            ImpEntrada = New PrintDocument
            ImpEntrada.Print()
        End If
        ' ================================================================================
        log_data = Now
        log_Usuario = frm_cad_caixa.txt_usuario.Text
        log_movimento = "Efetuado Entrada no valor de R$ " & Me.txt_valor_sangria.Text
        log_formulario = Me.Name
        Call Log()
        ' ================================================================================
        Me.txt_valor_sangria.Text = ""
        Me.txt_motivo_sangria.Text = ""
        Me.Close()
    End Sub
    Private Sub txt_valor_sangria_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_sangria.TextChanged
    End Sub
    ''' <summary>
    ''' Normalises the amount on leaving the field. Under a comma-decimal culture, "12,5" converts
    ''' to 12.5 and is shown as "12,50". Text that cannot convert raises InvalidCastException, which
    ''' is swallowed, so the text stays as typed. An empty box becomes "0,00".
    ''' </summary>
    Private Sub txt_valor_sangria_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_sangria.LostFocus
        Dim vResult As Double
        If Me.txt_valor_sangria.Text <> "" Then
            Try
                vResult = Me.txt_valor_sangria.Text
                Me.txt_valor_sangria.Text = vResult.ToString("#0.00")
            Catch ex As InvalidCastException
            End Try
        Else
            txt_valor_sangria.Text = "0,00"
        End If
    End Sub

    Private Sub frm_cad_caixa_entrada_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frm_cad_caixa_entrada_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Turns Enter into Tab so focus moves to the next field. Marking the key handled stops its
        ' default processing.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
