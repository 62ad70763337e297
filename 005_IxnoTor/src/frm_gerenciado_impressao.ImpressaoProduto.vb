' Draws one page for the ImpProduto1 print job: a header that labels the reference as MESA or
' TELEFONE, the order number, the date and time, and the waiter, then an optional customer line,
' one product with its quantity, and the product's observation wrapped into 40-character lines.
' The text comes from form-level fields and from the current values of TB3's quantidade and
' observacao fields, so all of these must be set before the print is started. The vertical
' position is kept in the shared field vcontador_linha1. It is reset to 80 below the fixed header
' and then advanced by vespaco_linha, 15 or 20 after each drawn line. After drawing, the page is
' marked as the last one and VNOME_PRODUTO is emptied, so each print needs the product name set
' again.
Partial Public Class frm_gerenciado_impressao
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once per page that ImpProduto1 requests; because it sets HasMorePages to False, a print
    ''' job produces exactly one page. Every string is drawn at x = 0, and only the y position
    ''' changes from line to line.
    ''' </summary>
    Private Sub Impproduto1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpProduto1.PrintPage


        Dim FonCab1 As Font
        Dim FonItens As Font


        ' The fonts are created on each call and disposed at the end of the handler. The 11-point
        ' bold font is used for the header and customer lines, and the 9-point font for the
        ' waiter, column heading, product and observation lines.
        FonCab1 = New Drawing.Font("Arial", 11, FontStyle.Bold)
        FonItens = New Drawing.Font("Arial", 9, FontStyle.Regular)

        ' A reference of exactly four characters is labelled MESA, and any other length, including
        ' an empty reference, is labelled TELEFONE; for example, "0012" prints as "MESA:  0012".
        If Len(vCODIGO_REFERENCIA) = 4 Then
            e.Graphics.DrawString("MESA:  " & vCODIGO_REFERENCIA, FonCab1, System.Drawing.Brushes.Black, 0, 0, New StringFormat)
        Else
            e.Graphics.DrawString("TELEFONE:  " & vCODIGO_REFERENCIA, FonCab1, System.Drawing.Brushes.Black, 0, 0, New StringFormat)
        End If
        ' The fixed header rows sit at y = 0, 20, 40 and 60, so the header takes the first 80
        ' units whatever value vespaco_linha has.
        e.Graphics.DrawString("COMANDA         : " & vPesquisa1, FonCab1, System.Drawing.Brushes.Black, 0, 20, New StringFormat)
        e.Graphics.DrawString("Data:" & Format(lbl_data.Value, "dd/MM/yyyy") & " - " & Format(lbl_hora.Text, ""), FonCab1, System.Drawing.Brushes.Black, 0, 40, New StringFormat)
        ' The waiter code and name share one line in the smaller font, joined by " - ".
        e.Graphics.DrawString("COD.GARCOM: " & vCodigoGarcom & " - " & vNomeGarcom, FonItens, System.Drawing.Brushes.Black, 0, 60, New StringFormat)

        ' Resets the running y to just below the fixed header. vcontador_linha1 is a field rather
        ' than a local variable, so without this reset it would keep the position left by an
        ' earlier print and push the whole body down the page.
        vcontador_linha1 = 80
        ' The customer line is optional; when vNOME_RETIRA is empty, the column heading moves up
        ' into its place at y = 80.
        If vNOME_RETIRA <> "" Then
            e.Graphics.DrawString("CLIENTE: " & vNOME_RETIRA, FonCab1, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
            vcontador_linha1 = vcontador_linha1 + vespaco_linha
        End If

        ' The column heading comes right after the header or the customer line, and the product
        ' line is placed one vespaco_linha below it.
        e.Graphics.DrawString("Qtde     Produto", FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
        vcontador_linha1 = vcontador_linha1 + vespaco_linha

        vPESQUISA_USUARIO = ""

        ' The threshold tests only the name's length and not the quantity prefix, so a
        ' 27-character name with quantity "2" prints as a single 31-character line without
        ' truncation.
        If Len(VNOME_PRODUTO) <= 27 Then
            ' A short name prints as the quantity, " - " and the name on one line, with no wrap
            ' and no extra advance.
            e.Graphics.DrawString(TB3.Fields("quantidade").Value & " - " & VNOME_PRODUTO, FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
        Else
            ' Worked case: with quantity "2", the prefix "2 - " is 4 characters, so the first line
            ' holds the prefix plus name characters 1 to 25, and the next line starts at name
            ' position 30 - 4 = 26. A 28-character name therefore prints 25 characters here and 3
            ' on the indented line.
            e.Graphics.DrawString(Mid(TB3.Fields("quantidade").Value & " - " & VNOME_PRODUTO, 1, 29), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
            ' The wrapped name advances by a fixed 15 rather than by vespaco_linha, so a long name
            ' pushes everything below down 15 units more than a short name does.
            vcontador_linha1 = vcontador_linha1 + 15

            ' Indented five spaces, taken from the first name character the line above left out,
            ' for up to 54 characters. Characters after those never print.
            e.Graphics.DrawString("     " & Mid(VNOME_PRODUTO, 30 - Len(TB3.Fields("quantidade").Value & " - "), 54), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
        End If


        ' Adds a gap of 20 after the product, whether the name took one line or two.
        vcontador_linha1 = vcontador_linha1 + 20

        ' The observation block is drawn only when the field is non-empty. Each branch draws
        ' ceil(length / 40) lines of up to 40 characters and advances vespaco_linha after each, so
        ' the only lasting effect of which branch ran is the final y.
        If TB3.Fields("observacao").Value <> "" Then

            ' Example: a 95-character note falls in the 81 to 120 branch and prints characters
            ' 1–40, 41–80 and 81–95 on three lines, ending 3 × vespaco_linha lower.
            If Len(TB3.Fields("observacao").Value) <= 40 Then
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha

            ElseIf Len(TB3.Fields("observacao").Value) > 40 And Len(TB3.Fields("observacao").Value) <= 80 Then
                ' From 41 to 80 characters the note needs exactly two lines; the second slice
                ' starts at character 41 and takes whatever remains.
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 80), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha

            ElseIf Len(TB3.Fields("observacao").Value) > 80 And Len(TB3.Fields("observacao").Value) <= 120 Then
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha

            ElseIf Len(TB3.Fields("observacao").Value) > 120 And Len(TB3.Fields("observacao").Value) <= 160 Then
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha

            ElseIf Len(TB3.Fields("observacao").Value) > 160 And Len(TB3.Fields("observacao").Value) <= 200 Then
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha

            ElseIf Len(TB3.Fields("observacao").Value) > 200 And Len(TB3.Fields("observacao").Value) <= 240 Then
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha

            ElseIf Len(TB3.Fields("observacao").Value) > 240 And Len(TB3.Fields("observacao").Value) <= 280 Then
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha

            ElseIf Len(TB3.Fields("observacao").Value) > 280 And Len(TB3.Fields("observacao").Value) <= 320 Then
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 281, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha

            ElseIf Len(TB3.Fields("observacao").Value) > 320 Then
                ' Above 320 characters, nine lines are drawn, covering characters 1 to 360;
                ' characters from the 361st onward are not printed by this branch.
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 1, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 41, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 81, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 121, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 161, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 201, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 241, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 281, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha
                e.Graphics.DrawString(Mid(TB3.Fields("observacao").Value, 321, 40), FonItens, System.Drawing.Brushes.Black, 0, vcontador_linha1, New StringFormat)
                vcontador_linha1 = vcontador_linha1 + vespaco_linha

            End If

        End If

        ' Marks this page as the last one, so the print job ends after a single call to this
        ' handler.
        e.HasMorePages = False

        ' After this reset, a later print that does not set VNOME_PRODUTO again prints the
        ' quantity followed by " - " and no name, because an empty name passes the 27-character
        ' test.
        VNOME_PRODUTO = ""

        ' The two fonts were created at the start of this call, so they are released here once the
        ' last string has been drawn.
        FonCab1.Dispose()
        FonItens.Dispose()

    End Sub


End Class
