' Builds and maintains a monthly time card per active employee in the cartaoponto table, and rolls
' the results up into the usuario table. bt_salvar_Click inserts one blank row per day for each
' active user in an id range. cmb_nome_usuario_LostFocus resolves the chosen name into
' txt_id_usuario, which searching, saving and printing all depend on. Button2_Click must run
' before BT_IMPRIMIR_Click: it writes the per-day horatrabalhada, hora_normal, hora_extra and
' hora_devida values that the print step adds up. Every handler reuses the shared recordset TB,
' the connection Conexao and shared variables such as sql, vMes and vPesquisa0, so each one fully
' reassigns them before use.
Imports ADODB
Public Class frm_cad_cartao_ponto

    Private dtHoraExtra As DateTime
    Private dtHoraDevida As DateTime
    ''' <summary>
    ''' These hold punch times and hour totals read from the current cartaoponto row in
    ''' Button2_Click. They are held as DateTime so that subtracting two of them yields a TimeSpan.
    ''' </summary>
    Private dtEntrada01 As DateTime
    Private dtSaida01 As DateTime
    Private dtEntrada02 As DateTime
    Private dtSaida02 As DateTime
    Private dtHoraTrabalhada As DateTime
    Private dtHoraNormal As DateTime

    ''' <summary>
    ''' Converts the value to text, with Nothing becoming an empty string, then doubles each
    ''' backslash and each single quote so it can sit inside a quoted SQL literal. Example: a'b\c
    ''' becomes a''b\\c.
    ''' </summary>
    Private Function SqlTexto(ByVal vValor As Object) As String
        Return Replace(Replace(CStr(vValor & ""), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Reads an "h:m" or "h:m:s" total as a TimeSpan, so totals above 23 hours are kept.
    ''' </summary>
    Private Function HoraParaTimeSpan(ByVal vValor As Object) As TimeSpan
        Dim vPartes() As String = Split(CStr(vValor & ""), ":")
        Dim vSegundos As Integer = 0
        ' When only "h:m" is given, the seconds default to zero. Input without a colon raises an
        ' error at the next line, because vPartes(1) does not exist.
        If vPartes.Length > 2 Then vSegundos = CInt(vPartes(2))
        ' The TimeSpan constructor accepts hours above 23. Example: "37:45" becomes 1.13:45:00.
        Return New TimeSpan(CInt(vPartes(0)), CInt(vPartes(1)), vSegundos)
    End Function

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        If txt_usuario_inicial.Text = "" Then
            MsgBox("Informe usuário inicial.", vbInformation, "Informação.")
            txt_usuario_inicial.Focus()
            Exit Sub
        End If

        If txt_usuario_final.Text = "" Then
            MsgBox("Informe usuário final.", vbInformation, "Informação.")
            txt_usuario_final.Focus()
            Exit Sub
        End If

        If cmb_mes.Text = "" Then
            MsgBox("Informe o mês para processar.", vbInformation, "Informação.")
            cmb_mes.Focus()
            Exit Sub
        Else

            ' Maps the Portuguese month name to a two-digit month and its day count. February
            ' starts at 28 and is corrected for leap years below. A name outside this list leaves
            ' vMes and vQuantidade with whatever they held before.
            If cmb_mes.Text = "Janeiro" Then
                vMes = "01"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Fevereiro" Then
                vMes = "02"
                vQuantidade = "28"
            ElseIf cmb_mes.Text = "Março" Then
                vMes = "03"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Abril" Then
                vMes = "04"
                vQuantidade = "30"
            ElseIf cmb_mes.Text = "Maio" Then
                vMes = "05"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Junho" Then
                vMes = "06"
                vQuantidade = "30"
            ElseIf cmb_mes.Text = "Julho" Then
                vMes = "07"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Agosto" Then
                vMes = "08"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Setembro" Then
                vMes = "09"
                vQuantidade = "30"
            ElseIf cmb_mes.Text = "Outubro" Then
                vMes = "10"
                vQuantidade = "31"
            ElseIf cmb_mes.Text = "Novembro" Then
                vMes = "11"
                vQuantidade = "30"
            ElseIf cmb_mes.Text = "Dezembro" Then
                vMes = "12"
                vQuantidade = "31"
            End If

        End If

        If cmb_ano.Text = "" Then
            MsgBox("Informe o ano a processar.", vbInformation, "Informação.")
            cmb_ano.Focus()
            Exit Sub
        End If

        ' Example: February 2024 is a leap year, so vQuantidade becomes 29. A year that is not
        ' numeric makes CInt raise an error here.
        If vMes = "02" AndAlso Date.IsLeapYear(CInt(cmb_ano.Text)) Then
            vQuantidade = 29
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only active users whose id falls between the two typed ids get rows. The ids are
        ' compared as quoted text values.
        TB.Open("Select * from usuario where id_usuario >= '" & SqlTexto(txt_usuario_inicial.Text) & "' and id_usuario <= '" & SqlTexto(txt_usuario_final.Text) & "' and funcionario_ativo = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                vContador_Dias = "1"
                Do While vContador_Dias <= vQuantidade
                    ' A failing insert, for example one whose row already exists, does not stop
                    ' the loop. The remaining days and users are still processed.
                    On Error Resume Next
                    vPesquisa0 = Format(vContador_Dias, "00") + "/" + vMes + "/" + cmb_ano.Text
                    ' codigo is ddMMyyyy, so day 5 of March 2024 gives "05032024". Every user
                    ' shares the same codigo for a given day, which is why the updates elsewhere
                    ' also filter on id_usuario. The punch times start at '00:00', faltou at
                    ' 'Nao', and the date is re-emitted as yyyy/MM/dd after CDate parses the
                    ' dd/MM/yyyy text.
                    sql = "insert into cartaoponto (codigo,id_usuario,nome_usuario,entrada01,saida01,entrada02,saida02,horatrabalhada,data,mes,ano,dia,id_empresa,faltou) values (" + "'" + Format(vContador_Dias, "00") + vMes + cmb_ano.Text + "', '" & SqlTexto(TB.Fields("id_usuario").Value) & "','" & SqlTexto(TB.Fields("nome").Value) & "','00:00','00:00','00:00','00:00','00:00','" & Format(CDate(vPesquisa0), "yyyy/MM/dd") & "', " & "'" & cmb_mes.Text & "','" & cmb_ano.Text & "', '" & Format(vContador_Dias, "00") & "','000','" & "Nao" & "')"
                    Conexao.Execute(sql)
                    vContador_Dias = vContador_Dias + 1
                Loop
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        MsgBox("Fim de processo.")
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_cartao_ponto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call CarregarUsuario()
        dbg_ponto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightSkyBlue

    End Sub

    ''' <summary>
    ''' Fills the name combo with active users in name order. Two users with the same name appear
    ''' twice, and the lookup on leaving the combo takes the first match.
    ''' </summary>
    Private Sub CarregarUsuario()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where funcionario_ativo = 'Sim' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Resolves the typed or selected name to its id. An unknown name leaves the previous id in
    ''' place.
    ''' </summary>
    Private Sub cmb_nome_usuario_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_usuario.LostFocus
        If cmb_nome_usuario.Text = "" Then
            Exit Sub
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where nome = '" & SqlTexto(cmb_nome_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The grid is cleared only when the id actually changes, so leaving the combo again on
            ' the same user keeps any unsaved edits.
            If txt_id_usuario.Text <> TB.Fields("id_usuario").Value & "" Then dbg_ponto.Rows.Clear()
            txt_id_usuario.Text = TB.Fields("id_usuario").Value
        Else
            MsgBox("Usuário não encontrado", MsgBoxStyle.Information, "Informação.")
        End If
        TB.Close()
    End Sub

    Private Sub cmb_nome_usuario_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_nome_usuario.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Lists the chosen user's rows between the two picker dates, which are sent as yyyy-MM-dd
    ''' literals.
    ''' </summary>
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        If txt_id_usuario.Text = "" Then
            MsgBox("Escolha o usuário para pesquisa.", vbInformation, "Informação.")
            Exit Sub
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from CartaoPonto where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "' and data >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The grid is cleared before every search, so an empty result leaves it empty.
        dbg_ponto.Rows.Clear()
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                ' A field that fails to read or format skips only that cell assignment, so the row
                ' is still added with that cell left empty.
                On Error Resume Next
                Dim dgvRowNovaLinha As New DataGridViewRow
                dgvRowNovaLinha.CreateCells(dbg_ponto)
                dgvRowNovaLinha.Cells(0).Value = Format(TB.Fields("data").Value, "dd/MM/yyyy")
                dgvRowNovaLinha.Cells(1).Value = Format(TB.Fields("entrada01").Value, "HH:mm:ss")
                dgvRowNovaLinha.Cells(2).Value = Format(TB.Fields("saida01").Value, "HH:mm:ss")
                dgvRowNovaLinha.Cells(3).Value = Format(TB.Fields("entrada02").Value, "HH:mm:ss")
                dgvRowNovaLinha.Cells(4).Value = Format(TB.Fields("saida02").Value, "HH:mm:ss")
                dgvRowNovaLinha.Cells(5).Value = TB.Fields("observacao").Value
                ' The cell at index 6 carries codigo, which Button1_Click uses to locate the row
                ' when saving.
                dgvRowNovaLinha.Cells(6).Value = TB.Fields("codigo").Value

                dbg_ponto.Rows.Add(dgvRowNovaLinha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub txt_id_usuario_TextChanged(sender As Object, e As EventArgs) Handles txt_id_usuario.TextChanged

    End Sub

    ''' <summary>
    ''' Writes every grid row back to cartaoponto, keyed by the row's codigo plus the current
    ''' txt_id_usuario. The cells are read by column name, so the grid columns must be named
    ''' entrada01, saida01, entrada02, saida02, Observacao and codigo.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For Contador As Integer = 0 To dbg_ponto.RowCount - 1
            sql = "update CartaoPonto set entrada01 = '" & SqlTexto(dbg_ponto.Rows(Contador).Cells("entrada01").Value) & "', saida01 = '" & SqlTexto(dbg_ponto.Rows(Contador).Cells("saida01").Value) _
            & "', entrada02 = '" & SqlTexto(dbg_ponto.Rows(Contador).Cells("entrada02").Value) & "',saida02 = '" & SqlTexto(dbg_ponto.Rows(Contador).Cells("saida02").Value) _
            & "', observacao = '" & SqlTexto(dbg_ponto.Rows(Contador).Cells("Observacao").Value) & "' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "' and codigo = '" & SqlTexto(dbg_ponto.Rows(Contador).Cells("codigo").Value) & "'"
            Conexao.Execute(sql)
        Next

    End Sub

    ''' <summary>
    ''' Totals worked hours, overtime and owed hours over the rows where faltou = 'Nao' and the date
    ''' lies in the chosen range. It stores those totals, plus the overtime-minus-owed balance and a
    ''' status, on the usuario row, then opens the report.
    ''' </summary>
    Private Sub BT_IMPRIMIR_Click(sender As Object, e As EventArgs) Handles BT_IMPRIMIR.Click

        vHoraSomada = 0
        vHoraSomada1 = 0
        vHoraSomada2 = 0
        vMinutoSomado = 0
        vMinutoSomado1 = 0
        vMinutoSomado2 = 0
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cartaoponto where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "' and faltou = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' The date range is applied here in code rather than in the query, comparing the
                ' field against dd-MM-yyyy strings.
                If TB.Fields("data").Value >= Format(dt_data_inicial.Value, "dd-MM-yyyy") And TB.Fields("data").Value <= Format(dt_data_final.Value, "dd-MM-yyyy") Then
                    vHoraSomada = vHoraSomada + Hour(TB.Fields("horatrabalhada").Value)
                    vMinutoSomado = vMinutoSomado + Minute(TB.Fields("horatrabalhada").Value)
                    vHoraSomada1 = vHoraSomada1 + Hour(TB.Fields("hora_extra").Value)
                    vMinutoSomado1 = vMinutoSomado1 + Minute(TB.Fields("hora_extra").Value)
                    vHoraSomada2 = vHoraSomada2 + Hour(TB.Fields("hora_devida").Value)
                    vMinutoSomado2 = vMinutoSomado2 + Minute(TB.Fields("hora_devida").Value)
                    ' The minutes are carried after every row, so each running count stays below
                    ' 60. The most a single row can bring in is 59 + 59 = 118, and one carry
                    ' brings that back under 60. Example: 40 + 35 = 75 becomes one more hour and
                    ' 15 minutes.
                    If vMinutoSomado >= 60 Then
                        vHoraSomada = vHoraSomada + 1
                        vMinutoSomado = vMinutoSomado - 60
                    End If
                    If vMinutoSomado1 >= 60 Then
                        vHoraSomada1 = vHoraSomada1 + 1
                        vMinutoSomado1 = vMinutoSomado1 - 60
                    End If
                    If vMinutoSomado2 >= 60 Then
                        vHoraSomada2 = vHoraSomada2 + 1
                        vMinutoSomado2 = vMinutoSomado2 - 60
                    End If
                End If
                TB.MoveNext()
            Loop

            ' The minutes are not zero-padded, so 8 hours 5 minutes is stored as "8:5".
            ' HoraParaTimeSpan reads that form back correctly.
            vPesquisa0 = vHoraSomada & ":" & vMinutoSomado
            vPesquisa1 = vHoraSomada1 & ":" & vMinutoSomado1
            vPesquisa2 = vHoraSomada2 & ":" & vMinutoSomado2

            sql = "update usuario set hora_trabalhada = '" & vPesquisa0 & "', hora_extra = '" & vPesquisa1 & "', hora_devida = '" & vPesquisa2 & "' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'"
            Conexao.Execute(sql)

        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Re-reads the usuario row to pick up the totals just written. If no card rows were found,
        ' it uses whatever totals the row already held.
        TB.Open("Select * from usuario where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockUnspecified)
        If TB.RecordCount > 0 Then
            ' If a stored total cannot be parsed, its Dim initializer is skipped and the TimeSpan
            ' keeps its default of zero.
            On Error Resume Next
            TB.MoveFirst()
            Dim tHoraExtra As TimeSpan = HoraParaTimeSpan(TB.Fields("hora_extra").Value)
            Dim tHoraDevida As TimeSpan = HoraParaTimeSpan(TB.Fields("hora_devida").Value)

            ' Example: overtime 10:20 and owed 12:50 give -02:30:00, which is written as
            ' "-02:30:00".
            Dim tDiferenca As TimeSpan = tHoraExtra.Subtract(tHoraDevida)
            Dim tAbsoluta As TimeSpan = tDiferenca.Duration
            ' The hours come from the floor of TotalHours, so totals beyond a day stay in hours:
            ' 37.5 hours gives "37:30:00". The minutes and seconds come from the absolute value,
            ' and the sign is added separately.
            vPesquisa0 = If(tDiferenca < TimeSpan.Zero, "-", "") & Format(Math.Floor(tAbsoluta.TotalHours), "00") & ":" & tAbsoluta.ToString("mm\:ss")

            sql = "update usuario set diferenca_hora = '" & vPesquisa0 & "' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'"
            Conexao.Execute(sql)

            ' The status is 'Extra' when overtime exceeds owed hours, 'Devedor' when it falls
            ' short, and empty when the two are equal.
            If tHoraExtra > tHoraDevida Then
                sql = "update usuario set status_hora = 'Extra' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'"
                Conexao.Execute(sql)
            ElseIf tHoraExtra < tHoraDevida Then
                sql = "update usuario set status_hora = 'Devedor' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'"
                Conexao.Execute(sql)
            Else
                sql = "update usuario set status_hora = '' where id_usuario = '" & SqlTexto(txt_id_usuario.Text) & "'"
                Conexao.Execute(sql)
            End If
        End If
        frm_rel_cartao_ponto_mostra.ShowDialog()

    End Sub

    ''' <summary>
    ''' Recalculates the chosen month in three passes, and the order matters. The first pass writes
    ''' the worked and expected hours for each day. The second reads those two values to split each
    ''' day into overtime or owed hours. The third then overrides holidays, so running only part of
    ''' it leaves the stored values inconsistent.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from usuario where funcionario_ativo = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            Do While TBPESQ.EOF = False

                Dim vUsuario As String = TBPESQ.Fields("id_usuario").Value
                Dim vHoraAcumulada As New TimeSpan

                ' These are the user's expected hours for each weekday. They are chosen per day
                ' below according to the date's DayOfWeek.
                vHNSegunda = TBPESQ.Fields("hora_total_segunda").Value
                vHNTerca = TBPESQ.Fields("hora_total_terca").Value
                vHNQuarta = TBPESQ.Fields("hora_total_quarta").Value
                vHNQuinta = TBPESQ.Fields("hora_total_quinta").Value
                vHNSexta = TBPESQ.Fields("hora_total_sexta").Value
                vHNSabado = TBPESQ.Fields("hora_total_sabado").Value
                vHNDomingo = TBPESQ.Fields("hora_total_domingo").Value


                TB = New ADODB.Recordset
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from cartaoponto where mes = '" & SqlTexto(cmb_mes.Text) & "' and ano = '" & SqlTexto(cmb_ano.Text) & "' and id_usuario = '" & SqlTexto(TBPESQ.Fields("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockUnspecified)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While TB.EOF = False

                        ' Err.Clear makes the check below reflect only this row's reads. A row
                        ' whose times or observation fail to read, such as a Null time that cannot
                        ' become a DateTime, is skipped without being updated.
                        On Error Resume Next
                        Err.Clear()
                        vPesquisa0 = TB.Fields("codigo").Value
                        vPesquisa1 = TB.Fields("id_usuario").Value
                        dtEntrada01 = TB.Fields("entrada01").Value
                        dtSaida01 = TB.Fields("saida01").Value
                        dtEntrada02 = TB.Fields("entrada02").Value
                        dtSaida02 = TB.Fields("saida02").Value

                        Dim vObservacao As String = TB.Fields("observacao").Value & ""
                        If Err.Number <> 0 Then
                            TB.MoveNext()
                            Continue Do
                        End If

                        ' Worked time is the sum of the two periods. Example: 08:00–12:00 plus
                        ' 13:00–17:30 gives 04:00 + 04:30 = 08:30:00. An exit earlier than its
                        ' entry yields a negative period.
                        Dim tPeriodo01 As TimeSpan = dtSaida01.Subtract(dtEntrada01)
                        Dim tPeriodo02 As TimeSpan = dtSaida02.Subtract(dtEntrada02)


                        Dim dTotal As TimeSpan = tPeriodo01.Add(tPeriodo02)

                        vHoraAcumulada = vHoraAcumulada.Add(dTotal)

                        ' The label is overwritten for each row, so it ends up showing the last
                        ' processed day.
                        dthoratrabalhadatotal.Text = dTotal.ToString

                        vPesquisa2 = TB.Fields("data").Value
                        Dim vData As Date = vPesquisa2
                        ' DayOfWeek numbers Sunday as 0 through Saturday as 6, matching the
                        ' branches below.
                        Dim vDia As Integer = vData.DayOfWeek
                        vPesquisa3 = vDia
                        ' A day whose observation is "F" expects zero hours, so any time worked
                        ' that day becomes overtime in the second pass.
                        If vObservacao = "F" Then
                            vHoraNormal = "00:00:00"
                        Else
                            If vPesquisa3 = 0 Then
                                vHoraNormal = vHNDomingo
                            ElseIf vPesquisa3 = 1 Then
                                vHoraNormal = vHNSegunda
                            ElseIf vPesquisa3 = 2 Then
                                vHoraNormal = vHNTerca
                            ElseIf vPesquisa3 = 3 Then
                                vHoraNormal = vHNQuarta
                            ElseIf vPesquisa3 = 4 Then
                                vHoraNormal = vHNQuinta
                            ElseIf vPesquisa3 = 5 Then
                                vHoraNormal = vHNSexta
                            ElseIf vPesquisa3 = 6 Then
                                vHoraNormal = vHNSabado
                            End If
                        End If

                        ' TimeSpan.ToString gives "hh:mm:ss", or "d.hh:mm:ss" once the total
                        ' reaches a full day.
                        Dim vTotal As String = dTotal.ToString

                        sql = "update cartaoponto set horatrabalhada = '" & SqlTexto(vTotal) & "', hora_normal = '" & SqlTexto(vHoraNormal) & "' where codigo = '" & SqlTexto(vPesquisa0) & "' and id_usuario = '" & SqlTexto(vPesquisa1) & "'"
                        Conexao.Execute(sql)

                        TB.MoveNext()
                    Loop

                    lbl_hora_acumulada.Text = vHoraAcumulada.ToString

                    ' vPesquisa1 holds the last row's id, which is this user's id. The filter has
                    ' no month or year, so every card row of the user gets this month's
                    ' accumulated total.
                    sql = "update cartaoponto set horaacumulada = '" & SqlTexto(lbl_hora_acumulada.Text) & "' where id_usuario = '" & SqlTexto(vPesquisa1) & "'"
                    Conexao.Execute(sql)
                End If
                TB.Close()
                TBPESQ.MoveNext()
            Loop
        End If


        TBPESQ.Close()

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from usuario where funcionario_ativo = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            Do While TBPESQ.EOF = False

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from cartaoponto where mes = '" & SqlTexto(cmb_mes.Text) & "' and ano = '" & SqlTexto(cmb_ano.Text) & "' and id_usuario = '" & SqlTexto(TBPESQ.Fields("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockUnspecified)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While TB.EOF = False
                        vPesquisa0 = TB.Fields("codigo").Value
                        vPesquisa1 = TB.Fields("id_usuario").Value
                        lbl_hora_extra.Text = "00:00"

                        dtHoraTrabalhada = TB.Fields("horatrabalhada").Value
                        dtHoraNormal = TB.Fields("hora_normal").Value
                        ' The gap between expected and worked, kept as hours owed or as overtime
                        ' below. Example: expected 08:00, worked 06:30 or 09:30 gives 01:30:00.
                        Dim tDiferencaHora As TimeSpan = dtHoraNormal.Subtract(dtHoraTrabalhada).Duration()
                        lbl_hora_extra.Text = tDiferencaHora.ToString

                        ' Equal values fall into the Else branch, which writes 00:00:00 as owed
                        ' and 00:00 as overtime.
                        If TB.Fields("horatrabalhada").Value > TB.Fields("hora_normal").Value Then
                            sql = "update cartaoponto set hora_extra = '" & SqlTexto(lbl_hora_extra.Text) + "', hora_devida = '00:00' where codigo = '" & SqlTexto(vPesquisa0) & "' and id_usuario = '" & SqlTexto(vPesquisa1) & "'"
                            Conexao.Execute(sql)
                        Else
                            sql = "update cartaoponto set hora_devida = '" & SqlTexto(lbl_hora_extra.Text) + "', hora_extra = '00:00' where codigo = '" & SqlTexto(vPesquisa0) & "' and id_usuario = '" & SqlTexto(vPesquisa1) & "'"
                            Conexao.Execute(sql)
                        End If
                        TB.MoveNext()
                    Loop

                End If
                TB.Close()

                TBPESQ.MoveNext()
            Loop
        End If

        TBPESQ.Close()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from feriado", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                On Error Resume Next
                ' Rebuilds the holiday date in the codigo format by taking characters 1–2, 4–5 and
                ' 7–10. Example: "25/12/2024" becomes "25122024".
                Dim vFeriado As String = Mid(TB.Fields("data_feriado").Value, 1, 2) + Mid(TB.Fields("data_feriado").Value, 4, 2) + Mid(TB.Fields("data_feriado").Value, 7, 4)

                ' The filter is codigo alone, so every user's row for that day is updated, in any
                ' month present. The holiday reason replaces the observation, and the expected,
                ' extra and owed hours are zeroed after the earlier passes have run.
                sql = "update cartaoponto set hora_normal = '00:00:00',observacao = '" & SqlTexto(TB.Fields("motivo_feriado").Value) & "', " & "hora_extra = '" & "00:00:00" & "', hora_devida = '" & "00:00:00" & "' where codigo = '" & SqlTexto(vFeriado) & "'"
                Conexao.Execute(sql)

                TB.MoveNext()
            Loop


        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Opens the holiday register as a modal dialog. New holidays affect the card rows only on the
    ''' next Button2_Click run.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        frm_cad_feriado.ShowDialog()
    End Sub

End Class
