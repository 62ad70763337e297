' Manages table reservations on a form: saving, printing, deleting and opening a search window. On
' save, the field values are passed to Executar_Comando, which binds them in order to the ?
' placeholders. A new PrintDocument is then printed, and its PrintPage handler draws a receipt
' from the controls. Only after that is the form cleared, so clearing earlier would print blank
' fields. The receipt header comes from the empresa table, read through the shared TBPESQ
' recordset and the Conexao connection.
Imports System.Drawing.Printing

Public Class frm_cad_reserva
    ''' <summary>
    ''' WithEvents lets the Handles clause on ImpReserva_PrintPage attach to whatever PrintDocument
    ''' is assigned here; each save assigns a new one.
    ''' </summary>
    Dim WithEvents ImpReserva As PrintDocument
    Private Sub frm_cad_reserva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Limpar_Formulario_Reservas()
    End Sub

    Private Sub ImpReserva_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpReserva.PrintPage
        Dim fFonteCab As New Font("Arial", 12, FontStyle.Bold)
        Dim fFonteDet As New Font("Arial", 8, FontStyle.Regular)

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        ' Only the first empresa row is used; if the table is empty, the top of the receipt stays
        ' blank.
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("nome_fantasia").Value, fFonteCab, Brushes.Black, 0, 0, New StringFormat())
        End If
        TBPESQ.Close()

        ' Each line sits at a fixed vertical offset, mostly 20 units below the previous one, with
        ' the left edge at 0.
        e.Graphics.DrawString("Data: " & Format(Now, "dd/MM/yyyy"), fFonteDet, Brushes.Black, 0, 25, New StringFormat())
        e.Graphics.DrawString("", fFonteDet, Brushes.Black, 0, 50, New StringFormat())
        e.Graphics.DrawString("RESERVA DE MESA", fFonteCab, Brushes.Black, 0, 70, New StringFormat())
        e.Graphics.DrawString("Data da Reserva: " & dt_data_reserva.Value, fFonteDet, Brushes.Black, 0, 90, New StringFormat())
        e.Graphics.DrawString("Cliente: " & txt_contato.Text, fFonteDet, Brushes.Black, 0, 110, New StringFormat())
        e.Graphics.DrawString("Telefone: " & txt_telefone.Text, fFonteDet, Brushes.Black, 0, 130, New StringFormat())
        e.Graphics.DrawString("Qtde.Pessoas: " & txt_quantidade_pessoas.Text, fFonteDet, Brushes.Black, 0, 150, New StringFormat())
        e.Graphics.DrawString("Observação: " & txt_observacao.Text, fFonteDet, Brushes.Black, 0, 170, New StringFormat())
        e.Graphics.DrawString("Usuário: " & vUsuario, fFonteDet, Brushes.Black, 0, 190, New StringFormat())
        e.Graphics.DrawString("Fim", fFonteDet, Brushes.Black, 0, 210, New StringFormat())

        ' The receipt is always a single page.
        e.HasMorePages = False
    End Sub

    Private Sub Limpar_Formulario_Reservas()
        txt_codigo.Text = ""
        ' Both dates default to now and the guest count defaults to 1.
        dt_data_cadastro.Value = Now
        dt_data_reserva.Value = Now
        txt_telefone.Text = ""
        txt_contato.Text = ""
        cmb_ocasiao.Text = ""
        txt_quantidade_pessoas.Text = "1"
        txt_local.Text = ""
        txt_observacao.Text = ""
        dt_data_reserva.Focus()
    End Sub

    ''' <summary>
    ''' The parameters are unnamed, so the order of vValores must match the order of the ?
    ''' placeholders in vSql.
    ''' </summary>
    Private Sub Executar_Comando(ByVal vSql As String, ByVal ParamArray vValores() As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = vSql
        For Each vValor As String In vValores
            ' Every value is sent as a wide-string input. Its size is the text length but never
            ' below 1, so "Ana" gets 3 and an empty string gets 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vValor)), vValor))
        Next
        cmd.Execute()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Limpar_Formulario_Reservas()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' An empty code means a new reservation. The update branch leaves data_cadastro and
        ' usuario unchanged.
        If txt_codigo.Text = "" Then
            ' Dates are sent as yyyy/MM/dd text, and ocasiao is cut to its first 30 characters.
            Executar_Comando("insert into reservas (data_cadastro, data_reserva, telefone, contato, ocasiao, quantidade_pessoas, local, observacao, usuario) values (?, ?, ?, ?, ?, ?, ?, ?, ?)", Format(dt_data_cadastro.Value, "yyyy/MM/dd"), Format(dt_data_reserva.Value, "yyyy/MM/dd"), txt_telefone.Text, txt_contato.Text, Mid(cmb_ocasiao.Text, 1, 30), txt_quantidade_pessoas.Text, txt_local.Text, txt_observacao.Text, vUsuario)
            ImpReserva = New PrintDocument
            ImpReserva.Print()
            Limpar_Formulario_Reservas()
        Else
            ' CInt raises an exception if txt_codigo holds non-numeric text, and then nothing is
            ' executed or printed.
            Executar_Comando("update reservas set data_reserva = ?, telefone = ?, contato = ?, ocasiao = ?, quantidade_pessoas = ?, local = ?, observacao = ? where id_codigo = '" & CInt(txt_codigo.Text) & "'", Format(dt_data_reserva.Value, "yyyy/MM/dd"), txt_telefone.Text, txt_contato.Text, Mid(cmb_ocasiao.Text, 1, 30), txt_quantidade_pessoas.Text, txt_local.Text, txt_observacao.Text)
            ImpReserva = New PrintDocument
            ImpReserva.Print()
            Limpar_Formulario_Reservas()
        End If
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        If txt_codigo.Text = "" Then Exit Sub

        vPergunta = MsgBox("Deseja realmente excluir esta reserva?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Pergunta")
        ' Answering No also clears the form.
        If vPergunta = vbNo Then Limpar_Formulario_Reservas() : Exit Sub

        Conexao.Execute("delete from reservas where id_codigo = '" & CInt(txt_codigo.Text) & "'")
        Limpar_Formulario_Reservas()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Opens the search form's default instance as an MDI child of frm_menu.
        frm_pesq_reservas.MdiParent = frm_menu
        frm_pesq_reservas.Show()
    End Sub
End Class
