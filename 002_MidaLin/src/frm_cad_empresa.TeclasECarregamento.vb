' Handles the company registration form's keyboard shortcuts, its loading and its clearing. On
' load it fills the state list, the active-product combos and the printer grid, in that order,
' before Pesquisar_Empresa runs. Each loader reuses the shared recordset TB, replacing it with a
' new client-side query over Conexao. Function keys call the save, delete, import and clear
' routines, and Enter is turned into Tab.
Imports ADODB
Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    Private Sub frm_cad_empresa_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Gravar_Empresa()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir_Empresa()
        ElseIf e.KeyCode = Keys.F4 Then
            ' The import of a new installation's groups, products, taxes, customers and
            ' neighbourhoods from ';' files, which nothing else opens.
            frm_cad_importar.MdiParent = MdiParent
            frm_cad_importar.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar_Empresa()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_empresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is marked handled and replaced by a Tab keystroke, so it moves focus to the next
        ' control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_empresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Estado()
        Carregar_Produtos()
        Carregar_Impressoras()
        Pesquisar_Empresa()
    End Sub

    Private Sub Carregar_Impressoras()
        dbg_impressora.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_impressora.Rows.Clear()

        TB = New Recordset
        ' A client-side cursor makes RecordCount give the real row count; a server-side cursor can
        ' report -1, which would skip the loop.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from impressora", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                Dim row As New DataGridViewRow
                ' CreateCells builds cells from the grid's columns, so the first two columns get
                ' porta_saida and caminho.
                row.CreateCells(dbg_impressora)
                row.Cells(0).Value = TB.Fields("porta_saida").Value
                row.Cells(1).Value = TB.Fields("caminho").Value
                dbg_impressora.Rows.Add(row)

                TB.MoveNext()
            Loop
        End If

    End Sub

    Private Sub Carregar_Produtos()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from produto where produto_ativo = 'Sim' order by descricao", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                ' Each active product goes into both combos in description order; items are
                ' appended, not cleared.
                cmb_descricao_produto_fiscal.Items.Add(TB.Fields("descricao").Value)
                cmb_desc_prod_balanca.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Estado()
        ' SP is listed first, so it is the first entry of the bound combo.
        Dim uf As String() = {"SP", "AC", "AL", "AM", "AP", "BA", "CE", "DF", "ES", "GO", "MA", "MT", "MS", "MG", "PA", "PB", "PR", "PE", "PI", "RJ", "RN", "RS", "RO", "RR", "SC", "SE", "TO"}

        cmb_uf.DataSource = uf

    End Sub


    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Rotina_Limpar_Empresa()
        ' Only the form's direct children are walked, so text boxes and combos inside containers
        ' keep their values.
        For Each ctrSeleccionados As Control In Me.Controls
            If TypeOf ctrSeleccionados Is TextBox Then
                CType(ctrSeleccionados, TextBox).Text = ""
            End If
        Next

        For Each ctrSeleccionados As Control In Me.Controls
            If TypeOf ctrSeleccionados Is ComboBox Then
                CType(ctrSeleccionados, ComboBox).Text = ""
            End If
        Next

    End Sub
End Class
