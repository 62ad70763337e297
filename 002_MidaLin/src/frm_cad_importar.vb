' Loads a semicolon-separated text file into the grid and then writes the grid's rows into one of
' several database tables, chosen by the text of cmb_tabela. Button1 puts the chosen file path in
' txt_arquivo. Button2 builds a fresh dt through the matching Carregar_ routine and binds it to
' dbg_dados. Button3 runs the matching Gravar_ routine, which loops over dt's row count but reads
' each value from the grid cells by column index and sends it through Texto_Sql into SQL run on
' Conexao. Button2 must run before Button3, since an empty dt makes every Gravar_ loop run zero
' times.
Imports System.IO
Imports ADODB

Public Class frm_cad_importar

    Dim cn As System.Data.OleDb.OleDbConnection
    Dim cm As System.Data.OleDb.OleDbCommand
    Dim rd As System.Data.OleDb.OleDbDataReader
    Dim adp As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' The table of the last load: each Carregar starts a fresh one and its Carregar_ routine adds
    ''' its columns to it. The Gravar_ routines save its rows, not the grid's new-row line.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Row being filled by whichever Carregar_ routine is running; it is reassigned for every line
    ''' of the file.
    ''' </summary>
    Dim row As DataRow
    ''' <summary>
    ''' Current file line and its split fields, shared by all the Carregar_ loops and overwritten on
    ''' each line.
    ''' </summary>
    Dim linhaTexto As String = ""
    Dim camposDaLinha() As String
    Dim nomeArquivo As String = ""

    ''' <summary>
    ''' Only fills txt_arquivo; nothing is read until Button2. If the dialog is cancelled, the text
    ''' box keeps whatever path it held before.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim arquivo As OpenFileDialog = New OpenFileDialog
        arquivo.Title = "Abrir como"
        arquivo.FileName = "Nome do arquivo"

        'separado por ponto e vírgula para um arquivo csv.

        ' Process input if the user clicked OK.
        Dim result As DialogResult = arquivo.ShowDialog()

        If result = DialogResult.OK Then
            txt_arquivo.Text = arquivo.FileName
        End If
    End Sub

    ''' <summary>
    ''' A new table is needed before every load because each Carregar_ adds columns "1", "2" and so
    ''' on, and adding those names to the old table again would throw a duplicate-column error. If
    ''' the combo text matches none of the branches, dt stays empty while the grid still shows the
    ''' previous table, so Button3 then writes nothing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        dt = New DataTable
        If cmb_tabela.Text = "Bairros" Then
            Carregar_Bairros()
        ElseIf cmb_tabela.Text = "Clientes" Then
            Carregar_Clientes()
        ElseIf cmb_tabela.Text = "Produtos" Then
            Carregar_Produtos()
        ElseIf cmb_tabela.Text = "Grupos" Then
            Carregar_Grupos()
        ElseIf cmb_tabela.Text = "Impostos" Then
            Carregar_Impostos()
        End If
    End Sub

    ''' <summary>
    ''' Gives the table 14 string columns named "1" to "14". Each file line becomes one row, and its
    ''' fields fill the columns from the left. For example, "a;b;c" fills columns "1" to "3" and
    ''' leaves "4" to "14" as DBNull. A line with more than 14 fields makes the ItemArray assignment
    ''' throw.
    ''' </summary>
    Private Sub Carregar_Impostos()
        dt.Columns.Add("1", Type.GetType("System.String"))
        dt.Columns.Add("2", Type.GetType("System.String"))
        dt.Columns.Add("3", Type.GetType("System.String"))
        dt.Columns.Add("4", Type.GetType("System.String"))
        dt.Columns.Add("5", Type.GetType("System.String"))
        dt.Columns.Add("6", Type.GetType("System.String"))
        dt.Columns.Add("7", Type.GetType("System.String"))
        dt.Columns.Add("8", Type.GetType("System.String"))
        dt.Columns.Add("9", Type.GetType("System.String"))
        dt.Columns.Add("10", Type.GetType("System.String"))
        dt.Columns.Add("11", Type.GetType("System.String"))
        dt.Columns.Add("12", Type.GetType("System.String"))
        dt.Columns.Add("13", Type.GetType("System.String"))
        dt.Columns.Add("14", Type.GetType("System.String"))

        ' StreamReader reads the file as UTF-8 by default. Peek returns -1 only at the end of the
        ' stream, so the loop reads every line, including a last line with no line break.
        Dim lerArquivo As New StreamReader(txt_arquivo.Text)
        While lerArquivo.Peek <> -1
            linhaTexto = lerArquivo.ReadLine
            ' Split ignores quotes, so a semicolon inside a field starts a new column. An empty
            ' line gives one empty string, which becomes a row with "" in column "1".
            camposDaLinha = Split(linhaTexto, ";")
            row = dt.NewRow
            row.ItemArray = camposDaLinha

            dt.Rows.Add(row)
        End While
        ' The Gravar_ routines address dbg_dados.Rows(i) using indexes that run up to
        ' dt.Rows.Count - 1, so grid row i must still be dt row i. Sorting the grid before saving
        ' changes which data lands where.
        dbg_dados.DataSource = dt


    End Sub
    ''' <summary>
    ''' Same 14-column layout and line handling as Carregar_Impostos; Gravar_Bairro reads only cells
    ''' 0 and 1.
    ''' </summary>
    Private Sub Carregar_Bairros()
        dt.Columns.Add("1", Type.GetType("System.String"))
        dt.Columns.Add("2", Type.GetType("System.String"))
        dt.Columns.Add("3", Type.GetType("System.String"))
        dt.Columns.Add("4", Type.GetType("System.String"))
        dt.Columns.Add("5", Type.GetType("System.String"))
        dt.Columns.Add("6", Type.GetType("System.String"))
        dt.Columns.Add("7", Type.GetType("System.String"))
        dt.Columns.Add("8", Type.GetType("System.String"))
        dt.Columns.Add("9", Type.GetType("System.String"))
        dt.Columns.Add("10", Type.GetType("System.String"))
        dt.Columns.Add("11", Type.GetType("System.String"))
        dt.Columns.Add("12", Type.GetType("System.String"))
        dt.Columns.Add("13", Type.GetType("System.String"))
        dt.Columns.Add("14", Type.GetType("System.String"))

        Dim lerArquivo As New StreamReader(txt_arquivo.Text)
        While lerArquivo.Peek <> -1
            linhaTexto = lerArquivo.ReadLine
            camposDaLinha = Split(linhaTexto, ";")
            row = dt.NewRow
            row.ItemArray = camposDaLinha

            dt.Rows.Add(row)
        End While
        dbg_dados.DataSource = dt
    End Sub


    ''' <summary>
    ''' Same 14-column layout as Carregar_Impostos; Gravar_Grupos uses cell 0 as the id and cell 1
    ''' as the name.
    ''' </summary>
    Private Sub Carregar_Grupos()
        dt.Columns.Add("1", Type.GetType("System.String"))
        dt.Columns.Add("2", Type.GetType("System.String"))
        dt.Columns.Add("3", Type.GetType("System.String"))
        dt.Columns.Add("4", Type.GetType("System.String"))
        dt.Columns.Add("5", Type.GetType("System.String"))
        dt.Columns.Add("6", Type.GetType("System.String"))
        dt.Columns.Add("7", Type.GetType("System.String"))
        dt.Columns.Add("8", Type.GetType("System.String"))
        dt.Columns.Add("9", Type.GetType("System.String"))
        dt.Columns.Add("10", Type.GetType("System.String"))
        dt.Columns.Add("11", Type.GetType("System.String"))
        dt.Columns.Add("12", Type.GetType("System.String"))
        dt.Columns.Add("13", Type.GetType("System.String"))
        dt.Columns.Add("14", Type.GetType("System.String"))

        Dim lerArquivo As New StreamReader(txt_arquivo.Text)
        While lerArquivo.Peek <> -1
            linhaTexto = lerArquivo.ReadLine
            camposDaLinha = Split(linhaTexto, ";")
            row = dt.NewRow
            row.ItemArray = camposDaLinha

            dt.Rows.Add(row)
        End While
        dbg_dados.DataSource = dt
    End Sub

    ''' <summary>
    ''' Only 12 columns here, so any line with 13 or more fields throws. Gravar_Produto_ElviLix
    ''' reads cells 0 to 6.
    ''' </summary>
    Private Sub Carregar_Produtos()
        dt.Columns.Add("1", Type.GetType("System.String"))
        dt.Columns.Add("2", Type.GetType("System.String"))
        dt.Columns.Add("3", Type.GetType("System.String"))
        dt.Columns.Add("4", Type.GetType("System.String"))
        dt.Columns.Add("5", Type.GetType("System.String"))
        dt.Columns.Add("6", Type.GetType("System.String"))
        dt.Columns.Add("7", Type.GetType("System.String"))
        dt.Columns.Add("8", Type.GetType("System.String"))
        dt.Columns.Add("9", Type.GetType("System.String"))
        dt.Columns.Add("10", Type.GetType("System.String"))
        dt.Columns.Add("11", Type.GetType("System.String"))
        dt.Columns.Add("12", Type.GetType("System.String"))

        Dim lerArquivo As New StreamReader(txt_arquivo.Text)
        While lerArquivo.Peek <> -1
            linhaTexto = lerArquivo.ReadLine
            camposDaLinha = Split(linhaTexto, ";")
            row = dt.NewRow
            row.ItemArray = camposDaLinha

            dt.Rows.Add(row)
        End While
        dbg_dados.DataSource = dt
    End Sub

    ''' <summary>
    ''' Same 14-column layout as Carregar_Impostos; Gravar_Cliente reads cells 0, 1 and 3.
    ''' </summary>
    Private Sub Carregar_Clientes()
        dt.Columns.Add("1", Type.GetType("System.String"))
        dt.Columns.Add("2", Type.GetType("System.String"))
        dt.Columns.Add("3", Type.GetType("System.String"))
        dt.Columns.Add("4", Type.GetType("System.String"))
        dt.Columns.Add("5", Type.GetType("System.String"))
        dt.Columns.Add("6", Type.GetType("System.String"))
        dt.Columns.Add("7", Type.GetType("System.String"))
        dt.Columns.Add("8", Type.GetType("System.String"))
        dt.Columns.Add("9", Type.GetType("System.String"))
        dt.Columns.Add("10", Type.GetType("System.String"))
        dt.Columns.Add("11", Type.GetType("System.String"))
        dt.Columns.Add("12", Type.GetType("System.String"))
        dt.Columns.Add("13", Type.GetType("System.String"))
        dt.Columns.Add("14", Type.GetType("System.String"))

        Dim lerArquivo As New StreamReader(txt_arquivo.Text)
        While lerArquivo.Peek <> -1
            linhaTexto = lerArquivo.ReadLine
            camposDaLinha = Split(linhaTexto, ";")
            row = dt.NewRow
            row.ItemArray = camposDaLinha

            dt.Rows.Add(row)
        End While
        dbg_dados.DataSource = dt
    End Sub

    ''' <summary>
    ''' Uses the same combo text as Button2. If the combo was changed after loading, the grid is
    ''' saved with another table's column mapping.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If cmb_tabela.Text = "Bairros" Then
            Gravar_Bairro()
        ElseIf cmb_tabela.Text = "Clientes" Then
            Gravar_Cliente()
        ElseIf cmb_tabela.Text = "Produtos" Then
            ' Produtos are always saved with Gravar_Produto_ElviLix.
            Gravar_Produto_ElviLix()
        ElseIf cmb_tabela.Text = "Grupos" Then
            Gravar_Grupos()
        ElseIf cmb_tabela.Text = "Impostos" Then
            Gravar_Impostos()
        End If
    End Sub


    ''' <summary>
    ''' Inserts one product per row that has a name in cell 1. The generated sequential code is used
    ''' as both id and barcode, and the cell 3 price, without "R$" and with a comma turned into a
    ''' dot, is used as both base and sale price. Cell 2 goes into descricao_completa, and a later
    ''' step matches it to familia names to set id_familia. The updates that follow apply to every
    ''' product in the table, not only the ones just inserted.
    ''' </summary>
    Private Sub Gravar_Produto_ObraTo()

        Dim cod_barra As String = "000001"
        For i As Integer = 0 To dt.Rows.Count - 1
            If dbg_dados.Rows(i).Cells(1).Value <> "" Then
                Dim valor As String = Replace(dbg_dados.Rows(i).Cells(3).Value, "R$", "")
                Conexao.Execute("insert into produto (id_produto,codigo_barras,descricao,um,quantidade_estoque,valor_base,margem_venda,valor_venda,descricao_completa) values ('" & cod_barra & "', '" & cod_barra & "','" & Texto_Sql(dbg_dados.Rows(i).Cells(1).Value) & "','" & "UM" & "','" & "0" & "','" & Texto_Sql(Replace(valor, ",", ".")) & "', " & "'" & "0" & "','" & Texto_Sql(Replace(valor, ",", ".")) & "','" & Texto_Sql(dbg_dados.Rows(i).Cells(2).Value) & "')")
                ' Assigning the Integer back to a String drops the zeros, and the next line pads
                ' them back. For example, "000009" becomes 10, then "10", then "000010".
                cod_barra = CInt(cod_barra) + 1
                cod_barra = cod_barra.PadLeft(6, "0")
            End If
        Next

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from familia", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' Links products to families by exact text: descricao_completa must equal
                ' descricao_familia. Products with no matching family keep the id_familia they
                ' were inserted with.
                sql = "update produto set id_familia = '" & Texto_Sql(TB.Fields("id_familia").Value) & "' where descricao_completa = '" & Texto_Sql(TB.Fields("descricao_familia").Value) & "'"
                Conexao.Execute(sql)
                TB.MoveNext()
            Loop
        End If


        ' MsgBox is modal, so the table-wide updates below run only after the user closes this
        ' message.
        MsgBox("Termino de processo!")


        Conexao.Execute("update produto set produto_ativo = 'Sim'")

        Conexao.Execute("update produto set valor_custo = valor_venda")

        Conexao.Execute("update produto set estoque_minimo = '0'")

        Conexao.Execute("update produto set estoque_maximo = '0'")

        Conexao.Execute("update produto set taxa_servico = 'Sim'")
        ' Only products in the listed family ids get this porta_saida; every other product keeps
        ' its current value.
        Conexao.Execute("update produto set porta_saida = 'COZ1' where id_familia = '000001'")
        Conexao.Execute("update produto set porta_saida = 'COZ1' where id_familia = '000003'")
        Conexao.Execute("update produto set porta_saida = 'COZ1' where id_familia = '000007'")
        Conexao.Execute("update produto set porta_saida = 'COZ1' where id_familia = '000009'")
        Conexao.Execute("update produto set porta_saida = 'COZ1' where id_familia = '000010'")
        Conexao.Execute("update produto set porta_saida = 'COZ1' where id_familia = '000011'")
        Conexao.Execute("update produto set porta_saida = 'COZ1' where id_familia = '000013'")
        Conexao.Execute("update produto set porta_saida = 'COZ1' where id_familia = '000014'")

        Conexao.Execute("update produto set id_origem_icms = '0'")
        Conexao.Execute("update produto set descricao_origem_icms = '0 - Nacional, exceto as indicadas nos códigos 3, 4, 5 e 8'")

        Conexao.Execute("update produto set id_cfop = '5102'")
        Conexao.Execute("update produto set descricao_cfop = 'VENDA'")

        ' These family-specific updates must run after the table-wide ones above them. In the
        ' reverse order, the general update would overwrite family 000003's values.
        Conexao.Execute("update produto set id_cfop = '5405' where id_familia = '000003'")
        Conexao.Execute("update produto set descricao_cfop = 'VENDA ST' where id_familia = '000003'")

        Conexao.Execute("update produto set id_st = '102'")
        Conexao.Execute("update produto set descricao_st = '102 - Tributada sem permissão de crédito.'")

        Conexao.Execute("update produto set id_st = '500' where id_familia = '000003'")
        Conexao.Execute("update produto set descricao_st = '500 - ICMS cobrado anteriormente por ST ou por antecipação.' where id_familia = '000003'")

        Conexao.Execute("update produto set ncm = '19012000'")
        Conexao.Execute("update produto set ncm = '22021000' where id_familia = '000003'")

    End Sub

    ''' <summary>
    ''' Works in two passes over the grid. The first pass creates a familia row for each group name
    ''' in cell 6 not yet in the table. The second pass inserts the products, and a closing step
    ''' links each product to its family by name. Because the familia query runs again on each row,
    ''' a repeated name finds the row inserted earlier. For example, group names "A", "B", "A"
    ''' become 000001 and 000002, and the third row adds nothing.
    ''' </summary>
    Private Sub Gravar_Produto_ElviLix()

        Dim cod_familia As String = "000001"
        For i As Integer = 0 To dt.Rows.Count - 1
            ' Concatenating "" turns a DBNull cell, from a line with fewer than seven fields, into
            ' "", so that row creates no family.
            If dbg_dados.Rows(i).Cells(6).Value & "" <> "" Then
                TB = New Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                TB.Open("Select * from familia where descricao_familia = '" & Texto_Sql(dbg_dados.Rows(i).Cells(6).Value) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TB.RecordCount = 0 Then
                    sql = "insert into familia(id_familia,descricao_familia,porta_saida,aparecer_app) values ('" & cod_familia & "','" & Texto_Sql(dbg_dados.Rows(i).Cells(6).Value) & "','" & "" & "', '" & "Nao" & "')"
                    Conexao.Execute(sql)

                    ' The family counter only advances when a family is actually inserted, so the
                    ' new ids have no gaps within one run.
                    cod_familia = CInt(cod_familia) + 1
                    cod_familia = cod_familia.PadLeft(6, "0")
                End If
            End If

        Next

        ' The product counter starts again at 000001 and is separate from the family counter.
        Dim cod_produto As String = "000001"

        For i As Integer = 0 To dt.Rows.Count - 1
            ' The empty check on the name skips blank lines.
            If dbg_dados.Rows(i).Cells(1).Value & "" <> "" Then
                Dim valor As String = Replace(dbg_dados.Rows(i).Cells(3).Value, "R$", "")
                ' Mid(...,1,50) keeps at most the first 50 characters of the name. The barcode
                ' comes from cell 0, base price from cell 3, sale price from cell 4, ncm from cell
                ' 5, and the group name from cell 6.
                Conexao.Execute("insert into produto (id_produto,codigo_barras,descricao,um,quantidade_estoque,valor_base,margem_venda,valor_venda,ncm,descricao_completa) values ('" & cod_produto & "', '" & Texto_Sql(dbg_dados.Rows(i).Cells(0).Value) & "','" & Texto_Sql(Mid(dbg_dados.Rows(i).Cells(1).Value, 1, 50)) & "','" & "UM" & "','" & "0" & "','" & Texto_Sql(Replace(valor, ",", ".")) & "', " & "'" & "0" & "','" & Texto_Sql(Replace(dbg_dados.Rows(i).Cells(4).Value, ",", ".")) & "','" & Texto_Sql(dbg_dados.Rows(i).Cells(5).Value) & "', '" & Texto_Sql(dbg_dados.Rows(i).Cells(6).Value) & "')")
                cod_produto = CInt(cod_produto) + 1
                cod_produto = cod_produto.PadLeft(6, "0")
            End If
        Next

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from familia", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                sql = "update produto set id_familia = '" & Texto_Sql(TB.Fields("id_familia").Value) & "' where descricao_completa = '" & Texto_Sql(TB.Fields("descricao_familia").Value) & "'"
                Conexao.Execute(sql)
                TB.MoveNext()
            Loop
        End If

        MsgBox("Termino de processo!")

        Conexao.Execute("update produto set valor_custo = valor_venda")

        Conexao.Execute("update produto set estoque_minimo = '0'")

        Conexao.Execute("update produto set estoque_maximo = '0'")

        Conexao.Execute("update produto set taxa_servico = 'Sim'")
        ' Unlike Gravar_Produto_ObraTo, every product gets this porta_saida, with no filter by
        ' family.
        Conexao.Execute("update produto set porta_saida = 'COZ1'")

        Conexao.Execute("update produto set id_origem_icms = '0'")
        Conexao.Execute("update produto set descricao_origem_icms = '0 - Nacional, exceto as indicadas nos códigos 3, 4, 5 e 8'")

        Conexao.Execute("update produto set id_cfop = '5102'")
        Conexao.Execute("update produto set descricao_cfop = 'VENDA'")

        Conexao.Execute("update produto set id_st = '102'")
        Conexao.Execute("update produto set descricao_st = '102 - Tributada sem permissão de crédito.'")

    End Sub

    ''' <summary>
    ''' Only updates rows and never inserts. For each grid row, every product whose descricao equals
    ''' cell 1 gets ncm from cell 2 and ID_cfop from cell 3. A name with no match changes nothing,
    ''' and a name shared by several products updates all of them.
    ''' </summary>
    Private Sub Gravar_Impostos()

        For i As Integer = 0 To dt.Rows.Count - 1
            Conexao.Execute("update produto set ncm = '" & Texto_Sql(dbg_dados.Rows(i).Cells(2).Value) & "', ID_cfop = '" & Texto_Sql(dbg_dados.Rows(i).Cells(3).Value) & "' where descricao = '" & Texto_Sql(dbg_dados.Rows(i).Cells(1).Value) & "'")

        Next

    End Sub


    Private Sub Gravar_Grupos()


        For i As Integer = 0 To dt.Rows.Count - 1
            ' In VB.NET, On Error Resume Next stays in effect for the rest of the procedure. A
            ' failed insert, such as a duplicate id_familia, is skipped and the loop goes on to
            ' the next row.
            On Error Resume Next
            ' The id comes from the file, padded to six digits (for example, "7" becomes
            ' "000007"). The name is cut to its first 30 characters.
            Conexao.Execute("insert into familia (id_familia,descricao_familia,aparecer_app) values ('" & Texto_Sql(dbg_dados.Rows(i).Cells(0).Value.ToString.PadLeft(6, "0")) & "','" & Texto_Sql(Mid(dbg_dados.Rows(i).Cells(1).Value, 1, 30)) & "','" & "Sim" & "')")

        Next


    End Sub


    ''' <summary>
    ''' Bairro ids come from row position, not from the file. The counter advances even when an
    ''' insert fails, so row i always gets i+1 padded to four digits. For example, row 0 gets "0001"
    ''' and row 11 gets "0012". Cell 0 is the name, cut to 30 characters, and cell 1 is taxa_entrega
    ''' with a comma turned into a dot.
    ''' </summary>
    Private Sub Gravar_Bairro()

        Dim cod As String = "0001"
        For i As Integer = 0 To dt.Rows.Count - 1
            On Error Resume Next
            Conexao.Execute("insert into bairro (id_bairro,nome_bairro,taxa_entrega) values ('" & cod & "','" & Texto_Sql(Mid(dbg_dados.Rows(i).Cells(0).Value, 1, 30)) & "','" & Texto_Sql(Replace(dbg_dados.Rows(i).Cells(1).Value, ",", ".")) & "')")
            cod = CInt(cod) + 1
            cod = cod.PadLeft(4, "0")

        Next


    End Sub


    Private Sub Gravar_Produtos()

        Dim codigo_barra As String = "000001"
        For i As Integer = 0 To dt.Rows.Count - 1
            ' Maps the cells directly: 0 is the id, padded to six digits, 1 the barcode, 2 the
            ' description, 3 the unit, 7 the base price, 8 the margin and 9 the sale price.
            Conexao.Execute("insert into produto (id_produto,codigo_barras,descricao,um,quantidade_estoque,valor_base,margem_venda,valor_venda) values ('" & Texto_Sql(dbg_dados.Rows(i).Cells(0).Value.ToString.PadLeft(6, "0")) & "', '" & Texto_Sql(dbg_dados.Rows(i).Cells(1).Value) & "','" & Texto_Sql(dbg_dados.Rows(i).Cells(2).Value) & "','" & Texto_Sql(dbg_dados.Rows(i).Cells(3).Value) & "','" & "0" & "','" & Texto_Sql(Replace(dbg_dados.Rows(i).Cells(7).Value, ",", ".")) & "', " & "'" & Texto_Sql(Replace(dbg_dados.Rows(i).Cells(8).Value, ",", ".")) & "','" & Texto_Sql(Replace(dbg_dados.Rows(i).Cells(9).Value, ",", ".")) & "')")
            codigo_barra = CInt(codigo_barra) + 1
            codigo_barra = codigo_barra.PadLeft(6, "0")

        Next

        MsgBox("Termino de processo!")

    End Sub


    Private Sub Gravar_Produtos_1()

        Dim cod_produto As String = "000001"
        For i As Integer = 0 To dt.Rows.Count - 1
            On Error Resume Next
            ' Fifteen values for fifteen columns. The barcode, ncm, id_cfop and descricao_cfop are
            ' inserted empty, and the name from cell 2 is cut to 50 characters. Cell 4 is stored
            ' in caminho_imagem, which the loop below matches to family names.
            Conexao.Execute("insert into produto (id_produto,codigo_barras,descricao,um,quantidade_estoque,valor_custo,margem_venda,valor_venda,ncm,produto_ativo,caminho_imagem,taxa_servico,id_cfop,descricao_cfop,imprimir_no_cupom_fiscal) values ('" & cod_produto.PadLeft(6, "0") & "', '" & _
                                "','" & Texto_Sql(Mid(dbg_dados.Rows(i).Cells(2).Value, 1, 50)) & "','" & "UN" & "','" & "0" & "','" & Texto_Sql(Replace(dbg_dados.Rows(i).Cells(7).Value, ",", ".")) & "' ,'" & _
                                    Texto_Sql(Replace(dbg_dados.Rows(i).Cells(8).Value, ",", ".")) & "', '" & Texto_Sql(Replace(dbg_dados.Rows(i).Cells(9).Value, ",", ".")) & "','" & "','Sim','" & Texto_Sql(dbg_dados.Rows(i).Cells(4).Value) & _
                                       "','" & "Sim" & "', " & "'" & "" & "','" & "" & "','" & "Sim" & "')")

            cod_produto = CInt(cod_produto) + 1
            cod_produto = cod_produto.PadLeft(6, "0")
        Next

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from familia", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' Here the family link uses caminho_imagem, not descricao_completa, because that
                ' is the column this routine filled with the group text.
                Conexao.Execute("update produto set id_familia = '" & Texto_Sql(TB.Fields("id_familia").Value) & "' where caminho_imagem = '" & Texto_Sql(TB.Fields("descricao_familia").Value) & "'")
                TB.MoveNext()
            Loop
        End If

        MsgBox("Termino de processo!")

    End Sub

    Private Sub Gravar_Cliente()

        Dim cod As String = "000001"
        For i As Integer = 0 To dt.Rows.Count - 1
            On Error Resume Next

            ' Removes parentheses, slashes and hyphens from the phone number but keeps spaces. For
            ' example, "(11) 3333-4444" becomes "11 33334444".
            Dim telefone = Replace(dbg_dados.Rows(i).Cells(3).Value, "(", "")
            telefone = Replace(telefone, ")", "")
            telefone = Replace(telefone, "/", "")
            telefone = Replace(telefone, "-", "")

            ' The client id comes from cell 0 padded to six digits, and the name comes from cell
            ' 1. A failing insert is skipped under On Error Resume Next.
            Conexao.Execute("insert into cliente (id_cliente,razao_social,telefone_1) values ('" & Texto_Sql(dbg_dados.Rows(i).Cells(0).Value.ToString.PadLeft(6, "0")) & "','" & Texto_Sql(dbg_dados.Rows(i).Cells(1).Value) & "','" & Texto_Sql(telefone) & "')")
            cod = CInt(cod) + 1
            cod = cod.PadLeft(6, "0")

        Next


        MsgBox("Termino de processo!")

    End Sub

    'escapa aspas e barras para montar literais de texto no SQL
    Private Function Texto_Sql(valor As Object) As String
        ' Convert.ToString turns Nothing and DBNull into "", so empty cells become empty literals.
        ' Backslashes are doubled first, then single quotes. For example, O'Neil becomes O''Neil,
        ' and C:\x becomes C:\\x.
        Return Replace(Replace(Convert.ToString(valor), "\", "\\"), "'", "''")
    End Function

    Private Sub frm_cad_importar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmb_tabela_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_tabela.SelectedIndexChanged

    End Sub
End Class
