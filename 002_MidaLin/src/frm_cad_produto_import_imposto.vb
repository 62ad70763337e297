' Loads a semicolon-separated text file into a grid and then writes fixed tax settings for each
' listed product into the produto table. The user first picks a file with bt_procurar, then
' bt_carregar reads it into the four-column table dt bound to dbg_itens, and Button1 walks the
' grid rows. The update step reads the grid, not the file, so loading must come first.
Imports System
Imports System.Net.Mail
Imports System.IO
Imports System.Data.OleDb
Public Class frm_cad_produto_import_imposto

    Dim cn As OleDbConnection
    Dim cm As OleDbCommand
    Dim rd As OleDbDataReader
    Dim adp As OleDbDataAdapter
    Dim dt As New DataTable
    Dim row As DataRow
    Dim linhaTexto As String = ""
    Dim camposDaLinha() As String
    Private nomeArquivo As String = ""


    Private Sub frm_cad_produto_import_imposto_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub bt_carregar_Click(sender As Object, e As EventArgs) Handles bt_carregar.Click
        Carregar_Dados()
    End Sub

    Private Sub Carregar_Dados()

        ' A fresh table on each load keeps rows from an earlier file from piling up; the columns
        ' are matched by position only.
        dt = New DataTable

        dt.Columns.Add("1", Type.GetType("System.String"))
        dt.Columns.Add("2", Type.GetType("System.String"))
        dt.Columns.Add("3", Type.GetType("System.String"))
        dt.Columns.Add("4", Type.GetType("System.String"))

        Using sr As New StreamReader(Me.txt_arquivo.Text)

        ' Each line's fields fill the columns in order; a line with fewer than four fields leaves
        ' the trailing columns empty.
        Do Until sr.Peek() = -1
            linhaTexto = sr.ReadLine()
            camposDaLinha = Split(linhaTexto, ";")
            row = dt.NewRow
            row.ItemArray = camposDaLinha
            dt.Rows.Add(row)

        Loop
        End Using

        Me.dbg_itens.DataSource = (dt)


    End Sub

    Private Sub bt_procurar_Click(sender As Object, e As EventArgs) Handles bt_procurar.Click


        Dim arquivo As New OpenFileDialog()
        arquivo.Title = "Abrir como"
        arquivo.FileName = "Nome do arquivo"
        Dim resultado As DialogResult = arquivo.ShowDialog()
        ' Cancelling keeps the previous path in txt_arquivo.
        If resultado <> DialogResult.OK Then Exit Sub
        Me.txt_arquivo.Text = arquivo.FileName

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        AtualizarImpostos()

    End Sub
    Private Sub AtualizarImpostos()

        Dim r As Integer

        For r = 0 To Me.dbg_itens.RowCount - 1
            ' Rows whose second column is empty are skipped; that column is not otherwise used
            ' here.
            If Not Me.dbg_itens.Rows(r).Cells.Item(1).Value = "" Then

                ' For example, "42" becomes "000042", and below "8471.30.12" becomes "84713012".
                Dim id_produto As String = Me.dbg_itens.Rows(r).Cells(0).Value.ToString.PadLeft(6, "0")
                Dim NCM As String = Replace(Me.dbg_itens.Rows(r).Cells(2).Value.ToString, ".", "")
                Dim id_cfop As String = Convert.ToString(Me.dbg_itens.Rows(r).Cells(3).Value)
                Dim descricao_cfop As String
                Dim id_origem_icms As String = "0"
                Dim descricao_origem_icms As String = "0 - Nacional, exceto as indicadas nos códigos 3, 4, 5 e 8"
                Dim id_st As String
                Dim descricao_st As String
                ' Only CFOP 5101, 5102 and 5405 set the CFOP description and ST code; for any
                ' other CFOP these stay Nothing and are sent as empty strings.
                If id_cfop = "5102" Or id_cfop = "5101" Then
                    id_st = "102"
                    descricao_st = "102 - Tributada sem permissão de crédito."
                    descricao_cfop = "VENDA"
                ElseIf id_cfop = "5405" Then
                    id_st = "500"
                    descricao_st = "500 - ICMS cobrado anteriormente por ST ou por antecipação."
                    descricao_cfop = "VENDA ST"
                End If
                ' These IPI, PIS and COFINS values are the same for every row.
                Dim id_ipi As String = "53"
                Dim desc_ipi As String = "53 - Saída Não Tributada"
                Dim classe_enquadramento As String = "999"
                Dim id_pis As String = "07"
                Dim desc_pis As String = "07 - Operação Isenta da Contribuição"
                Dim id_cofins As String = "07"
                Dim desc_cofins As String = "07 - Operação Isenta da Contribuição"


                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = Conexao
                cmd.CommandText = "update produto set ncm = ?, id_cfop = ?, descricao_cfop = ?, id_origem_icms = ?, descricao_origem_icms = ?, id_st = ?, descricao_st = ?, id_ipi = ?, desc_ipi = ?, classe_enquadramento = ?, id_pis = ?, desc_pis = ?, id_cofins = ?, desc_cofins = ? where id_produto = ?"
                ' The order must match the ? placeholders, with id_produto last for the WHERE
                ' clause.
                For Each valor As String In New String() {NCM, id_cfop, descricao_cfop, id_origem_icms, descricao_origem_icms, id_st, descricao_st, id_ipi, desc_ipi, classe_enquadramento, id_pis, desc_pis, id_cofins, desc_cofins, id_produto}
                    ' The size is the text length plus one, so Nothing gives size 1.
                    cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(valor) + 1, If(valor, "")))
                Next
                ' Each row is written at once, so rows already updated stay changed if a later row
                ' fails.
                cmd.Execute()


            End If

        Next


    End Sub
End Class
