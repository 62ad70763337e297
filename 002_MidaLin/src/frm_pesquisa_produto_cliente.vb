''' <summary>
''' Lets the user pick a client, by typing a phone number or by choosing a company name, and then
''' lists that client's order lines with a grand total. On load the grid is styled and the name
''' combo is filled. The two LostFocus handlers keep the phone box and the name combo in step by
''' looking each one up in the cliente table. The search button then queries comanda_b by the phone
''' text. Every handler shares the one recordset TB and the connection Conexao, so each closes TB
''' before reopening it and none relies on rows another handler left behind.
''' </summary>
Public Class frm_pesquisa_produto_cliente

    Private Sub frm_pesquisa_produto_cliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Header colours set below only show once the grid's visual styles for headers are
        ' switched off.
        dbg_pesquisa.EnableHeadersVisualStyles = False
        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Carregar_Cliente()

    End Sub

    ''' <summary>
    ''' Adds every client name to the combo in alphabetical order. It only adds and never clears, so
    ''' a second call would list each name twice.
    ''' </summary>
    Private Sub Carregar_Cliente()
        If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
        TB = New ADODB.Recordset()
        ' A client-side cursor gives an exact RecordCount, which the checks that follow in every
        ' handler depend on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF = False

                cmb_cliente.Items.Add(TB.Fields("razao_social").Value)

                TB.MoveNext()

            Loop

        End If

    End Sub

    Private Sub txt_cliente_TextChanged(sender As Object, e As EventArgs) Handles txt_cliente.TextChanged

    End Sub

    ''' <summary>
    ''' Fills the name combo from the phone number, and an empty box is skipped. An unknown number
    ''' shows a notice, clears the box and returns focus so the user retypes it.
    ''' </summary>
    Private Sub txt_cliente_LostFocus(sender As Object, e As EventArgs) Handles txt_cliente.LostFocus
        If txt_cliente.Text <> "" Then

            If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
            TB = New ADODB.Recordset()
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Backslashes and single quotes are doubled before the text goes into the SQL literal,
            ' so a value such as D'Ávila stays inside the quotes.
            TB.Open("Select * from cliente where telefone_1 = '" & Replace(Replace(txt_cliente.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                ' When several clients share the phone number, only the first row returned is
                ' used.
                cmb_cliente.Text = TB.Fields("razao_social").Value

            Else

                MsgBox("Registro não encontrado.", vbInformation, "Aviso")
                txt_cliente.Text = ""
                txt_cliente.Focus()


            End If
        End If

    End Sub

    Private Sub cmb_cliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_cliente.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Works like the phone lookup in reverse: a chosen or typed name fills the phone box from
    ''' telefone_1. On a miss it clears the phone box, not the combo.
    ''' </summary>
    Private Sub cmb_cliente_LostFocus(sender As Object, e As EventArgs) Handles cmb_cliente.LostFocus
        If cmb_cliente.Text <> "" Then

            If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
            TB = New ADODB.Recordset()
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where razao_social = '" & Replace(Replace(cmb_cliente.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                txt_cliente.Text = TB.Fields("telefone_1").Value

            Else

                MsgBox("Registro não encontrado.", vbInformation, "Aviso")
                txt_cliente.Text = ""
                txt_cliente.Focus()


            End If

        End If

    End Sub

    ''' <summary>
    ''' Lists the comanda_b lines whose id_referencia equals the phone text. The grid, the total and
    ''' its label are reset first so that repeated searches do not pile up.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If txt_cliente.Text <> "" Then

            vSOMA_TOTAL = 0
            dbg_pesquisa.Rows.Clear()
            lbl_soma_total.Text = Format(vSOMA_TOTAL, "#0.00")

            If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
            TB = New ADODB.Recordset()
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' With no match, the grid stays empty and the label keeps the zero total set above,
            ' with no message shown.
            TB.Open("Select * from comanda_b where id_referencia = '" & Replace(Replace(txt_cliente.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                Do While TB.EOF = False

                    Dim row As New DataGridViewRow

                    row.CreateCells(dbg_pesquisa)

                    ' The grid's designer columns must exist in this order: date, quantity,
                    ' description, unit price, line total.
                    row.Cells(0).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                    row.Cells(1).Value = TB.Fields("quantidade").Value
                    row.Cells(2).Value = TB.Fields("descricao_produto").Value
                    row.Cells(3).Value = Format(TB.Fields("valor_unitario").Value, "#0.00")
                    row.Cells(4).Value = Format(TB.Fields("Valor_total").Value, "#0.00")

                    dbg_pesquisa.Rows.Add(row)

                    ' The sum uses the raw field value, not the formatted cell. For example, lines
                    ' of 10.5 and 4.25 give 14.75.
                    vSOMA_TOTAL = vSOMA_TOTAL + TB.Fields("valor_total").Value

                    TB.MoveNext()

                Loop

                lbl_soma_total.Text = Format(vSOMA_TOTAL, "#0.00")

            End If

        Else
            ' Reached only when the phone box is empty.
            MsgBox("Não existe informação para consulta.", vbInformation, "Aviso.")
            txt_cliente.Focus()
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
