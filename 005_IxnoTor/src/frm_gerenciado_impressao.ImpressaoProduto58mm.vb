' Draws a one-page slip for a single ordered product as the PrintPage handler of the form's
' ImpProduto158mm print document. Its content comes from shared variables (reference code, order
' number, waiter, optional customer name and product name) and from the quantidade and observacao
' fields of TB3. The four header rows sit at fixed y positions. Everything below them is placed
' through the running counter vcontador_linha1, so each block must advance that counter before the
' next is drawn. The handler clears VNOME_PRODUTO and vPESQUISA_USUARIO as it runs, so callers
' must set VNOME_PRODUTO and position TB3 before each print.
Imports System.Drawing.Color
Imports System.Drawing.Printing
Partial Public Class frm_gerenciado_impressao
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once per page that ImpProduto158mm prints. It reads no parameters beyond the Graphics
    ''' surface: all text comes from shared state, so that state must be ready before printing
    ''' starts.
    ''' </summary>
    Private Sub Impproduto158mm_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpProduto158mm.PrintPage

        ' Both fonts are created on every call. The bold one is for the reference, order, date and
        ' customer rows. The smaller regular one is for the waiter, column heading, product and
        ' note rows.
        Dim stringFont01 As New Font("Arial", 10.875, FontStyle.Bold)
        Dim stringFont02 As New Font("Arial", 8.7, FontStyle.Regular)

        ' A reference of exactly four characters is labelled as a table ("MESA"). Any other
        ' length, including empty, is labelled "TELEFONE". For example, "0012" prints "MESA:
        ' 0012", while "12345" prints "TELEFONE:  12345".
        If Len(vCODIGO_REFERENCIA) = 4 Then
            e.Graphics.DrawString("MESA:  " & vCODIGO_REFERENCIA, stringFont01, Brushes.Black, 0, 0, New StringFormat())
        Else
            e.Graphics.DrawString("TELEFONE:  " & vCODIGO_REFERENCIA, stringFont01, Brushes.Black, 0, 0, New StringFormat())
        End If
        ' The header rows use fixed y values 0, 20, 40 and 60 rather than vcontador_linha1, so
        ' they never shift when the content below grows.
        e.Graphics.DrawString("COMANDA         : " & mod_variavel.vPesquisa1, stringFont01, Brushes.Black, 0, 20, New StringFormat())
        ' The date is the Value of lbl_data formatted as day/month/year, and the time is taken
        ' from the text of lbl_hora.
        e.Graphics.DrawString("Data:" & Format(Me.lbl_data.Value, "dd/MM/yyyy") & " - " & Format(Me.lbl_hora.Text, ""), stringFont01, Brushes.Black, 0, 40, New StringFormat())
        ' Unlike the header rows above it, the waiter code and name use the smaller regular font.
        e.Graphics.DrawString("COD.GARCOM: " & vCodigoGarcom & " - " & vNomeGarcom, stringFont02, Brushes.Black, 0, 60, New StringFormat())

        ' The body starts at y = 80, just under the waiter row. Resetting the counter here means a
        ' value left from an earlier print does not affect placement.
        vcontador_linha1 = 80
        ' The customer row is drawn only when vNOME_RETIRA is non-empty, and only then does the
        ' counter advance. Without a customer, the column heading moves up by one vespaco_linha.
        If vNOME_RETIRA <> "" Then
            e.Graphics.DrawString("CLIENTE: " & vNOME_RETIRA, stringFont01, Brushes.Black, 0, vcontador_linha1, New StringFormat())
            vcontador_linha1 = vcontador_linha1 + vespaco_linha
        End If
        ' The column heading is always drawn at the counter's current position and is followed by
        ' one line advance.
        e.Graphics.DrawString("Qtde     Produto", stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
        vcontador_linha1 = vcontador_linha1 + vespaco_linha

        ' vPESQUISA_USUARIO is cleared as a side effect of printing. It takes no part in the
        ' drawing.
        vPESQUISA_USUARIO = ""

        ' Product names wrap at 27 characters: up to 27 fit on one line after the quantity, and
        ' longer names continue on a second line.
        If Len(VNOME_PRODUTO) <= 27 Then
            ' The quantity comes from the quantidade field of TB3 and is joined to the name with "
            ' - ".
            e.Graphics.DrawString(TB3.Fields("quantidade").Value & " - " & VNOME_PRODUTO, stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
        Else
            e.Graphics.DrawString(TB3.Fields("quantidade").Value & " - " & Mid(VNOME_PRODUTO, 1, 27), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
            ' The continuation line sits a fixed 15 units lower, not one vespaco_linha.
            vcontador_linha1 = vcontador_linha1 + 15
            ' Mid from position 28 with length 54 prints characters 28 through 81, indented by
            ' five spaces. For example, a 40-character name prints characters 1–27, then 28–40 on
            ' the next line. Characters past position 81 are never printed.
            e.Graphics.DrawString("     " & Mid(VNOME_PRODUTO, 28, 54), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
        End If
        ' A fixed 20-unit gap separates the product from the note, whether the name took one line
        ' or two.
        vcontador_linha1 = vcontador_linha1 + 20
        ' The note is cut into 40-character slices, one per line. The branch is chosen by length
        ' so that ceil(length / 40) lines are drawn, each followed by one vespaco_linha advance.
        ' An empty note draws nothing and leaves the counter where it is.
        If TB3.Fields("observacao").Value <> "" Then
                If Len(TB3.Fields("observacao").Value) <= 40 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 40 And Len(TB3.Fields("observacao").Value) <= 80 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 80), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 80 And Len(TB3.Fields("observacao").Value) <= 120 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 120 And Len(TB3.Fields("observacao").Value) <= 160 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 160 And Len(TB3.Fields("observacao").Value) <= 200 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 200 And Len(TB3.Fields("observacao").Value) <= 240 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 240 And Len(TB3.Fields("observacao").Value) <= 280 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 280 And Len(TB3.Fields("observacao").Value) <= 320 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 281, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                ElseIf Len(TB3.Fields("observacao").Value) > 320 Then
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 281, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                    e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 321, 40), stringFont02, Brushes.Black, 0, vcontador_linha1, New StringFormat())
                    vcontador_linha1 = vcontador_linha1 + vespaco_linha
                End If
        End If

        ' The handler never asks for a continuation page, so anything drawn past the printable
        ' area is clipped rather than carried onto another page.
        e.HasMorePages = False
        ' Clearing VNOME_PRODUTO means the caller must set it again before the next print. If it
        ' is not set, the product row shows only the quantity followed by " - ".
        VNOME_PRODUTO = ""
        ' The fonts are created per call and released here because they hold GDI resources.
        stringFont01.Dispose()
        stringFont02.Dispose()
    End Sub



End Class
