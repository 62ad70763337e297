' Searches delivery orders with status '5' for the current restaurant within a chosen date range.
' It lists each order's date, rating and review text in the grid, and counts how many orders have
' each rating from 1 to 5. Rotina_Pesquisar does all the work. It uses the shared recordset TB,
' the connection ConexaoK and the company code vCodigoEmpresa. The search button runs it, the
' clear button empties only the grid, and the exit button closes the form.
Imports ADODB


Public Class frm_pesq_avaliacao


    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar()
    End Sub
    ''' <summary>
    ''' Clears the grid first so repeated searches replace rows instead of appending. The five
    ''' counters are locals, so each search starts its counts at zero.
    ''' </summary>
    Private Sub Rotina_Pesquisar()


        dbg_pesquisa.Rows.Clear()
        ' A client-side cursor lets RecordCount return the real row count, which the check below
        ' depends on.
        TB = New Recordset : TB.CursorLocation = CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = ConexaoK
        cmd.CommandText = "Select * from delivery_a where data_emissao >= ? and data_emissao <= ? AND id_restaurante = ? and status_pedido = '5'"
        ' Dates are sent as yyyy/MM/dd text, and both ends of the range are inclusive through >=
        ' and <=.
        cmd.Parameters.Append(cmd.CreateParameter("data_inicial", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, Format(dt_data_inicial.Value, "yyyy/MM/dd")))
        cmd.Parameters.Append(cmd.CreateParameter("data_final", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, Format(dt_data_final.Value, "yyyy/MM/dd")))
        cmd.Parameters.Append(cmd.CreateParameter("id_restaurante", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, CStr(vCodigoEmpresa)))
        TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim contarum As Integer
        Dim contardois As Integer
        Dim contartres As Integer
        Dim contarquatro As Integer
        Dim contarcinco As Integer

        ' With no matching rows the loop is skipped, and every count label and the total show 0.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do Until TB.EOF = True

                Dim row As New DataGridViewRow
                row.CreateCells(dbg_pesquisa)

                ' Cell order must match the grid's columns: date as dd/MM/yyyy, then rating, then
                ' review text.
                row.Cells(0).Value = (Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy"))
                row.Cells(1).Value = TB.Fields("nota").Value
                row.Cells(2).Value = TB.Fields("avaliacao").Value
                dbg_pesquisa.Rows.Add(row)

                ' Ratings are compared with the strings "1" to "5". Any other value still appears
                ' in the grid but is not counted, so the total can be smaller than the number of
                ' grid rows. For example, ratings 5, 5, 3 and 0 give lbl_cinco 2, lbl_tres 1 and
                ' total 3.
                If TB.Fields("nota").Value = "1" Then
                    contarum = contarum + 1
                Else
                    If TB.Fields("nota").Value = "2" Then
                        contardois = contardois + 1
                    Else
                        If TB.Fields("nota").Value = "3" Then
                            contartres = contartres + 1
                        Else
                            If TB.Fields("nota").Value = "4" Then
                                contarquatro = contarquatro + 1
                            Else
                                If TB.Fields("nota").Value = "5" Then
                                    contarcinco = contarcinco + 1
                                End If
                            End If
                        End If
                    End If
                End If

                TB.MoveNext()
            Loop
        End If
        TB.Close()
        lbl_uma.Text = contarum
        lbl_duas.Text = contardois
        lbl_tres.Text = contartres
        lbl_quatro.Text = contarquatro
        lbl_cinco.Text = contarcinco

        ' The total is only the sum of the five rating counts, not the number of rows fetched.
        lbl_total.Text = contarum + contardois + contartres + contarquatro + contarcinco

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        ' Only the grid is cleared; the count and total labels keep the last search's values.
        dbg_pesquisa.Rows.Clear()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub lbl_cinco_Click(sender As Object, e As EventArgs) Handles lbl_cinco.Click

    End Sub

    Private Sub PictureBox13_Click(sender As Object, e As EventArgs) Handles PictureBox13.Click

    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click

    End Sub

    Private Sub PictureBox11_Click(sender As Object, e As EventArgs) Handles PictureBox11.Click

    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub

    Private Sub lbl_total_Click(sender As Object, e As EventArgs) Handles lbl_total.Click

    End Sub

    Private Sub frm_pesq_avaliacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

End Class
