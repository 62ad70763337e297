' Declares shared MySqlClient objects: a connection built at module initialization from
' wLocal_Acesso and wPort for database MidaLin, plus a reusable command, adapter and table.
Imports MySql.Data.MySqlClient

Module mod_conexao

    Public Inst_SQL As String

    Public WConexao As MySqlConnection
    Public WComando As MySqlCommand
    ''' <summary>
    ''' The string is built once, when the module initializes, so later changes to wLocal_Acesso or
    ''' wPort do not reach it.
    ''' </summary>
    Public caminho As String = "server=" & wLocal_Acesso & ";port=" & wPort & ";database=MidaLin;user id=root;password=root;allow zero datetime=true"
    Public Conn As MySqlConnection = New MySqlConnection(caminho)
    Public MyCommand As New MySqlCommand
    Public MyAdapter As New MySqlDataAdapter
    Public MyData As New DataTable

End Module
