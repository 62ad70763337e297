' Handles item cancellation and printing of the credit ("fiado") receipt on the cashier form.
' Rotina_BT_Cancelar_Item asks for confirmation and, depending on the shared password and reason
' flags, collects a reason and either calls ExcluirItem directly or opens the password dialog.
' Button2 deletes one item by its internal id from both comanda_b and comanda_b_temp. The two
' PrintPage handlers draw the same receipt from the company table, the shared receivable number,
' the item grid and the shared customer fields; they differ in the title font size (12 vs 10
' point) and the last vertical step.
Imports ADODB
Imports System.Drawing.Printing

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A No answer exits before any shared state changes; every path that continues first sets
    ''' vOnde_Vou.
    ''' </summary>
    Private Sub Rotina_BT_Cancelar_Item()


        vPesquisa = MsgBox("Deseja excluir o item?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Informação.")

        If vPesquisa = vbNo Then

            Exit Sub

        End If

        ' This is set before any branch, so it already holds this value when ExcluirItem or the
        ' password dialog runs.
        vOnde_Vou = "CancelamentoIndividual"

        ' Only the exact string "Nao" skips the password dialog; any other value, including an
        ' empty one, takes the password path, which always demands a reason.
        If vSolicita_Senha_Cancelamento_Item = "Nao" Then

            ' Only the exact string "Sim" makes the reason mandatory here; otherwise the item is
            ' removed with whatever vMotivo_Cancelamento already held.
            If vSolicitar_Motivo_Cancelamento = "Sim" Then

                vMotivo_Cancelamento = InputBox("Informe o motivo do cancelamento.", "Motivo")

                ' InputBox returns an empty string both when the user cancels and when the box is
                ' left blank, so both abort the cancellation.
                If vMotivo_Cancelamento <> "" Then

                    ExcluirItem()

                Else

                    MsgBox("Obrigatório informar o motivo do cancelamento. Tente novamente.", MsgBoxStyle.Information, "Erro")

                    Exit Sub

                End If

            Else

                ExcluirItem()

            End If

        Else

            vMotivo_Cancelamento = InputBox("Informe o motivo do cancelamento.", "Motivo")

            If vMotivo_Cancelamento <> "" Then

                ' The credential fields are cleared before each display so a previous entry is not
                ' shown again. ShowDialog blocks until the dialog closes, so the Focus call below
                ' runs only afterwards.
                frm_cad_caixa_senha_cancelamento.txt_usuario.Text = ""
                frm_cad_caixa_senha_cancelamento.txt_senha.Text = ""
                frm_cad_caixa_senha_cancelamento.ShowDialog()

                frm_cad_caixa_senha_cancelamento.Focus()

            Else

                MsgBox("Obrigatório informar o motivo do cancelamento. Tente novamente.", MsgBoxStyle.Information, "Erro")

                Exit Sub

            End If

        End If


    End Sub

    ''' <summary>
    ''' Closes the cancel panel without deleting anything and returns input to the comanda field.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        pnl_cancelar_item.Visible = False
        txt_comanda.Focus()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Empty text is rejected here; non-numeric or out-of-range text is rejected by the Try
        ' block below.
        If txt_id_cancelar_item.Text <> "" Then

            Dim vId As Integer
            Try
                ' For example, "abc" raises InvalidCastException and "99999999999" raises
                ' OverflowException; both show the message and stop. Other exception types are not
                ' caught.
                vId = CInt(txt_id_cancelar_item.Text)
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                MsgBox("Informe um código para exclusão.", MsgBoxStyle.Information, "Informação.")
                txt_id_cancelar_item.Focus()
                Exit Sub
            End Try

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The client-side cursor makes RecordCount an actual count. The id is converted with
            ' CInt again, so only an integer value is placed inside the quoted SQL text.
            TB.Open("Select * from comanda_b_temp where id_interno = '" & CInt(txt_id_cancelar_item.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount = 0 Then

                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")

            Else

                ' The existence check covers only comanda_b_temp; the matching comanda_b row is
                ' deleted even if it is absent, and both deletes use the same id.
                Conexao.Execute("delete from comanda_b where id_interno = '" & CInt(txt_id_cancelar_item.Text) & "'")
                Conexao.Execute("delete from comanda_b_temp where id_interno = '" & CInt(txt_id_cancelar_item.Text) & "'")

                pnl_cancelar_item.Visible = False

            End If

            ' The recordset is closed on both the found and not-found branches.
            TB.Close()

        Else

            MsgBox("Informe um código para exclusão.", MsgBoxStyle.Information, "Informação.")

            txt_id_cancelar_item.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Both buttons open their dialogs modally, so the cashier form waits until they close.
    ''' </summary>
    Private Sub bt_entrada_avulsa_Click(sender As Object, e As EventArgs) Handles bt_entrada_avulsa.Click
        frm_cad_caixa_entrada.ShowDialog()

    End Sub

    Private Sub bt_sangria_Click(sender As Object, e As EventArgs) Handles bt_sangria.Click
        frm_cad_caixa_sangria.ShowDialog()
    End Sub

    ''' <summary>
    ''' Layout uses fixed y positions: title at 0, receivable number at 25, date at 50, column
    ''' header at 65, items from 85 in steps of 20.
    ''' </summary>
    Private Sub ImpFiado_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpFiado.PrintPage


        Dim fonte As Font, fonte2 As Font
        fonte = New Font("Arial", 12, FontStyle.Bold)
        fonte2 = New Font("Arial", 8, FontStyle.Regular)

        Dim leftMargin As Single

        'definir margens de impressao
        leftMargin = e.MarginBounds.Left

        'imprime cabecario nominal
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only the first company row is used for the title; with no rows the title is left blank.
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

        If TBPESQ.RecordCount > 0 Then

            TBPESQ.MoveFirst()

            e.Graphics.DrawString(TBPESQ.Fields("nome_fantasia").Value, fonte, Brushes.Black, 0, 0,
                              New StringFormat())

        End If

        TBPESQ.Close()

        e.Graphics.DrawString("CONTROLE A RECEBER N.: " & mod_variavel.vProx_CTREC, fonte2, Brushes.Black, 0, 25,
                                  New StringFormat())

        e.Graphics.DrawString("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""), fonte2, Brushes.Black, 0, 50,
                                  New StringFormat())

        e.Graphics.DrawString("", fonte2, Brushes.Black, 0, 60,
                                  New StringFormat())

        e.Graphics.DrawString("Qtde Produto", fonte2, Brushes.Black, 0, 65,
                                  New StringFormat())

        Dim vOrigem As Integer = 85

        ' On Error Resume Next stays active for the rest of this handler, so a failing statement
        ' is skipped and the page keeps drawing instead of aborting.
        For vContador As Integer = 0 To dbg_itens.RowCount - 1

            On Error Resume Next

            If dbg_itens.Rows(vContador).Cells(0).Value <> "" Then

                Dim vItens As String = ""

                ' Quantity is right-aligned to five characters: quantity 3 and product "Cafe" give
                ' "    3 Cafe".
                vItens = dbg_itens.Rows(vContador).Cells(0).Value.ToString.PadLeft(5, " ") & " " & dbg_itens.Rows(vContador).Cells(1).Value

                e.Graphics.DrawString(vItens, fonte2, Brushes.Black, 0, vOrigem,
                              New StringFormat())

                ' With two items, lines land at 85 and 105, and the value line then prints at 125.
                vOrigem = vOrigem + 20

            End If

        Next

        ' The amount is left-padded to eight characters, so "12,50" prints as "   12,50".
        e.Graphics.DrawString("Declaro dever o valor de R$ " & txt_valor_assina.Text.PadLeft(8, " "), fonte2, Brushes.Black, 0, vOrigem,
                                  New StringFormat())

        ' The two empty strings draw nothing; together with their increments they leave a 40-unit
        ' gap before the name line.
        vOrigem = vOrigem + 20

        e.Graphics.DrawString("", fonte2, Brushes.Black, 0, vOrigem,
                                  New StringFormat())

        vOrigem = vOrigem + 20

        e.Graphics.DrawString("", fonte2, Brushes.Black, 0, vOrigem,
                                  New StringFormat())

        vOrigem = vOrigem + 20

        e.Graphics.DrawString("Nome:     " & vNome_Cliente_Fiado, fonte2, Brushes.Black, 0, vOrigem,
                                  New StringFormat())

        vOrigem = vOrigem + 20

        e.Graphics.DrawString("Telefone: " & vTelefone_Cliente_Fiado, fonte2, Brushes.Black, 0, vOrigem,
                                  New StringFormat())

        vOrigem = vOrigem + 25

        e.Graphics.DrawString("", fonte2, Brushes.Black, 0, 50,
                                  New StringFormat())

        ' The whole receipt is assumed to fit on one page; items beyond the page bottom are not
        ' carried over.
        e.HasMorePages = False

        ' Only the fonts created here are disposed; Brushes.Black is a shared system brush.
        fonte.Dispose()
        fonte2.Dispose()


    End Sub

    ''' <summary>
    ''' Same layout and data as ImpFiado_PrintPage with a 10-point title, so any change to the
    ''' receipt content must be made in both handlers.
    ''' </summary>
    Private Sub ImpFiado58mm_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpFiado58mm.PrintPage

        Dim fonte As Font, fonte2 As Font
        fonte = New Font("Arial", 10, FontStyle.Bold)
        fonte2 = New Font("Arial", 8, FontStyle.Regular)

        Dim leftMargin As Single

        'definir margens de impressao
        leftMargin = e.MarginBounds.Left

        'imprime cabecario nominal
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

        If TBPESQ.RecordCount > 0 Then

            TBPESQ.MoveFirst()

            e.Graphics.DrawString(TBPESQ.Fields("nome_fantasia").Value, fonte, Brushes.Black, 0, 0,
                              New StringFormat())

        End If

        TBPESQ.Close()

        e.Graphics.DrawString("CONTROLE A RECEBER N.: " & mod_variavel.vProx_CTREC, fonte2, Brushes.Black, 0, 25,
                                  New StringFormat())

        e.Graphics.DrawString("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""), fonte2, Brushes.Black, 0, 50,
                                  New StringFormat())

        e.Graphics.DrawString("", fonte2, Brushes.Black, 0, 60,
                                  New StringFormat())

        e.Graphics.DrawString("Qtde Produto", fonte2, Brushes.Black, 0, 65,
                                  New StringFormat())

        Dim vOrigem As Integer = 85

        For vContador As Integer = 0 To dbg_itens.RowCount - 1

            ' As in the other handler, this keeps errors from stopping the print for the rest of
            ' the routine.
            On Error Resume Next

            If dbg_itens.Rows(vContador).Cells(0).Value <> "" Then

                Dim vItens As String = ""

                ' Same five-character quantity padding as the other receipt, for example "   12
                ' Pao".
                vItens = dbg_itens.Rows(vContador).Cells(0).Value.ToString.PadLeft(5, " ") & " " & dbg_itens.Rows(vContador).Cells(1).Value

                e.Graphics.DrawString(vItens, fonte2, Brushes.Black, 0, vOrigem,
                              New StringFormat())

                vOrigem = vOrigem + 20

            End If

        Next

        e.Graphics.DrawString("Declaro dever o valor de R$ " & txt_valor_assina.Text.PadLeft(8, " "), fonte2, Brushes.Black, 0, vOrigem,
                                  New StringFormat())

        vOrigem = vOrigem + 20

        e.Graphics.DrawString("", fonte2, Brushes.Black, 0, vOrigem,
                                  New StringFormat())

        vOrigem = vOrigem + 20

        e.Graphics.DrawString("", fonte2, Brushes.Black, 0, vOrigem,
                                  New StringFormat())

        vOrigem = vOrigem + 20

        e.Graphics.DrawString("Nome:     " & vNome_Cliente_Fiado, fonte2, Brushes.Black, 0, vOrigem,
                                  New StringFormat())

        vOrigem = vOrigem + 20

        e.Graphics.DrawString("Telefone: " & vTelefone_Cliente_Fiado, fonte2, Brushes.Black, 0, vOrigem,
                                  New StringFormat())

        vOrigem = vOrigem + 20

        e.Graphics.DrawString("", fonte2, Brushes.Black, 0, 50,
                                  New StringFormat())

        e.HasMorePages = False

        fonte.Dispose()
        fonte2.Dispose()


    End Sub


End Class
