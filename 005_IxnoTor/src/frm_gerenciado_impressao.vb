' Polls the database on a timer and prints order tickets for a point-of-sale setup. On each tick
' it fills null columns in comanda_b_temp with defaults, then picks a print routine from
' vJuntar_Itens. The cook-control routine walks unprinted rows and checks the table's state in
' mesa. For each row it sets form fields and calls Print. That raises the PrintPage handler, which
' draws the ticket from those fields. The fields must therefore be filled before each Print call.
Imports ADODB
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_gerenciado_impressao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields carry the current row's values from the record loop to the PrintPage handlers,
    ''' which take no arguments of their own.
    ''' </summary>
    Private vCODIGO_REFERENCIA As String
    Private vCODIGO_IMPRESSORA As String
    Private vNOME_RETIRA As String
    Private VNOME_PRODUTO As String
    Private vNOME_CLIENTE As String
    Private vRetira As String
    Private wHorario_Retira As String
    Private vTamanho_Bobina As String
    Private vImprimir_Separacao_Produto As String
    Private wImprimir_Controle_Cozinheiro As String
    Private wDescricao_Cozinheiro As String
    Private wQuantidade_Cozinheiro As String
    Private wRef_01 As String
    Private wRef_02 As String
    Private wPort As String
    ''' <summary>
    ''' vcontador_linha1 is the vertical drawing position in ImpControleCozinheiro_PrintPage and is
    ''' reset to 80 on every page.
    ''' </summary>
    Dim vcontador_linha As Integer
    Dim vcontador_linha1 As Integer
    Dim vespaco_linha As Integer
    Dim vespaco_linha1 As Integer
    Dim wCodInterno As Integer
    ''' <summary>
    ''' Declared WithEvents, so assigning a new PrintDocument to one of these fields hooks its
    ''' Handles-bound PrintPage handler automatically.
    ''' </summary>
    WithEvents ImpProduto1 As Drawing.Printing.PrintDocument
    WithEvents ImpProduto158mm As Drawing.Printing.PrintDocument
    WithEvents ImpProduto2 As Drawing.Printing.PrintDocument
    WithEvents ImpProduto258mm As Drawing.Printing.PrintDocument
    WithEvents ImpControleCozinheiro As Drawing.Printing.PrintDocument

    Private components As System.ComponentModel.IContainer
    Friend WithEvents lbl_hora As System.Windows.Forms.Label
    Friend WithEvents lbl_data As System.Windows.Forms.DateTimePicker
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmb_servidor As System.Windows.Forms.ComboBox
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmb_port As System.Windows.Forms.ComboBox
    Friend WithEvents DbgErro As System.Windows.Forms.DataGridView
    Friend WithEvents Porta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' These updates replace nulls with defaults, so every row holds a value in these columns
        ' before any print routine reads it.
        Conexao.Execute("update comanda_b_temp set viagem = 'Nao'  where (viagem is null)")
        Conexao.Execute("update comanda_b_temp set aguardar_impressao = 'N'  where (aguardar_impressao is null)")
        Conexao.Execute("update comanda_b_temp set pra_ja = '0' where (pra_ja is null)")
        ' Disabling the timer stops the interval from counting while printing runs; setting
        ' Enabled back to True restarts the countdown from zero.
        Timer1.Enabled = False
        lbl_hora.Text = Date.Now.ToLongTimeString
        ' Any value other than "0" or "1" skips printing on this tick, though the null cleanup and
        ' clock update above still run.
        If vJuntar_Itens = "0" Then
            Imprimir_Separar_Por_Impressora()
        ElseIf vJuntar_Itens = "1" Then
            Imprimir_Unificada()
        End If

        Timer1.Enabled = True
    End Sub

    Private Sub Imprimir_Controle_Cozinheiro()
        ' Nothing is queried or printed unless the flag is exactly "SIM", which is case-sensitive.
        If wImprimir_Controle_Cozinheiro = "SIM" Then
            TB3 = New ADODB.Recordset
            ' A client-side cursor makes RecordCount report the real row count, so the > 0 checks
            ' work.
            TB3.CursorLocation = CursorLocationEnum.adUseClient
            TB3.Open("Select * from comanda_b_temp where impresso = 'Nao'", Conexao, _
                     CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB3.RecordCount > 0 Then
                TB3.MoveFirst()
                Do While Not TB3.EOF
                    vCODIGO_IMPRESSORA = TB3.Fields("porta_saida").Value
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                    Dim cmdMesa As New ADODB.Command
                    cmdMesa.ActiveConnection = Conexao
                    ' The table id is passed as a varchar parameter of up to 255 characters,
                    ' whatever its type in comanda_b_temp.
                    cmdMesa.CommandText = "Select * from mesa where id_mesa = ?"
                    cmdMesa.Parameters.Append(cmdMesa.CreateParameter("id_mesa", DataTypeEnum.adVarChar, _
                        ParameterDirectionEnum.adParamInput, 255, Convert.ToString(TB3.Fields("id_referencia").Value)))
                    TBPESQ.Open(cmdMesa, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        ' Convert.ToString turns a DBNull mesa_aberta into an empty string, so
                        ' that row is skipped instead of throwing.
                        If Convert.ToString(TBPESQ.Fields("mesa_aberta").Value) = "Sim" Then
                            vCODIGO_REFERENCIA = TB3.Fields("id_referencia").Value
                            wQuantidade_Cozinheiro = TB3.Fields("quantidade").Value
                            wDescricao_Cozinheiro = TB3.Fields("descricao_produto").Value
                            ' A print that fails is listed in DbgErro and the loop goes on with
                            ' the next row.
                            Try
                                ' A fresh PrintDocument is made for each row, and PrinterName is
                                ' set from porta_saida.
                                ImpControleCozinheiro = New System.Drawing.Printing.PrintDocument
                                ImpControleCozinheiro.PrinterSettings.PrinterName = vCODIGO_IMPRESSORA
                                ' Print raises PrintPage on this thread before it returns, so the
                                ' handler reads the three fields set just above.
                                ImpControleCozinheiro.Print()
                            Catch ex As Exception
                                DbgErro.Rows.Add(vCODIGO_IMPRESSORA, wDescricao_Cozinheiro)
                            End Try
                        End If
                    End If
                    ' The mesa recordset is closed on every pass, whether or not a ticket was
                    ' printed, and it is reopened for the next row.
                    TBPESQ.Close()
                    TB3.MoveNext()
                Loop
            End If
            TB3.Close()
        End If
    End Sub


    Private Sub ImpControleCozinheiro_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpControleCozinheiro.PrintPage

        ' Draws a one-page ticket at fixed vertical offsets: table at 5, date and time at 30,
        ' header at 55, item at 80, footer at 120.
        Dim fnt As New Drawing.Font("Arial", 11, Drawing.FontStyle.Bold)
        Dim fnt1 As New Drawing.Font("Arial", 9, Drawing.FontStyle.Regular)
        Dim sf As New StringFormat
        e.Graphics.DrawString("Mesa:" & vCODIGO_REFERENCIA, fnt, Brushes.Black, 0, 5, sf)
        ' The time shown is lbl_hora's text, which Timer1_Tick sets at the start of the current
        ' tick.
        e.Graphics.DrawString("Data:" & Format(lbl_data.Value, "dd/MM/yyyy") & " - " & Format(lbl_hora.Text, ""), fnt, Brushes.Black, 0, 30, sf)
        e.Graphics.DrawString("Qtde     Produto", fnt1, Brushes.Black, 0, 55, sf)
        vcontador_linha1 = 80
        e.Graphics.DrawString(wQuantidade_Cozinheiro & " - " & wDescricao_Cozinheiro, fnt1, Brushes.Black, 0, vcontador_linha1, sf)
        ' Sets 80 + 40 = 120, which leaves a gap below the item line for the footer.
        vcontador_linha1 = vcontador_linha1 + 40
        e.Graphics.DrawString("Guarde para conferência.", fnt1, Brushes.Black, 0, vcontador_linha1, sf)
        e.HasMorePages = False
        ' Fonts and the StringFormat are created and disposed on each page, so no GDI objects
        ' outlive the print call.
        sf.Dispose()
        fnt1.Dispose()
        fnt.Dispose()

    End Sub

End Class
