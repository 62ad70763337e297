Imports System.IO

Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Salvar do quadro NFC-e: grava a empresa (assinatura_digital, serie_nf e itoken vão com as
    ''' outras colunas) e deixa a assinatura em c:\MidaLin\ASSINATURADIGITAL.txt, de onde o caixa a lê.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        File.WriteAllText("c:\MidaLin\ASSINATURADIGITAL.txt", txt_assinatura_digital.Text)
        Rotina_Gravar_Empresa()
    End Sub

    ''' <summary>
    ''' O código de ativação só vale para o SAT: o campo aparece quando o cupom fiscal é "SAT".
    ''' </summary>
    Private Sub cmb_tipo_cupom_fiscal_LostFocus(sender As Object, e As EventArgs) Handles cmb_tipo_cupom_fiscal.LostFocus
        Label51.Visible = (cmb_tipo_cupom_fiscal.Text = "SAT")
        txt_codigo_ativacao.Visible = (cmb_tipo_cupom_fiscal.Text = "SAT")
    End Sub

    ''' <summary>
    ''' O código de ativação do SAT não fica no banco: o caixa o lê de
    ''' c:\MidaLin\ImpFiscalCODATIVACAO.txt.
    ''' </summary>
    Private Sub txt_codigo_ativacao_LostFocus(sender As Object, e As EventArgs) Handles txt_codigo_ativacao.LostFocus
        If txt_codigo_ativacao.Text <> "" Then
            File.WriteAllText("c:\MidaLin\ImpFiscalCODATIVACAO.txt", txt_codigo_ativacao.Text)
        End If
    End Sub

End Class
