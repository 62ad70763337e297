''' <summary>
''' Lists the product lines of one inbound invoice in a grid. Load only styles the grid, and
''' Pesquisar_Produtos_Nota clears it and refills it from nf_compra_b rows whose invoice number
''' equals vPesquisa and whose supplier id equals vPesquisa1. Both values must be set before the
''' search is called, and the search reuses the shared recordset TB and connection Conexao.
''' </summary>
Public Class frm_pesq_nf_entrada_produto

    Private Sub frm_pesq_nf_entrada_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Without this the grid ignores the header colours set below and keeps the system style.
        dbg_pesquisa.EnableHeadersVisualStyles = False
        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
    End Sub

    Sub Pesquisar_Produtos_Nota()

        ' Clearing first stops a repeated search from stacking rows from an earlier invoice.
        dbg_pesquisa.Rows.Clear()

        TB = CreateObject("adodb.recordset")
        ' A client-side cursor makes RecordCount return the real row count, where a server cursor
        ' may report -1 and skip the loop.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from nf_compra_b where numero_nf = ? and id_fornecedor = ?"
        ' Appending "" turns Nothing into an empty string, and both keys are sent as text in the
        ' order of the ? markers.
        cmd.Parameters.Append(cmd.CreateParameter("numero_nf", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa & ""))
        cmd.Parameters.Append(cmd.CreateParameter("id_fornecedor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa1 & ""))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst

            While TB.EOF = False
                Dim novalinha As New DataGridViewRow()

                ' Cells are built from the grid's columns, so the grid needs at least six for the
                ' indexes below.
                novalinha.CreateCells(dbg_pesquisa)
                novalinha.Cells(0).Value = TB.Fields("id_produto").Value
                novalinha.Cells(1).Value = TB.Fields("descricao_produto").Value
                novalinha.Cells(2).Value = TB.Fields("unidade_medida").Value
                novalinha.Cells(3).Value = TB.Fields("quantidade").Value
                novalinha.Cells(4).Value = TB.Fields("valor_unitario").Value
                ' Only the total is turned into text: 12.5 shows as "12.50" and 0.456 as "0.46".
                novalinha.Cells(5).Value = Format(TB.Fields("valor_total").Value, "#0.00")

                dbg_pesquisa.Rows.Add(novalinha)

                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

End Class
