' Loads the ticket text from the first row of the empresa table into a text box when the form
' opens, and on save prints it as a single page under a greeting with the customer name. The save
' handler copies the text into vBilhete before calling Print, and the PrintPage handler draws from
' that field, so edits made after saving are not printed.
Imports System.Drawing.Printing

Public Class frm_rel_bilhete

    Dim vBilhete As String
    WithEvents ImpBilhete As PrintDocument

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click

        Me.Close()


    End Sub

    Private Sub frm_rel_bilhete_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TB = New ADODB.Recordset

        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' With the client-side cursor set above, RecordCount gives the actual row count; an empty
        ' table leaves the text box unchanged.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Convert.ToString turns a database null into an empty string.
            txt_bilhete.Text = Convert.ToString(TB.Fields("bilhete").Value)
        End If


    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        vBilhete = txt_bilhete.Text

        ImpBilhete = New PrintDocument()
        ' Print raises PrintPage before it returns and sends the page to the default printer.
        ImpBilhete.Print()


    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs)

    End Sub

    Private Sub ImpBilhete_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpBilhete.PrintPage

        Dim printFont As Font = New Font("Lucida Handwriting", 10, FontStyle.Bold)
        Dim printFont1 As Font = New Font("Arial", 8, FontStyle.Regular)
        Dim vLinha As Single = e.MarginBounds.Left
        Dim vFormato As StringFormat = New StringFormat()

        ' Text is placed from the page origin, ignoring margins; the ticket line is drawn 40 units
        ' below the greeting.
        e.Graphics.DrawString("Olá " & txt_cliente.Text, printFont, Brushes.Black, 0, 0, vFormato)

        e.Graphics.DrawString(vBilhete, printFont, Brushes.Black, 0, 40, vFormato)

        vFormato.Dispose()
        printFont.Dispose()
        printFont1.Dispose()


        ' Only one page is ever printed.
        e.HasMorePages = False

    End Sub

End Class
