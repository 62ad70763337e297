''' <summary>
''' Saves a sangria entry, in which the user types an amount and picks a reason from expense types,
''' suppliers or active employees, or types one under "other". Each option button sets a two-letter
''' category code and reloads the combo from the matching table. On save, Consultar_Tipo_Sangria
''' turns the chosen name into an id. A caixa row is then inserted, plus a movimento_despesa row for
''' every category but "other". A receipt is printed and a log entry is written. The register id,
''' user, date and time are read from controls on frm_cad_caixa, so that form must already hold
''' them.
''' </summary>
Public Class frm_cad_caixa_sangria

    ''' <summary>
    ''' wTipo_Despesa holds "de" (expense type), "fo" (supplier), "fu" (employee) or "ou" (other).
    ''' wCodigo holds the id found by Consultar_Tipo_Sangria and stays empty for "ou".
    ''' </summary>
    Dim wTipo_Despesa, wCodigo As String

    ''' <summary>
    ''' Assigning a new PrintDocument to a WithEvents field hooks up its Handles PrintPage method.
    ''' There is one field per roll width, so each width has its own layout.
    ''' </summary>
    Private WithEvents ImpSangria As Printing.PrintDocument
    Private WithEvents ImpSangria58mm As Printing.PrintDocument

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_adicionar_tipo_despesa_Click(sender As Object, e As EventArgs) Handles bt_adicionar_tipo_despesa.Click
        ' The typed text is inserted as it stands, without first looking for an existing row with
        ' the same description; the list is then reloaded so the new entry appears.
        If cmb_motivo_sangria.Text <> "" Then
            Conexao.Execute("insert into tipo_despesa (desc_despesa) values ('" & Texto_Sql(cmb_motivo_sangria.Text) & "')")
            Carregar_Tipo_Despesa()
        End If
    End Sub

    Private Sub frm_cad_caixa_sangria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Limpar_Form()
    End Sub

    Private Sub Limpar_Form()
        cmb_motivo_sangria.Text = ""
        ' Setting Checked raises CheckedChanged only when the value actually changes, and only
        ' then does opt_despesa_CheckedChanged load the expense type list.
        opt_despesa.Checked = True
        txt_valor_sangria.Text = "0,00"
        txt_valor_sangria.Focus()
    End Sub
    Private Sub Carregar_Tipo_Despesa()
        cmb_motivo_sangria.Items.Clear()
        ' TB is replaced on every call. A client-side cursor gives an accurate RecordCount, which
        ' the check below relies on to skip empty tables.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from tipo_despesa order by desc_despesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                cmb_motivo_sangria.Items.Add(TB.Fields("desc_despesa").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Fornecedor()
        cmb_motivo_sangria.Items.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                cmb_motivo_sangria.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Funcionario()
        cmb_motivo_sangria.Items.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only rows with funcionario_ativo = 'Sim' are listed. Consultar_Tipo_Sangria later
        ' matches the name against every usuario row, active or not.
        TB.Open("Select * from usuario where funcionario_ativo = 'Sim' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                cmb_motivo_sangria.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' Runs before validation because it may clear the reason. If a supplier or employee name
        ' has no match, the box is emptied, so the check below reports a missing reason and
        ' nothing is saved. An empty reason is not looked up.
        If opt_despesa.Checked = True Then
            wTipo_Despesa = "de"
        ElseIf opt_fornecedor.Checked = True Then
            wTipo_Despesa = "fo"
        ElseIf opt_funcionario.Checked = True Then
            wTipo_Despesa = "fu"
        ElseIf opt_outros.Checked = True Then
            wTipo_Despesa = "ou"
        End If
        If cmb_motivo_sangria.Text <> "" Then Consultar_Tipo_Sangria()

        ' The text is converted to a number for this comparison. Its LostFocus handler has already
        ' turned anything non-numeric into "0,00", which fails the check.
        If txt_valor_sangria.Text > 0 Then
            If cmb_motivo_sangria.Text <> "" Then
                ' One caixa row carries the sangria: status 'Pago', the amount with its comma
                ' turned into a point (for example "12,50" becomes 12.50), the reason in
                ' observacao, and zeros in every other value column. The chave is the time, date
                ' and user text joined together.
                sql = "insert into caixa(id_caixa,id_usuario,hora_abertura,hora_fechamento,data_fechamento,valor_total,valor_desconto,valor_dinheiro,valor_cheque,valor_cartao_debito,valor_cartao_credito,valor_ticket,status,valor_sangria,valor_entrada,valor_garcom,observacao,valor_troco,valor_fiado,valor_pagamento_parcial,valor_entrega,chave,valor_app_delivery) values ('" & frm_cad_caixa.lbl_prox_caixa.Text & "','" & Texto_Sql(frm_cad_caixa.txt_usuario.Text) & "', '" & frm_cad_caixa.lbl_data.Value & "', '" & frm_cad_caixa.lbl_hora.Text & "','" & frm_cad_caixa.lbl_data.Text & "','0','0', '0','0','0', '0','0','Pago','" & Texto_Sql(Replace(txt_valor_sangria.Text, ",", ".")) & "','0','0','" & Texto_Sql(cmb_motivo_sangria.Text) & "','0','0','0','0','" & Texto_Sql(frm_cad_caixa.lbl_hora.Text & frm_cad_caixa.lbl_data.Text & frm_cad_caixa.txt_usuario.Text) & "','0')"
                Conexao.Execute(sql)
                ' Only "ou" skips the expense movement, because no lookup supplied an id for it.
                ' The id from wCodigo and the category code are stored together, so reports can
                ' tell which table the id belongs to.
                If wTipo_Despesa <> "ou" Then
                    Conexao.Execute("insert into movimento_despesa(data_lancamento,valor,id_despesa,desc_despesa,cod_usuario,tipo_despesa) values ('" & Format(Now, "yyyy/MM/dd") & "','" & Texto_Sql(Replace(txt_valor_sangria.Text, ",", ".")) & "','" & wCodigo & "','" & Texto_Sql(cmb_motivo_sangria.Text) & "','" & Texto_Sql(frm_cad_caixa.txt_usuario.Text) & "','" & wTipo_Despesa & "')")
                End If
                ' Print raises PrintPage, which reads txt_valor_sangria and cmb_motivo_sangria. It
                ' must therefore run before those boxes are cleared further down.
                If vTamanho_Bobina = "58mm" Then
                    ImpSangria58mm = New Drawing.Printing.PrintDocument
                    ImpSangria58mm.Print()
                    ImpSangria58mm.Dispose()
                Else
                    ImpSangria = New Drawing.Printing.PrintDocument
                    ImpSangria.Print()
                    ImpSangria.Dispose()
                End If

                ' Log takes its input from these shared log_ variables, so all four must be set
                ' before the call.
                log_data = Now()
                log_Usuario = frm_cad_caixa.txt_usuario.Text
                log_movimento = "Efetuado sangria no valor de R$ " & txt_valor_sangria.Text
                log_formulario = Me.Name
                Call Log()

                txt_valor_sangria.Text = ""
                Me.Close()
            Else
                MsgBox("Informe o motivo da sangria.", MsgBoxStyle.Critical, "Erro.")
                cmb_motivo_sangria.Focus()
            End If
        Else
            MsgBox("Informe o valor para a sangria.", MsgBoxStyle.Critical, "Erro.")
            txt_valor_sangria.Focus()
        End If
        ' Runs on every path, including after a failed check and after Close. The amount box is
        ' only emptied after a save, so a failed check keeps the amount.
        cmb_motivo_sangria.Text = ""
        ' wCodigo is only set by a successful lookup, so clearing it keeps an earlier id out of
        ' the next save.
        wTipo_Despesa = ""
        wCodigo = ""
    End Sub

    ''' <summary>
    ''' The y positions go down 25 units per line with a gap before "Fim", in the default page units
    ''' of the print Graphics. Every line starts at x = 0, whatever the page margins are.
    ''' </summary>
    Private Sub ImpSangria_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles ImpSangria.PrintPage
        Dim Fonte As New Font("Arial", 15, FontStyle.Bold)
        Dim Fonte1 As New Font("Arial", 12, FontStyle.Regular)
        Dim Formato As New StringFormat()
        Dim Margem As Single
        Margem = e.MarginBounds.Left

        e.Graphics.DrawString("Sangria de caixa", Fonte, Brushes.Black, 0, 0, Formato)
        ' The date and time come from frm_cad_caixa's controls, not from the current clock.
        e.Graphics.DrawString("Data:" & Format(frm_cad_caixa.lbl_data.Text, "") & " - " & Format(frm_cad_caixa.lbl_hora.Text, ""), Fonte1, Brushes.Black, 0, 25, Formato)
        e.Graphics.DrawString("---------------------------------------------", Fonte1, Brushes.Black, 0, 50, Formato)
        e.Graphics.DrawString("Valor R$: " & txt_valor_sangria.Text, Fonte1, Brushes.Black, 0, 75, Formato)
        e.Graphics.DrawString("Obs:      " & cmb_motivo_sangria.Text, Fonte1, Brushes.Black, 0, 100, Formato)
        e.Graphics.DrawString("Fim", Fonte1, Brushes.Black, 0, 150, Formato)
        Formato.Dispose()
        Fonte.Dispose()
        Fonte1.Dispose()
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' This is the narrow-roll layout: both fonts are the wide layout's sizes times 0.725 (15 to
    ''' 10.875, 12 to 8.7). It also drops the dashed line and "Fim" and keeps the same y positions.
    ''' </summary>
    Private Sub ImpSangria58mm_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles ImpSangria58mm.PrintPage
        Dim Fonte As New Font("Arial", 10.875, FontStyle.Bold)
        Dim Fonte1 As New Font("Arial", 8.7, FontStyle.Regular)
        Dim Formato As New StringFormat()
        Dim Margem As Single
        Margem = e.MarginBounds.Left

        e.Graphics.DrawString("Sangria de caixa", Fonte, Brushes.Black, 0, 0, Formato)
        e.Graphics.DrawString("Data:" & Format(frm_cad_caixa.lbl_data.Text, "") & " - " & Format(frm_cad_caixa.lbl_hora.Text, ""), Fonte1, Brushes.Black, 0, 25, Formato)
        e.Graphics.DrawString("Valor R$: " & txt_valor_sangria.Text, Fonte1, Brushes.Black, 0, 75, Formato)
        e.Graphics.DrawString("Obs:      " & cmb_motivo_sangria.Text, Fonte1, Brushes.Black, 0, 100, Formato)
        Formato.Dispose()
        Fonte.Dispose()
        Fonte1.Dispose()
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' This normalises the box so the save check and the comma-to-point swap see a two-decimal
    ''' value. Under a comma-decimal culture, "12,5" becomes "12,50". Anything non-numeric,
    ''' including an empty box, becomes "0,00".
    ''' </summary>
    Private Sub txt_valor_sangria_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_sangria.LostFocus
        If IsNumeric(txt_valor_sangria.Text) Then
            Dim valor_sangria As Double = txt_valor_sangria.Text
            txt_valor_sangria.Text = valor_sangria.ToString("#0.00")
        Else
            txt_valor_sangria.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' The handler does not test Checked, so it also runs when this option is unchecked, clearing
    ''' the reason and reloading its own list.
    ''' </summary>
    Private Sub opt_despesa_CheckedChanged(sender As Object, e As EventArgs) Handles opt_despesa.CheckedChanged
        cmb_motivo_sangria.Text = ""
        wTipo_Despesa = "de"
        bt_adicionar_tipo_despesa.Visible = True
        Carregar_Tipo_Despesa()
    End Sub

    Private Sub opt_fornecedor_CheckedChanged(sender As Object, e As EventArgs) Handles opt_fornecedor.CheckedChanged
        cmb_motivo_sangria.Text = ""
        wTipo_Despesa = "fo"
        bt_adicionar_tipo_despesa.Visible = False
        Carregar_Fornecedor()
    End Sub

    Private Sub opt_funcionario_CheckedChanged(sender As Object, e As EventArgs) Handles opt_funcionario.CheckedChanged
        cmb_motivo_sangria.Text = ""
        wTipo_Despesa = "fu"
        bt_adicionar_tipo_despesa.Visible = False
        Carregar_Funcionario()
    End Sub

    Private Sub cmb_motivo_sangria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_motivo_sangria.SelectedIndexChanged
    End Sub

    Private Sub cmb_motivo_sangria_LostFocus(sender As Object, e As EventArgs) Handles cmb_motivo_sangria.LostFocus
    End Sub

    ''' <summary>
    ''' This resolves the reason text to an id for the current category. Matching is by exact name,
    ''' and the first matching row wins. When nothing matches, a message is shown and the reason box
    ''' is emptied, which is how bt_salvar_Click learns the lookup failed.
    ''' </summary>
    Private Sub Consultar_Tipo_Sangria()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If wTipo_Despesa = "de" Then
            TB.Open("select * from tipo_despesa where desc_despesa = '" & Texto_Sql(cmb_motivo_sangria.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                wCodigo = TB.Fields("id_despesa").Value
            Else
                MsgBox("Despesa não cadastrada.", vbInformation, "Informação.")
                cmb_motivo_sangria.Text = ""
                cmb_motivo_sangria.Focus()
            End If
        ElseIf wTipo_Despesa = "fo" Then
            TB.Open("select * from fornecedor where razao_social = '" & Texto_Sql(cmb_motivo_sangria.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                wCodigo = TB.Fields("id_fornecedor").Value
            Else
                MsgBox("Fornecedor não cadastrado.", vbInformation, "Informação.")
                cmb_motivo_sangria.Text = ""
                cmb_motivo_sangria.Focus()
            End If
        ElseIf wTipo_Despesa = "fu" Then
            TB.Open("select * from usuario where nome = '" & Texto_Sql(cmb_motivo_sangria.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                wCodigo = TB.Fields("id_usuario").Value
            Else
                MsgBox("Usuário não cadastrado.", vbInformation, "Informação.")
                cmb_motivo_sangria.Text = ""
                cmb_motivo_sangria.Focus()
            End If
        End If
        ' For "ou" or an empty code no recordset was opened, and closing an unopened ADO recordset
        ' raises an error, hence the state check.
        If TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Function Texto_Sql(ByVal valor As String) As String
        ' Backslashes and single quotes are doubled so the value fits inside a quoted SQL literal,
        ' for example O'Brien becomes O''Brien and a\b becomes a\\b.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
End Class
