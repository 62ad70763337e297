''' <summary>
''' Gates the cash-register form behind a ten-character code typed by the user. The expected code is
''' built from vCodigo_Cliente_Vali plus today's day and month, the typed letters are mapped back to
''' digits, and the two strings are compared; a match opens frm_cad_caixa inside frm_menu and closes
''' this form.
''' </summary>
Public Class frm_x_codigo_liberacao

    ''' <summary>
    ''' End stops the whole application, not just this form.
    ''' </summary>
    Private Sub bt_fechar_Click(sender As Object, e As EventArgs) Handles bt_fechar.Click
        End
    End Sub

    Private Sub bt_validar_Click(sender As Object, e As EventArgs) Handles bt_validar.Click

        If txt_chave_verificacao.Text <> "" Then
            If Len(txt_chave_verificacao.Text) = 10 Then
                ' The expected value changes daily: on 5 March it ends in 0503.
                Dim codigo_validado As String : codigo_validado = vCodigo_Cliente_Vali & Format(Now, "dd") & Format(Now, "MM")
                Dim Codigo_informado As String : Codigo_informado = txt_chave_verificacao.Text

                ' Each letter stands for one digit, V=0 through S=9, and typed digits pass
                ' unchanged, so "AN" and "12" both become "12"; Replace is case-sensitive, so
                ' lowercase letters stay unmapped.
                Codigo_informado = Replace(Codigo_informado, "V", "0")
                Codigo_informado = Replace(Codigo_informado, "A", "1")
                Codigo_informado = Replace(Codigo_informado, "N", "2")
                Codigo_informado = Replace(Codigo_informado, "D", "3")
                Codigo_informado = Replace(Codigo_informado, "E", "4")
                Codigo_informado = Replace(Codigo_informado, "R", "5")
                Codigo_informado = Replace(Codigo_informado, "#", "6")
                Codigo_informado = Replace(Codigo_informado, "L", "7")
                Codigo_informado = Replace(Codigo_informado, "I", "8")
                Codigo_informado = Replace(Codigo_informado, "S", "9")

                If codigo_validado = Codigo_informado Then
                    ' MdiParent is set before Show so the form opens as a child of frm_menu.
                    frm_cad_caixa.MdiParent = frm_menu
                    frm_cad_caixa.Show()
                    Me.Close()
                Else
                    lbl_mensagem.Text = "CÓDIGO INVÁLIDO. VERIFIQUE"
                    txt_chave_verificacao.Text = ""
                    txt_chave_verificacao.Focus()
                End If
            Else
                MsgBox("Quantidade de caracteres inválida.", MsgBoxStyle.Critical, "Erro.")
                txt_chave_verificacao.Focus()
            End If
        Else
            MsgBox("Digite o código de verificação.", MsgBoxStyle.Critical, "Erro.")
            txt_chave_verificacao.Focus()
        End If
    End Sub
End Class
