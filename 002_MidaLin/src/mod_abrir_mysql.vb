' Builds ODBC connection strings for three MySQL databases and opens an ADO Connection for each.
' Each Conexao_Mysql function reads its own group of fields from the single MyConex variable and
' writes the built string back into it. It then opens a new Connection into its matching public
' field and records the result in a flag and in MensConex. Every function writes MensConex, so
' that message reflects whichever function ran last. Any runtime error jumps to Erro_, so a
' failure returns False instead of raising.
Imports ADODB
Module mod_abrir_mysql

    ''' <summary>
    ''' There are three groups of fields: no suffix, suffix 1 and suffix K. Each group describes one
    ''' database, and only its matching function reads that group and sets its STRCom and bConex
    ''' fields.
    ''' </summary>
    Structure TpConex
        'DADOS PARA O ACESSO AO BANCO DE DADOS  
        Dim Driver As String
        Dim Name As String
        Dim Host As String
        Dim User As String
        Dim Senha As String
        Dim Porta As String
        Dim Banco As String
        Dim bConex As Boolean
        Dim TPBanco As Short
        Dim MensConex As String
        Dim STRCom As String

        'DADOS PARA O ACESSO AO BANCO DE DADOS  
        Dim Driver1 As String
        Dim Name1 As String
        Dim Host1 As String
        Dim User1 As String
        Dim Senha1 As String
        Dim Porta1 As String
        Dim Banco1 As String
        Dim bConex1 As Boolean
        Dim TPBanco1 As Short
        Dim MensConex1 As String
        Dim STRCom1 As String

        ' PARA O BANCO MIDALIN EVREVO
        Dim DriverK As String
        Dim NameK As String
        Dim HostK As String
        Dim UserK As String
        Dim SenhaK As String
        Dim PortaK As String
        Dim BancoK As String
        Dim bConexK As Boolean
        Dim TPBancoK As Short
        Dim MensConexK As String
        Dim STRComK As String
    End Structure

    ''' <summary>
    ''' This one record is read and written by all three connect functions, and the caller must fill
    ''' it before calling them.
    ''' </summary>
    Public MyConex As TpConex
    ''' <summary>
    ''' Conexao_Mysql replaces this connection with a new one on each call, and Frm_X_Help runs its
    ''' queries on it.
    ''' </summary>
    Public Conexao As Connection
    Public MyConex1 As TpConex
    Public Conexao1 As Connection
    Public MyConexK As TpConex
    Public ConexaoK As Connection

    Public Function Conexao_Mysql() As Boolean
        On Error GoTo Erro_

        ' With Host "srv", Porta "3306" and Banco "db", the string contains
        ' "SERVER=srv;PORT=3306;DATABASE=db;". Note the space kept after "DRIVER=".
        MyConex.STRCom = "DRIVER= " & MyConex.Driver & ";" & _
               "SERVER=" & MyConex.Host & ";" & _
               "PORT=" & MyConex.Porta & ";" & _
               "DATABASE=" & MyConex.Banco & ";" & _
               "UID=" & MyConex.User & ";" & _
               "PWD=" & MyConex.Senha & "; OPTION=35"


        ' The mask applies because the builder always writes "PWD=" followed by the password and a
        ' semicolon, so the exact text is found and replaced by "PWD=***;".
        Debug.Print(Replace(MyConex.STRCom, "PWD=" & MyConex.Senha & ";", "PWD=***;"))

        'TESTANDO ACESSO PELO ADO 
        Conexao = New Connection

        With Conexao
            .ConnectionString = MyConex.STRCom
            ' Open is given the string explicitly as well, so it connects with the freshly built
            ' value.
            .Open(MyConex.STRCom)
            Debug.Print(Replace(MyConex.STRCom, "PWD=" & MyConex.Senha & ";", "PWD=***;"))
        End With

        ' A failed Open raises an error and skips to Erro_, so this test decides success only when
        ' Open returned normally.
        If Conexao.State = ADODB.ObjectStateEnum.adStateOpen Then
            MyConex.bConex = True
            Conexao_Mysql = True
            MyConex.MensConex = "Conectado com Sucesso ao Server: MySQL  Banco :" & _
            MyConex.Banco & "  No HOST : " & MyConex.Host

        Else
            MyConex.bConex = False
            Conexao_Mysql = False
            MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & _
            MyConex.Banco & "  No HOST : " & MyConex.Host

        End If

        Exit Function
' Reached on any runtime error in the function, including a failed Open, leaving bConex False.
Erro_:
        MyConex.bConex = False
        Conexao_Mysql = False
        MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & _
            MyConex.Banco & "  No HOST : " & MyConex.Host
    End Function

    'MOD ABRIR CONEXAO COM O BANCO MIDALIN LOCAL
    Public Function Conexao_Mysql1() As Boolean
        ' Repeats the Conexao_Mysql steps with the 1-suffixed fields and Conexao1. Its success
        ' message still names Banco and Host, while its failure messages name Banco1 and Host1.
        On Error GoTo Erro_

        MyConex.STRCom1 = "DRIVER= " & MyConex.Driver1 & ";" & _
               "SERVER=" & MyConex.Host1 & ";" & _
               "PORT=" & MyConex.Porta1 & ";" & _
               "DATABASE=" & MyConex.Banco1 & ";" & _
               "UID=" & MyConex.User1 & ";" & _
               "PWD=" & MyConex.Senha1 & "; OPTION=35"


        Debug.Print(Replace(MyConex.STRCom1, "PWD=" & MyConex.Senha1 & ";", "PWD=***;"))

        'TESTANDO ACESSO PELO ADO 
        Conexao1 = New Connection

        With Conexao1
            .ConnectionString = MyConex.STRCom1
            .Open(MyConex.STRCom1)
            Debug.Print(Replace(MyConex.STRCom1, "PWD=" & MyConex.Senha1 & ";", "PWD=***;"))
        End With

        If Conexao1.State = ADODB.ObjectStateEnum.adStateOpen Then
            MyConex.bConex1 = True
            Conexao_Mysql1 = True
            MyConex.MensConex = "Conectado com Sucesso ao Server: MySQL  Banco :" & _
            MyConex.Banco & "  No HOST : " & MyConex.Host

        Else
            MyConex.bConex1 = False
            Conexao_Mysql1 = False
            MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & _
            MyConex.Banco1 & "  No HOST : " & MyConex.Host1

        End If

        Exit Function
Erro_:
        MyConex.bConex1 = False
        Conexao_Mysql1 = False
        MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & _
            MyConex.Banco1 & "  No HOST : " & MyConex.Host1
    End Function

    ''' <summary>
    ''' Repeats the same steps with the K-suffixed fields and ConexaoK. Its success message names
    ''' Banco and Host, while its failure messages name BancoK and HostK.
    ''' </summary>
    Public Function Conexao_MysqlK() As Boolean
        On Error GoTo Erro_

        MyConex.STRComK = "DRIVER= " & MyConex.DriverK & ";" & _
               "SERVER=" & MyConex.HostK & ";" & _
               "PORT=" & MyConex.PortaK & ";" & _
               "DATABASE=" & MyConex.BancoK & ";" & _
               "UID=" & MyConex.UserK & ";" & _
               "PWD=" & MyConex.SenhaK & "; OPTION=35"


        Debug.Print(Replace(MyConex.STRComK, "PWD=" & MyConex.SenhaK & ";", "PWD=***;"))

        'TESTANDO ACESSO PELO ADO 
        ConexaoK = New Connection

        With ConexaoK
            .ConnectionString = MyConex.STRComK
            .Open(MyConex.STRComK)
            Debug.Print(Replace(MyConex.STRComK, "PWD=" & MyConex.SenhaK & ";", "PWD=***;"))
        End With

        If ConexaoK.State = ADODB.ObjectStateEnum.adStateOpen Then
            MyConex.bConexK = True
            Conexao_MysqlK = True
            MyConex.MensConex = "Conectado com Sucesso ao Server: MySQL  Banco :" & _
            MyConex.Banco & "  No HOST : " & MyConex.Host

        Else
            MyConex.bConexK = False
            Conexao_MysqlK = False
            MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & _
            MyConex.BancoK & "  No HOST : " & MyConex.HostK

        End If

        Exit Function
' Any error here leaves bConexK False and the K failure text in MensConex.
Erro_:
        MyConex.bConexK = False
        Conexao_MysqlK = False
        MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & _
            MyConex.BancoK & "  No HOST : " & MyConex.HostK
    End Function


End Module
