Imports Xunit
Imports MidaLin

' The employees' time card and the holidays, opened from the user form.
Public Class CartaoPontoTests
    Inherits TelaDeContas

    ''' <summary>
    ''' Runs the whole card cycle in order. It creates February 2024, records Monday's hours, adds
    ''' Carnival as a holiday on the 13th, closes the month and prints. Each step reads rows the
    ''' earlier steps wrote.
    ''' </summary>
    <Fact>
    Public Sub Cartao_ponto_cria_o_mes_recebe_as_horas_fecha_o_mes_com_feriado_e_imprime()
        ' Ana works 8 hours from Monday to Friday; Beto left the company.
        Env.Sql("insert into usuario (id_usuario,nome,senha,funcao,acesso_sistema,funcionario_ativo,hora_total_segunda,hora_total_terca,hora_total_quarta,hora_total_quinta,hora_total_sexta,hora_total_sabado,hora_total_domingo) values " &
            "('ANA','Ana','1','Garcom','Sim','Sim','08:00:00','08:00:00','08:00:00','08:00:00','08:00:00','00:00:00','00:00:00'),('BETO','Beto','2','Entregador','Nao','Nao','','','','','','','')")
        ' Reaches the card screen the way a user does, through the user registration menu and its
        ' card button.
        Dim menu = Menu_do_Master()
        menu.CadUsuarioToolStripMenuItem.PerformClick()
        Forms.frm_cad_usuario.bt_cartao_ponto.PerformClick()
        Dim ponto = Forms.frm_cad_cartao_ponto

        ' Saving before any user range is typed should only show "Informe usuário inicial." and
        ' create nothing.
        ponto.bt_salvar.PerformClick()
        ponto.txt_usuario_inicial.Text = "A"
        ponto.txt_usuario_final.Text = "Z"
        ponto.cmb_mes.Text = "Fevereiro"
        ponto.cmb_ano.Text = "2024"
        ponto.bt_salvar.PerformClick()
        ' Dialogs.Shown keeps the messages in order; "Fim de processo." comes from the second
        ' save. The 29 rows are February in a leap year, and BETO gets no cards.
        Assert.Equal({"Informe usuário inicial.", "Fim de processo."}, Dialogs.Shown)
        Assert.Equal("ANA" & vbTab & "29" & vbTab & "2024-02-01" & vbTab & "2024-02-29", Env.Sql("select id_usuario, count(*), min(data), max(data) from cartaoponto group by id_usuario"))

        Dim feriados As String = Nothing
        ' Runs when the screen opens the holiday form. It adds a row typed as dd/MM/yyyy and saves
        ' it with Button1. The assertion shows it stored as 2024-02-13.
        Dialogs.OnForm = Sub(f)
                             Dim feriado = DirectCast(f, frm_cad_feriado)
                             feriado.dbg_feriados.Rows.Add("13/02/2024", "CARNAVAL")
                             feriado.Button1.PerformClick()
                             f.Close()
                         End Sub
        ponto.Button3.PerformClick()
        Assert.Equal("2024-02-13" & vbTab & "CARNAVAL", Env.Sql("select data_feriado, motivo_feriado from feriado"))

        ' Narrows the grid to Ana's cards for Monday 12 and Tuesday 13 only.
        Digitar(ponto.cmb_nome_usuario, "Ana")
        ponto.dt_data_inicial.Value = New Date(2024, 2, 12)
        ponto.dt_data_final.Value = New Date(2024, 2, 13)
        ponto.bt_pesquisar.PerformClick()
        Assert.Equal({"12/02/2024", "13/02/2024"}, Coluna(ponto.dbg_ponto, 0))
        ' Worked number: 08:00–12:00 is 4:00 and 13:00–18:30 is 5:30, so 9:30 in total. Ana's
        ' Monday quota is 8:00, which leaves 1:30 extra.
        Dim segunda = ponto.dbg_ponto.Rows(0)
        segunda.Cells("entrada01").Value = "08:00:00"
        segunda.Cells("saida01").Value = "12:00:00"
        segunda.Cells("entrada02").Value = "13:00:00"
        segunda.Cells("saida02").Value = "18:30:00"
        ' After Button1 and Button2, the 13th holds zero hours and the holiday's name as its
        ' observation.
        ponto.Button1.PerformClick()
        ponto.Button2.PerformClick()

        ' The codigo column is the date as ddMMyyyy. On the 12th, hora_devida comes back as
        ' "00:00", without seconds.
        Assert.Equal("12022024" & vbTab & "09:30:00" & vbTab & "08:00:00" & vbTab & "01:30:00" & vbTab & "00:00" & vbTab & vbLf &
                     "13022024" & vbTab & "00:00:00" & vbTab & "00:00:00" & vbTab & "00:00:00" & vbTab & "00:00:00" & vbTab & "CARNAVAL",
                     Env.Sql("select codigo, horatrabalhada, hora_normal, hora_extra, hora_devida, observacao from cartaoponto where dia in ('12', '13') order by codigo"))

        Dim relatorio As String = Nothing
        ' Only records which report form opens, then closes it so the click returns.
        Dialogs.OnForm = Sub(f)
                             relatorio = f.GetType().Name
                             f.Close()
                         End Sub
        ponto.BT_IMPRIMIR.PerformClick()
        Assert.Equal("frm_rel_cartao_ponto_mostra", relatorio)
        ' The user's totals hold Monday's 9:30 and 1:30 without leading zeros, with status Extra.
        Assert.Equal("9:30" & vbTab & "1:30" & vbTab & "Extra", Env.Sql("select hora_trabalhada, hora_extra, status_hora from usuario where id_usuario = 'ANA'"))
    End Sub

    ' The cards on screen belong to the employee they were searched for: picking another employee and
    ' saving writes nothing of them onto the other's cards.
    <Fact>
    Public Sub Outro_funcionario_escolhido_nao_recebe_as_marcacoes_da_lista_anterior()
        Env.Sql("insert into usuario (id_usuario,nome,senha,acesso_sistema,funcionario_ativo) values ('ANA','Ana','1','Sim','Sim'),('BIA','Bia','2','Sim','Sim')")
        ' Both employees start with a zeroed card for the same day and the same codigo, so only
        ' id_usuario tells them apart.
        Env.Sql("insert into cartaoponto (codigo,id_usuario,entrada01,saida01,entrada02,saida02,data,faltou) values " &
            "('12022024','ANA','00:00','00:00','00:00','00:00','2024-02-12','Nao'),('12022024','BIA','00:00','00:00','00:00','00:00','2024-02-12','Nao')")
        Menu_do_Master().CadUsuarioToolStripMenuItem.PerformClick()
        Forms.frm_cad_usuario.bt_cartao_ponto.PerformClick()
        Dim ponto = Forms.frm_cad_cartao_ponto
        Digitar(ponto.cmb_nome_usuario, "Ana")
        ponto.dt_data_inicial.Value = New Date(2024, 2, 12)
        ponto.dt_data_final.Value = New Date(2024, 2, 12)
        ponto.bt_pesquisar.PerformClick()
        ' The edit stays on screen only; it is not saved before the other employee is chosen.
        ponto.dbg_ponto.Rows(0).Cells("entrada01").Value = "08:00:00"

        Digitar(ponto.cmb_nome_usuario, "Bia")
        ponto.Button1.PerformClick()

        ' Bia's entry is still zero, not Ana's unsaved 08:00:00.
        Assert.Equal("00:00:00", Env.Sql("select entrada01 from cartaoponto where id_usuario = 'BIA'"))
    End Sub

End Class
