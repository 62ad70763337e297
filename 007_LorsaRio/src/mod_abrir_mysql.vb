' Opens the program's shared MySQL connection over ADODB using the settings in the public MyConex
' structure, which callers fill before calling Conexao_Mysql. The function builds the connection
' string into MyConex.STRCom and replaces the module-level Conexao with a new open connection. It
' reports the outcome three ways: its return value, MyConex.bConex and a message in
' MyConex.MensConex. Any error raised while opening jumps to the handler, which sets the same
' failure state.
Imports ADODB
Module mod_abrir_mysql
    Public Structure TpConex

        Public Driver As String
        Public Name As String
        Public Host As String
        Public User As String
        Public Senha As String
        Public Porta As String
        Public Banco As String
        Public bConex As Boolean
        Public TPBanco As Int16
        Public MensConex As String
        Public STRCom As String
    End Structure
    Public MyConex As TpConex
    Public Conexao As ADODB.Connection

    Public Function Conexao_Mysql() As Boolean
        On Error GoTo ERRO

        MyConex.STRCom = "DRIVER= " & (MyConex.Driver) & ";SERVER=" & MyConex.Host & ";PORT=" & MyConex.Porta & ";DATABASE=" & MyConex.Banco & ";UID=" & MyConex.User & ";PWD=" & MyConex.Senha & "; OPTION=35"
        ' The password is masked only when a ';' follows it, and the built string supplies one.
        Debug.Print(Replace(MyConex.STRCom, ";PWD=" & MyConex.Senha & ";", ";PWD=***;"))
        Conexao = New ADODB.Connection
        With Conexao
            .ConnectionString = MyConex.STRCom
            .Open(MyConex.STRCom)
            Debug.Print(Replace(MyConex.STRCom, ";PWD=" & MyConex.Senha & ";", ";PWD=***;"))
        End With


        If Conexao.State = ADODB.ObjectStateEnum.adStateOpen Then 'se estiver conectado com o banco

            MyConex.bConex = True
            Conexao_Mysql = True

            MyConex.MensConex = "Conectado com Sucesso ao Server: MySQL  Banco :" & MyConex.Banco & _
                               "  No HOST : " & MyConex.Host
        Else
            MyConex.bConex = False
            Conexao_Mysql = False
            MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.Banco & _
                               "  No HOST : " & MyConex.Host
        End If
        Exit Function

ERRO:
        MyConex.bConex = False
        Conexao_Mysql = False
        MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.Banco & _
                           "  No HOST : " & MyConex.Host

    End Function
End Module
