' Takes a starting number, final number and reason from the form, adds company data from the
' empresa table, and passes them to DalveTro's InutilizaNFe, then shows the returned xMotivo. The
' load handler fills the folder and year fields used by the button. The handler uses the shared TB
' and Conexao.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Public Class frm_cad_NFCe_Inutilização
    Dim vPasta_Inut As String
    Dim vAno_Inut As String

    ''' <summary>
    ''' Only the first empresa row is used. If the table is empty, nothing is sent and no message
    ''' appears.
    ''' </summary>
    Private Sub bt_cancelar_Click(sender As Object, e As EventArgs) Handles bt_cancelar.Click

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Try
            TB.Open("Select * From empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                Dim vStatusNFCe As String
                ' Any other status value is sent as "1".
                If TB("status_nfce").Value = "Homologação" Then
                    vStatusNFCe = "2"
                Else
                    vStatusNFCe = "1"
                End If

                'Declaração da classe TELVARIX
                Dim TELVARIX As DalveTro.TELVARIX_Inutiliza
                TELVARIX = New DalveTro.TELVARIX_Inutiliza

                ' The output folder is the year-month subfolder under Aprovados, e.g.
                ' Aprovados\202403\.
                TELVARIX.InutilizaNFe("c:\MidaLin\nfe\Aprovados\" & vPasta_Inut & "\", "c:\midalin\nfe\esquema2\", "65", "001",
                                  txt_numero_inicial.Text, txt_numero_final.Text, vAno_Inut, TB("cnpj").Value,
                                txt_canc_motivo_nf.Text, TB("codigo_uf").Value, vStatusNFCe, DalveTro.Util.TipoEmissao.Normal,
                                "4.00", DalveTro.Util.NFeNFCE.NFCe)

                MsgBox(TELVARIX.Retorno.xMotivo)

            End If
        Finally
            ' Closes the recordset even when the call throws. The exception still propagates.
            If TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
        End Try
    End Sub

    Private Sub bt_sair_cancelamento_Click(sender As Object, e As EventArgs) Handles bt_sair_cancelamento.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_NFCe_Inutilização_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Relies on Now converting to a dd/MM/yyyy string. For example, 15/03/2024 gives 202403
        ' here and 2024 below.
        vPasta_Inut = Mid(Now, 7, 4) & Mid(Now, 4, 2)
        vAno_Inut = Mid(Now, 7, 4)


    End Sub
End Class
