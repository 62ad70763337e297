''' <summary>
''' Opens the shared ADO connection to a MySQL server from the settings held in the public MyConex
''' record, and reports the outcome through that same record. Callers fill Driver, Host, Porta,
''' Banco, User and Senha before calling Conexao_Mysql. Afterwards, Conexao holds the connection,
''' bConex and the Boolean return value say whether it opened, and MensConex holds a readable status
''' message.
''' </summary>
Module mod_abrir_mysql

    Public MyConex As TpConex, Conexao As ADODB.Connection
    Structure TpConex

        Dim Driver As String

        Dim Name As String
        Dim Host As String
        Dim User As String
        Dim Senha As String
        Dim Porta As String
        Dim Banco As String
        Dim bConex As Boolean
        Dim TPBanco As Int16
        Dim MensConex As String
        Dim STRCom As String

    End Structure

    Public Function Conexao_Mysql() As Boolean

        On Error GoTo Ctrl_Error

        ' Joins the MyConex fields into one ODBC string, which is also kept in STRCom.
        MyConex.STRCom = "DRIVER= " & MyConex.Driver & ";SERVER=" & MyConex.Host & ";PORT=" & MyConex.Porta & ";DATABASE=" & MyConex.Banco & ";UID=" & MyConex.User & ";PWD=" & MyConex.Senha & "; OPTION=35"
        ' Prints the string to the debug output with the password segment replaced by asterisks.
        Debug.Print(Replace(MyConex.STRCom, ";PWD=" & MyConex.Senha & ";", ";PWD=***;"))

        Conexao = New ADODB.Connection

        With Conexao
            .ConnectionString = MyConex.STRCom
            .Open(MyConex.STRCom)
            Debug.Print(Replace(MyConex.STRCom, ";PWD=" & MyConex.Senha & ";", ";PWD=***;"))

        End With

        If Conexao.State = ADODB.ObjectStateEnum.adStateOpen Then ' "Connected"
            MyConex.bConex = True
            Conexao_Mysql = True
            MyConex.MensConex = "Conectado com Sucesso ao Server: MySQL  Banco :" & MyConex.Banco & "  No HOST : " & MyConex.Host

        Else
            MyConex.bConex = False
            Conexao_Mysql = False
            MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.Banco & "  No HOST : " & MyConex.Host

        End If

        Exit Function
' Any error raised while opening, such as a refused login, lands here and is reported the same way
' as a connection left closed.
Ctrl_Error:
        MyConex.bConex = False
        Conexao_Mysql = False
        MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.Banco & "  No HOST : " & MyConex.Host

    End Function

End Module
