''' <summary>
''' Lets the cashier identify a client by id, show that client's name and available credit, and
''' approve a credit sale. Leaving the id box runs a parameterized lookup through the shared
''' recordset TB and connection Conexao. Saving, by button or F2, checks the credit against the sale
''' total on frm_cad_pdv. It then fills the shared w* variables and calls frm_cad_pdv.Efetuar_Venda.
''' Editing the id clears the shown result, so only a fresh lookup can be saved.
''' </summary>
Public Class frm_cad_caixa_informar_cliente

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click

        Rotina_Limpar()

    End Sub

    Private Sub Rotina_Limpar()

        txt_id_cliente.Text = ""
        lbl_nome_cliente.Text = ""
        lbl_credito_atual.Text = "0,00"

    End Sub

    ''' <summary>
    ''' Runs only when the id box holds text; an empty box leaves the labels untouched.
    ''' </summary>
    Private Sub txt_id_cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_cliente.LostFocus

        If Me.txt_id_cliente.Text <> "" Then

            ' For example, "42" becomes "000042". Setting Text here fires TextChanged, which
            ' blanks the labels before the query refills them.
            Me.txt_id_cliente.Text = Me.txt_id_cliente.Text.PadLeft(6, "0"c)

            ' TB is shared, so any recordset still open from another use is closed before it is
            ' replaced.
            If TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conexao
            Cmd.CommandText = "Select * from cliente where id_cliente = ?"
            Cmd.Parameters.Append(Cmd.CreateParameter("id_cliente", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 6, txt_id_cliente.Text))

            ' The client-side static cursor makes RecordCount a real count rather than -1.
            TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                lbl_nome_cliente.Text = ""
                lbl_credito_atual.Text = "0,00"
                ' If reading a field fails, such as a null name, the error is skipped and that
                ' label keeps the default set just above.
                On Error Resume Next

                lbl_nome_cliente.Text = TB.Fields("razao_social").Value

                lbl_credito_atual.Text = Format(TB.Fields("valor_credito").Value, "#0.00")

            Else

                lbl_nome_cliente.Text = ""
                lbl_credito_atual.Text = "0,00"

            End If

            TB.Close()

        End If

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        Rotina_Salvar()

    End Sub

    Private Sub Rotina_Salvar()

        If txt_id_cliente.Text <> "" And lbl_nome_cliente.Text <> "" Then

            ' Credit 150,00 against a total of 120,00 passes and gives wCredito_Novo = 30. Credit
            ' 100,00 is refused.
            If CDbl(lbl_credito_atual.Text) >= CDbl(frm_cad_pdv.txt_soma_total.Text) Then

                wCodigo_Cliente = txt_id_cliente.Text

                wCredito_Atual = lbl_credito_atual.Text

                wCredito_Diminuir = frm_cad_pdv.txt_soma_total.Text

                wCredito_Novo = CDbl(wCredito_Atual) - CDbl(frm_cad_pdv.txt_soma_total.Text)

                ' The globals must be set before Efetuar_Venda runs, since the sale reads them.
                wPode_Vender = "Sim"

                'sair e fazer a baixa e gravar
                frm_cad_pdv.Efetuar_Venda()
                Me.Close()

            Else

                MsgBox("Crédito insuficiente para fazer a compra.", MsgBoxStyle.Information, "Informação.")
                wPode_Vender = "Nao"

            End If

        Else

            MsgBox("Informe o cartão a ser consultado.", MsgBoxStyle.Information, "Informação.")
            txt_id_cliente.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Clears the shared variables so an earlier client cannot carry into this sale.
    ''' </summary>
    Private Sub frm_cad_caixa_informar_cliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txt_id_cliente.Text = ""
        lbl_nome_cliente.Text = ""
        lbl_credito_atual.Text = "0,00"

        wCodigo_Cliente = ""
        wCredito_Atual = 0
        wCredito_Diminuir = 0
        wCredito_Novo = 0

    End Sub

    Private Sub frm_cad_caixa_informar_cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then

            Rotina_Salvar()

        ElseIf e.KeyCode = Keys.F5 Then

            Rotina_Limpar()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Private Sub txt_id_cliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_cliente.TextChanged

        ' A non-empty name is what lets Rotina_Salvar proceed, so any edit forces a new lookup.
        lbl_nome_cliente.Text = ""
        lbl_credito_atual.Text = "0,00"

    End Sub

    Private Sub frm_cad_caixa_informar_cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = Convert.ToChar(13) Then

            ' Enter is turned into Tab, which also triggers the LostFocus lookup.
            e.Handled = True
            SendKeys.Send("{TAB}")

        End If

    End Sub

End Class
