' Cancels an NFC-e from the key, protocol and reason typed into the form. Load reads the first row
' of the empresa table into three fields: state code, issuer CNPJ, and a year-month folder name.
' The cancel click checks that the inputs are filled, then passes those fields and the inputs to
' TELVARIX_Cancelamento and shows the reply.
Imports MySql.Data.MySqlClient
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DalveTro
Imports DalveTro.Util
Imports System.IO.Compression
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Public Class frm_cad_NFCe_Cancelamento

    ''' <summary>
    ''' These fields are set only in Load. If empresa has no rows they stay Nothing, and the cancel
    ''' call still uses them.
    ''' </summary>
    Dim vCod_Uf_Destino_Cancel As String
    Dim vCNPJ_Emitente_Cancel As String
    Dim vPasta_Cancel As String

    Private Sub bt_cancelar_Click(sender As Object, e As EventArgs) Handles bt_cancelar.Click
        ' The checks run in order: key, protocol, then reason. The first empty box gets a message
        ' and focus. Boxes are tested only for emptiness, not for key length.
        If txt_canc_chave_nf.Text <> "" Then
            If txt_canc_protocolo_nf.Text <> "" Then
                If txt_canc_motivo_nf.Text <> "" Then
                    Dim oCan As New TELVARIX_Cancelamento
                    ' The two calls differ only in the time-zone argument. It is chosen from the
                    ' module-wide UF code, not from the one loaded here.
                    If mod_variavel.vCod_UF_Destino = "50" Then
                        oCan.TELVARIX_Cancelamento("c:\midalin\nfe\assinado\" & vPasta_Cancel & "\", "c:\midalin\nfe\aprovados\" & vPasta_Cancel & "\", "c:\midalin\nfe\esquema2\", CType("1", eAmbiente), CType(vCod_Uf_Destino_Cancel, Byte), vCNPJ_Emitente_Cancel, txt_canc_chave_nf.Text, CType(Date.Now, String), "1", txt_canc_motivo_nf.Text, txt_canc_protocolo_nf.Text, "110111", "1.00", TipoEmissao.Normal, TELVARIX_DIVERSOS.eTZD.HorarioVeraoNoBrasil, NFeNFCE.NFCe)
                    Else
                        oCan.TELVARIX_Cancelamento("c:\midalin\nfe\assinado\" & vPasta_Cancel & "\", "c:\midalin\nfe\aprovados\" & vPasta_Cancel & "\", "c:\midalin\nfe\esquema2\", CType("1", eAmbiente), CType(vCod_Uf_Destino_Cancel, Byte), vCNPJ_Emitente_Cancel, txt_canc_chave_nf.Text, CType(Date.Now, String), "1", txt_canc_motivo_nf.Text, txt_canc_protocolo_nf.Text, "110111", "1.00", TipoEmissao.Normal, TELVARIX_DIVERSOS.eTZD.HorarioDeBrasilia, NFeNFCE.NFCe)
                    End If
                    ' Only the reply's reason text is shown, whether the service accepted or
                    ' rejected the cancellation.
                    MsgBox(oCan.Retorno.xMotivo)
                Else
                    MsgBox("Informe o motivo do cancelamento.", vbInformation, "Falta MOTIVO.")
                    txt_canc_motivo_nf.Focus()
                End If
            Else
                MsgBox("Informe o protocolo do cupom.", vbInformation, "Falta PROTOCOLO.")
                txt_canc_protocolo_nf.Focus()
            End If
        Else
            MsgBox("Informe a chave de 44 dígitos do cupom.", vbInformation, "Falta CHAVE.")
            txt_canc_chave_nf.Focus()
        End If
    End Sub

    Private Sub bt_sair_cancelamento_Click(sender As Object, e As EventArgs) Handles bt_sair_cancelamento.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_NFCe_Cancelamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vCod_Uf_Destino_Cancel = TB.Fields.Item("codigo_uf").Value
            vCNPJ_Emitente_Cancel = TB.Fields.Item("cnpj").Value
            ' Mid works on the text of Now, so the result depends on the date format. For example,
            ' "15/03/2024 10:00:00" gives "202403".
            vPasta_Cancel = Mid(Now, 7, 4) & Mid(Now, 4, 2)
        End If
        TB.Close()
    End Sub
End Class
