' Searches clients by company name and passes the chosen one back to the point-of-sale form.
' Carregar_Cliente queries the cliente table through the shared Conexao connection and TB
' recordset, then fills dbg_pesquisa. A double-click reads column 0 of the current row, writes it
' into frm_cad_pdv.txt_id_comanda and closes the form. The shared flag vIndexar_Cliente_Comanda
' decides what column 0 holds, both when loading and when picking, so the two methods must agree
' on it.
Imports LorsaRio.mod_declara_variavel
Imports LorsaRio.mod_abrir_mysql

Public Class frm_pesq_cliente

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form, while F4 and Enter both run the same search as the button.
    ''' </summary>
    Private Sub frm_pesq_cliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            'Fecha
            Me.Close()

        ElseIf e.KeyCode = Keys.F4 Then
            'Botão Pesquisa
            Carregar_Cliente()
        ElseIf e.KeyCode = Keys.Enter Then
            Carregar_Cliente()
        End If
    End Sub

    Private Sub Carregar_Cliente()

        'Exclua todas as linhas da grid
        dbg_pesquisa.Rows.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Backslashes and single quotes are doubled so typed text stays inside the quoted LIKE
        ' literal, e.g. O'Brien becomes O''Brien.
        Dim filtro As String = Replace(Replace(txt_pesquisa.Text, "\", "\\"), "'", "''")
        TB.Open("Select * from cliente where razao_social like  '%" & filtro & "%' order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        ' With no matches the loop is skipped and the grid stays empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            While TB.EOF = False
                Dim nova_linha As System.Windows.Forms.DataGridViewRow = New System.Windows.Forms.DataGridViewRow()
                'Crie novas células no modelo de linha
                nova_linha.CreateCells(dbg_pesquisa)
                'Preenchendo as colunas 
                If vIndexar_Cliente_Comanda = "Nao" Then
                    ' When the flag is "Nao", the phone goes in column 0 and the id in column 4.
                    ' Otherwise the two swap places.
                    nova_linha.Cells(0).Value = TB.Fields("telefone_1").Value
                    nova_linha.Cells(1).Value = TB.Fields("razao_social").Value
                    ' Street and number are joined with a comma, e.g. "Rua A" and 10 give "Rua
                    ' A,10".
                    nova_linha.Cells(2).Value = (TB.Fields("endereco").Value & ",") & TB.Fields("numero").Value
                    nova_linha.Cells(3).Value = TB.Fields("bairro").Value
                    nova_linha.Cells(4).Value = TB.Fields("id_cliente").Value
                Else
                    nova_linha.Cells(0).Value = TB.Fields("id_cliente").Value
                    nova_linha.Cells(1).Value = TB.Fields("razao_social").Value
                    nova_linha.Cells(2).Value = (TB.Fields("endereco").Value & ",") & TB.Fields("numero").Value
                    nova_linha.Cells(3).Value = TB.Fields("bairro").Value
                    nova_linha.Cells(4).Value = TB.Fields("telefone_1").Value
                End If
                'add
                dbg_pesquisa.Rows.Add(nova_linha)
                'Avançando o Loop
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    
    Private Sub dbg_pesquisa_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellDoubleClick

        If dbg_pesquisa.CurrentRow Is Nothing Then Exit Sub
        If vIndexar_Cliente_Comanda = "Nao" Then
            vPesquisa = dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value
            frm_cad_pdv.txt_id_comanda.Focus()
            frm_cad_pdv.txt_id_comanda.Text = vPesquisa
        Else
            ' Only four characters starting at position 3 of column 0 are passed, e.g. "12345678"
            ' gives "3456".
            vPesquisa = Mid(dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value, 3, 4)
            frm_cad_pdv.txt_id_comanda.Focus()
            frm_cad_pdv.txt_id_comanda.Text = vPesquisa
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' The grid and search box are cleared so each opening starts empty.
    ''' </summary>
    Private Sub frm_pesq_cliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Exclua todas as linhas da grid
        dbg_pesquisa.Rows.Clear()
        txt_pesquisa.Text = ""

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Carregar_Cliente()
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub

    Private Sub dbg_pesquisa_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellEndEdit

    End Sub
End Class
