''' <summary>
''' Lets the operator mark components of the product selected on frm_cad_pdv and appends them to
''' that form's observation text. On load, each composicao_produto row for the product is looked up
''' in produto, and its description goes into the grid's first column. The user marks rows through
''' the second column. F2 or Salvar writes the marked descriptions and closes the form, while Escape
''' or the exit button closes it without changes. The form uses the shared TB, TBPesq, vPesquisa and
''' Conexao.
''' </summary>
Public Class frm_remove_item
    Private Sub frm_remove_item_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            ' As the Salvar [F2] button does.
            Me.Remove_Item()
            Me.Close()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub frm_remove_item_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form's KeyDown catch F2 and Escape even while the grid has focus.
        Me.KeyPreview = True
        Call Carregar_Produtos()
    End Sub
    Private Sub Carregar_Produtos()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from composicao_produto where id_produto = ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, frm_cad_pdv.txt_id_produto.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' A fresh lookup runs for each component and is closed before TB moves on, so the
                ' outer and inner recordsets never overlap.
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Dim cmdPesq As New ADODB.Command
                cmdPesq.ActiveConnection = Conexao
                cmdPesq.CommandText = "Select * from produto where id_produto = ?"
                ' Appending "" turns a Null id into an empty string.
                cmdPesq.Parameters.Append(cmdPesq.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TB.Fields("id_produto_comp").Value & ""))
                TBPesq.Open(cmdPesq, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    Do While TBPesq.EOF = False
                        Dim row = New DataGridViewRow()
                        row.CreateCells(dbg_remover)
                        row.Cells(0).Value = TBPesq.Fields("descricao").Value

                        dbg_remover.Rows.Add(row)
                        TBPesq.MoveNext()
                    Loop
                End If
                TBPesq.Close()
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub bt_salvar_Click(sender As System.Object, e As System.EventArgs) Handles bt_salvar.Click
        Call Remove_Item()
        Me.Close()
    End Sub
    Private Sub Remove_Item()
        ' Clearing first keeps descriptions gathered on an earlier call out of this list.
        vPesquisa = ""

        For A As Int32 = 0 To dbg_remover.RowCount - 1
            ' A row counts as marked when its second column holds a non-empty value.
            If dbg_remover.Rows(A).Cells(1).Value <> "" Then
                ' Each description is followed by a comma, so marking Onion and Tomato builds
                ' "Onion,Tomato," with a trailing comma.
                vPesquisa = vPesquisa & dbg_remover.Rows(A).Cells(0).Value & ","
            End If
        Next
        ' Existing text is kept and the list is appended, so "No ice" becomes "No ice Remover:
        ' Onion,". With nothing marked, " Remover: " is still added.
        If Len(frm_cad_pdv.txt_observacao.Text) > 0 Then
            frm_cad_pdv.txt_observacao.Text = frm_cad_pdv.txt_observacao.Text & " Remover: " & vPesquisa
        Else
            frm_cad_pdv.txt_observacao.Text = " Remover: " & vPesquisa
        End If
    End Sub
End Class
