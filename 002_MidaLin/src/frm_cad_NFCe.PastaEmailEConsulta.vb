' Handles three buttons on the NFC-e form: one opens the approved folder in Explorer, one sends
' email, and one queries a receipt result for a fixed state code and month folder, repeating the
' query once if the first status is 204 or 105.
Imports GALNEVO
Imports WELDERIO
Imports MySql.Data.MySqlClient

Partial Public Class frm_cad_NFCe
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtdanfe As System.Windows.Forms.TextBox

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Diagnostics.Process.Start("Explorer", "C:\midalin\nfe\aprovados\" & vCaminhoPasta)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        EnviarEmail()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        vCodigoUF = "35"
        vPasta = "202108"
        Dim vAccessKey As String = "351001961500747"

        Dim soNFe As New DalveTro.TELVARIX_RecepcaoRetorno
        ' The approved path ends with a backslash, so vPasta "202108" gives
        ' c:\MidaLin\nfe\Aprovados\202108\, while the signed path has none.
        soNFe.RetRecepcao("c:\MidaLin\nfe\assinado\" & vPasta, "c:\MidaLin\nfe\" & "Aprovados\" & vPasta & "" & "\", txtdanfe.Text, vAccessKey, vCodigoUF, "2", DalveTro.Util.TipoEmissao.teNormal, "4.00", DalveTro.Util.NFeNFCE.NFCe, 0)

        If soNFe.Retorno.cStat = "204" Or soNFe.Retorno.cStat = "105" Then 'Duplicidade de NF-e
            soNFe.RetRecepcao("c:\MidaLin\nfe\assinado\" & vPasta, "c:\MidaLin\nfe\" & "Aprovados\" & vPasta & "" & "\", txtdanfe.Text, vAccessKey, vCodigoUF, "2", DalveTro.Util.TipoEmissao.teNormal, "4.00", DalveTro.Util.NFeNFCE.NFCe, 0)
        End If

        ' Only status 100 shows a message; any other final status ends with no feedback.
        If soNFe.Retorno.cStat = "100" Then
            MsgBox("ok")
        End If
    End Sub

End Class
