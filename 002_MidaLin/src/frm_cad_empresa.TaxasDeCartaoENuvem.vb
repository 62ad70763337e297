Imports System.IO

Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a text command on cn whose positional ? markers are bound, in order, to valores.
    ''' Every value is sent as an adVarChar input parameter. Nothing and DBNull become an empty
    ''' string and anything else goes through CStr, so numbers and dates reach the database as text.
    ''' The caller decides whether to Execute the command or pass it to Recordset.Open.
    ''' </summary>
    Private Function CriarComando(cn As ADODB.Connection, texto As String, ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cn
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = texto
        For Each valor As Object In valores
            Dim valorTexto As String = ""
            If valor IsNot Nothing AndAlso Not IsDBNull(valor) Then valorTexto = CStr(valor)
            ' The declared size is the text length but never below 1, so an empty value still gets
            ' a positive size: "Campinas" gives size 8, "" gives size 1. Parameters are unnamed,
            ' so only their order matches them to the ? markers.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valorTexto)), valorTexto))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Looks up the typed city together with the selected state in bacen and shows the code of the
    ''' first match. With no match, an error box appears and the code label keeps its previous
    ''' value. An empty city text skips the lookup.
    ''' </summary>
    Private Sub cmb_cidade_LostFocus(sender As Object, e As EventArgs) Handles cmb_cidade.LostFocus
        If cmb_cidade.Text <> "" Then
            ' TB is a form-level recordset shared with the other lookup handlers, so each handler
            ' replaces it and closes it before returning.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The connection argument is omitted because the command from CriarComando already
            ' carries Conexao as its active connection.
            TB.Open(CriarComando(Conexao, "Select * from bacen where municipio = ? and uf = ?", cmb_cidade.Text, cmb_uf.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Only the first row is read, so if bacen holds the same city and state twice, the
                ' first row returned decides the code.
                lbl_codigo_municipio.Text = TB.Fields!codigo.Value

            Else
                MsgBox("Município não encontrado.", vbCritical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the field rewrites it with two decimals in the current culture's format.
    ''' </summary>
    Private Sub txt_mesa_acima_de_LostFocus(sender As Object, e As EventArgs) Handles txt_mesa_acima_de.LostFocus
        If txt_mesa_acima_de.Text <> "" Then
            Dim s As Double
            ' Text that doesn't parse falls back to 0, so "abc" becomes zero shown with two
            ' decimals. Under a comma-decimal culture, "3,5" becomes "3,50".
            If Not Double.TryParse(txt_mesa_acima_de.Text, s) Then s = 0
            txt_mesa_acima_de.Text = s.ToString("#0.00")
        Else
            ' An empty field gets the literal "0,00", which uses a comma whatever the current
            ' culture is.
            txt_mesa_acima_de.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' An 11-character value is checked as a CPF and a 14-character value as a CNPJ, each with its
    ''' own routine. Length counts every character, so a punctuated CNPJ such as
    ''' "12.345.678/0001-90" has 18 characters and lands in the invalid-length branch. Each failure
    ''' shows a message and puts focus back on the field.
    ''' </summary>
    Private Sub txt_cnpj_LostFocus(sender As Object, e As EventArgs) Handles txt_cnpj.LostFocus
        If txt_cnpj.Text <> "" Then
            If Len(txt_cnpj.Text) = 11 Then
                If CheckCPF(txt_cnpj.Text) = False Then
                    vMensagem = MsgBox("CPF inválido", vbCritical, "Aviso")
                    txt_cnpj.Focus()
                    Exit Sub
                End If
            ElseIf Len(txt_cnpj.Text) = 14 Then
                If checkCGC(txt_cnpj.Text) = False Then
                    vMensagem = MsgBox("CNPJ inválido", vbCritical, "Aviso")
                    txt_cnpj.Focus()
                    Exit Sub
                End If
            Else
                MsgBox("Quantidade de caracteres inválida.", vbInformation, "Informação.")
                txt_cnpj.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Informe um CNPJ.", vbInformation, "Informação.")
            txt_cnpj.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' SoNumeros returns 0 for a key it rejects, and setting Handled keeps that character out of
    ''' the box. The same three steps guard each taxa and prazo field below.
    ''' </summary>
    Private Sub txt_taxa_app_delivery_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_app_delivery.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The text is converted straight to Double, without the TryParse fallback used in
    ''' txt_mesa_acima_de. Text that doesn't convert therefore raises a conversion error here
    ''' instead of becoming 0. Valid input is rewritten with two decimals, and an empty box gets
    ''' "0,00".
    ''' </summary>
    Private Sub txt_taxa_app_delivery_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_app_delivery.LostFocus
        If txt_taxa_app_delivery.Text <> "" Then
            Dim s As Double = txt_taxa_app_delivery.Text
            txt_taxa_app_delivery.Text = s.ToString("#0.00")
        Else
            txt_taxa_app_delivery.Text = "0,00"
        End If

    End Sub

    ''' <summary>
    ''' Copies every row of tbl_ncm from a MySQL database reached through Conexao1 into tbl_ncm on
    ''' Conexao. MyConex must be filled before Conexao_Mysql1 is called, since the query right after
    ''' it runs on Conexao1.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        ' Any error jumps to Falha and ends the copy. No transaction wraps the inserts, so rows
        ' already copied stay in the table on Conexao.
        On Error GoTo Falha
        vLocal_Acesso = "servidor-ncm.example"
        MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name1 = "Conexão com Mysql"
        MyConex.Host1 = vLocal_Acesso
        MyConex.User1 = "root"
        MyConex.Senha1 = "<SENHA_NCM>"
        MyConex.Porta1 = 3306
        MyConex.Banco1 = "commerce"
        Conexao_Mysql1()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from tbl_ncm", Conexao1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' A source with no rows inserts nothing and ends without any message.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                ' Only the federal and state tax values have a decimal comma replaced by a dot, so
                ' "4,2" is stored as "4.2". Description, ncm, municipal and imported values are
                ' inserted as read.
                CriarComando(Conexao, "insert into tbl_ncm(descricao,ncm,imposto_federal,imposto_estadual,imposto_municipal,imposto_importados) values (?, ?, ?, ?, ?, ?)", _
                             TB.Fields!descricao.Value, TB.Fields!ncm.Value, Replace(TB.Fields!imposto_federal.Value, ",", "."), Replace(TB.Fields!imposto_estadual.Value, ",", "."), _
                             TB.Fields!imposto_municipal.Value, TB.Fields!imposto_importados.Value).Execute()
                TB.MoveNext()
            End While
            MsgBox("Fim de processamento.")

        End If
        Exit Sub
Falha:
        MsgBox("Erro na importação: " & Err.Description, vbCritical, "Erro.")
    End Sub

    ''' <summary>
    ''' Same key filter as the delivery fee box, repeated for the debit and credit rate and term
    ''' fields of each card brand.
    ''' </summary>
    Private Sub txt_taxa_debito_mastercard_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_debito_mastercard.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_credito_mastercard_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_credito_mastercard.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_prazo_debito_mastercard_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prazo_debito_mastercard.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_prazo_credito_martercard_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prazo_credito_martercard.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_debito_visa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_debito_visa.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_credito_visa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_credito_visa.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_prazo_debito_visa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prazo_debito_visa.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_prazo_credito_visa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prazo_credito_visa.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_debito_elo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_debito_elo.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_credito_elo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_credito_elo.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_prazo_debito_elo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prazo_debito_elo.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_prazo_credito_elo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prazo_credito_elo.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_debito_outros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_debito_outros.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_taxa_credito_outros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_taxa_credito_outros.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_prazo_debito_outros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prazo_debito_outros.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    Private Sub txt_prazo_credito_outros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_prazo_credito_outros.KeyPress
        Dim key1 As Short
        key1 = Asc(e.KeyChar)
        key1 = SoNumeros(key1) 'aceita só números...
        If key1 = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Same handling as txt_taxa_app_delivery: converts the text, shows two decimals, and uses
    ''' "0,00" when the box is empty.
    ''' </summary>
    Private Sub txt_taxa_debito_mastercard_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_debito_mastercard.LostFocus
        If txt_taxa_debito_mastercard.Text <> "" Then
            Dim s As Double = txt_taxa_debito_mastercard.Text
            txt_taxa_debito_mastercard.Text = s.ToString("#0.00")
        Else
            txt_taxa_debito_mastercard.Text = "0,00"
        End If

    End Sub

    Private Sub txt_taxa_credito_mastercard_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_credito_mastercard.LostFocus
        If txt_taxa_credito_mastercard.Text <> "" Then
            Dim s As Double = txt_taxa_credito_mastercard.Text
            txt_taxa_credito_mastercard.Text = s.ToString("#0.00")
        Else
            txt_taxa_credito_mastercard.Text = "0,00"
        End If

    End Sub

    Private Sub txt_taxa_debito_visa_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_debito_visa.LostFocus
        If txt_taxa_debito_visa.Text <> "" Then
            Dim s As Double = txt_taxa_debito_visa.Text
            txt_taxa_debito_visa.Text = s.ToString("#0.00")
        Else
            txt_taxa_debito_visa.Text = "0,00"
        End If

    End Sub

    Private Sub txt_taxa_credito_visa_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_credito_visa.LostFocus
        If txt_taxa_credito_visa.Text <> "" Then
            Dim s As Double = txt_taxa_credito_visa.Text
            txt_taxa_credito_visa.Text = s.ToString("#0.00")
        Else
            txt_taxa_credito_visa.Text = "0,00"
        End If

    End Sub

    Private Sub txt_taxa_debito_elo_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_debito_elo.LostFocus
        If txt_taxa_debito_elo.Text <> "" Then
            Dim s As Double = txt_taxa_debito_elo.Text
            txt_taxa_debito_elo.Text = s.ToString("#0.00")
        Else
            txt_taxa_debito_elo.Text = "0,00"
        End If

    End Sub

    Private Sub txt_taxa_credito_elo_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_credito_elo.LostFocus
        If txt_taxa_credito_elo.Text <> "" Then
            Dim s As Double = txt_taxa_credito_elo.Text
            txt_taxa_credito_elo.Text = s.ToString("#0.00")
        Else
            txt_taxa_credito_elo.Text = "0,00"
        End If

    End Sub

    Private Sub txt_taxa_debito_outros_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_debito_outros.LostFocus
        If txt_taxa_debito_outros.Text <> "" Then
            Dim s As Double = txt_taxa_debito_outros.Text
            txt_taxa_debito_outros.Text = s.ToString("#0.00")
        Else
            txt_taxa_debito_outros.Text = "0,00"
        End If

    End Sub

    Private Sub txt_taxa_credito_outros_LostFocus(sender As Object, e As EventArgs) Handles txt_taxa_credito_outros.LostFocus
        If txt_taxa_credito_outros.Text <> "" Then
            Dim s As Double = txt_taxa_credito_outros.Text
            txt_taxa_credito_outros.Text = s.ToString("#0.00")
        Else
            txt_taxa_credito_outros.Text = "0,00"
        End If

    End Sub

    ''' <summary>
    ''' Matches the chosen description exactly against produto and copies the id of the first row
    ''' returned. The query has no ORDER BY, so with duplicate descriptions the database decides
    ''' which id is shown. No match or an empty combo clears the id box, so an old id is not left
    ''' beside a different description.
    ''' </summary>
    Private Sub cmb_descricao_produto_fiscal_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_produto_fiscal.LostFocus
        If cmb_descricao_produto_fiscal.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(CriarComando(Conexao, "Select * from produto where descricao = ?", cmb_descricao_produto_fiscal.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_produto_fiscal.Text = TB.Fields!id_produto.Value

            Else
                txt_id_produto_fiscal.Text = ""
            End If
            TB.Close()
        Else
            txt_id_produto_fiscal.Text = ""
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim OpenFileDialog As New OpenFileDialog

        OpenFileDialog.Title = "Abrir como"
        OpenFileDialog.FileName = "Nome do arquivo"

        Dim rc As DialogResult = OpenFileDialog.ShowDialog


        txt_local_backup.Text = Nothing

    End Sub

    ''' <summary>
    ''' Replaces the whole impressora table with the grid's rows inside one transaction: the delete
    ''' runs first, then one insert per row. Any error rolls back, which also restores the deleted
    ''' rows, so the table is not left half written.
    ''' </summary>
    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        'salva potas de saída...

        Conexao.BeginTrans()
        On Error GoTo Falha
        Conexao.Execute("delete from impressora")
        ' Rows are inserted in grid order. A row whose output port cell is empty is skipped even
        ' when its path cell is filled.
        For i = 0 To dbg_impressora.RowCount - 1
            If dbg_impressora.Rows(i).Cells(0).Value <> "" Then
                sql = "insert into impressora(porta_saida,caminho) values (?, ?)"
                CriarComando(Conexao, sql, dbg_impressora.Rows(i).Cells(0).Value, dbg_impressora.Rows(i).Cells(1).Value).Execute()
            End If
        Next
        ' Commit is reached only after the delete and every insert have succeeded.
        Conexao.CommitTrans()
        Exit Sub
Falha:
        Conexao.RollbackTrans()
        MsgBox("Erro ao salvar impressoras: " & Err.Description, vbCritical, "Erro.")
    End Sub

    ''' <summary>
    ''' Looks up the typed CNPJ in the cliente table of the cloud database and copies the company's
    ''' name, address, client code and welriza flag into the form. The pct value goes into vPct.
    ''' Both the found and not-found paths close the recordset and Conexao1 before leaving.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        'Verifica se existe o CNPJ no banco principal...
        vLocal_Acesso = "servidor-cloud.example"
        MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name1 = "Conexão com Mysql"
        MyConex.Host1 = vLocal_Acesso
        MyConex.User1 = "usuario_cloud"
        MyConex.Senha1 = "<SENHA_CLOUD>"
        MyConex.Porta1 = 3306
        MyConex.Banco1 = "cloud_commerce"
        Conexao_Mysql1()
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open(CriarComando(Conexao1, "Select * from cliente where cnpj = ?", txt_cnpj.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            ' When a cloud record is found, the company id is set to "001" rather than taken from
            ' the record.
            txt_id_empresa.Text = "001"
            txt_razao_social.Text = TBPESQ.Fields!razao_social.Value
            txt_nome_fantasia.Text = TBPESQ.Fields!nome_fantasia.Value
            txt_endereco.Text = TBPESQ.Fields!endereco.Value
            txt_numero_predio.Text = TBPESQ.Fields!numero.Value
            txt_bairro.Text = TBPESQ.Fields!bairro.Value
            txt_codigo_cliente.Text = TBPESQ.Fields!id_cliente.Value
            ' The client id is padded on the left to nine characters, so 42 is shown as
            ' "000000042". txt_codigo_cliente keeps the unpadded value, and Button8 searches by
            ' that value.
            txt_codigo_cliente_1.Text = TBPESQ!id_cliente.Value.ToString.PadLeft(9, "0")
            txt_welriza_habilitado.Text = TBPESQ.Fields!welriza_Habilitado.Value
            vPct = TBPESQ.Fields!pct.Value
        Else
            MsgBox("Dados do cliente não encontrato. Por favor entrar em contato pelo fone (00) 9-0000-0000", vbInformation, "Erro de cadastro")
            txt_cnpj.Focus()
            TBPESQ.Close()
            Conexao1.Close()
            Exit Sub
        End If
        TBPESQ.Close()
        Conexao1.Close()
    End Sub

    ''' <summary>
    ''' Same CNPJ lookup as Button6_Click, but it fills only the name and address fields. The client
    ''' code, the welriza flag and vPct keep their current values.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs)
        'Verifica se existe o CNPJ no banco principal...
        vLocal_Acesso = "servidor-cloud.example"
        MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name1 = "Conexão com Mysql"
        MyConex.Host1 = vLocal_Acesso
        MyConex.User1 = "usuario_cloud"
        MyConex.Senha1 = "<SENHA_CLOUD>"
        MyConex.Porta1 = 3306
        MyConex.Banco1 = "cloud_commerce"
        Conexao_Mysql1()
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open(CriarComando(Conexao1, "Select * from cliente where cnpj = ?", txt_cnpj.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            txt_id_empresa.Text = "001"
            txt_razao_social.Text = TBPESQ.Fields!razao_social.Value
            txt_nome_fantasia.Text = TBPESQ.Fields!nome_fantasia.Value
            txt_endereco.Text = TBPESQ.Fields!endereco.Value
            txt_numero_predio.Text = TBPESQ.Fields!numero.Value
            txt_bairro.Text = TBPESQ.Fields!bairro.Value

        Else
            MsgBox("Dados do cliente não encontrato. Por favor entrar em contato pelo fone (00) 90000-0000", vbInformation, "Erro de cadastro")
            txt_cnpj.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Stores the typed access password on the cloud client record. The record is found by client
    ''' code, and its stored CNPJ must equal the typed one exactly, so any difference in punctuation
    ''' counts as a mismatch.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        'Coloca senha de acesso no cliente da cloud.
        vLocal_Acesso = "servidor-cloud.example"
        MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name1 = "Conexão com Mysql"
        MyConex.Host1 = vLocal_Acesso
        MyConex.User1 = "usuario_cloud"
        MyConex.Senha1 = "<SENHA_CLOUD>"
        MyConex.Porta1 = 3306
        MyConex.Banco1 = "cloud_commerce"
        Conexao_Mysql1()
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open(CriarComando(Conexao1, "Select * from cliente where id_cliente = ?", txt_codigo_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            ' The update runs only when the stored CNPJ matches, so a client code paired with a
            ' different CNPJ changes nothing. The update also repeats both conditions in its WHERE
            ' clause.
            If TBPESQ.Fields!cnpj.Value = txt_cnpj.Text Then
                CriarComando(Conexao1, "update cliente set senha_acesso = ? where id_cliente = ? and cnpj = ?", txt_senha_acesso.Text, txt_codigo_cliente.Text, txt_cnpj.Text).Execute()
            Else
                ' A CNPJ mismatch and a missing client show the same message, so the user can't
                ' tell which check failed.
                MsgBox("Dados do cliente não encontrato. Por favor entrar em contato pelo fone (00) 90000-0000", vbInformation, "Erro de cadastro")
                txt_cnpj.Focus()
                TBPESQ.Close()
                Conexao1.Close()
                Exit Sub
            End If
        Else
            MsgBox("Dados do cliente não encontrato. Por favor entrar em contato pelo fone (00) 90000-0000", vbInformation, "Erro de cadastro")
            txt_cnpj.Focus()
        End If
        TBPESQ.Close()
        Conexao1.Close()
    End Sub
End Class
