Imports ADODB
Imports Xunit

' The replacement for ADODB and the ODBC driver, as the programs call it (mod_abrir_mysql's connection
' string, client cursors, positional parameters).
Public Class AdodbTests
    ''' <summary>
    ''' The database name is stripped from this string to open the server-level connection in Open,
    ''' and the password is swapped to test a refused login.
    ''' </summary>
    Private Const Odbc = "DRIVER= {MySQL ODBC 3.51 Driver};SERVER=localhost;PORT=3306;DATABASE=adodb_test;UID=root;PWD=root; OPTION=35"

    ''' <summary>
    ''' Rebuilds table t with three rows on every call, so each test starts from the same data, with
    ''' row 0002 holding a NULL nome. It returns a second connection opened on adodb_test itself, so
    ''' an unqualified t resolves.
    ''' </summary>
    Private Shared Function Open() As Connection
        Dim c As New Connection
        c.Open(Odbc.Replace("adodb_test", ""))
        c.Execute("create database if not exists adodb_test")
        c.Execute("drop table if exists adodb_test.t")
        c.Execute("create table adodb_test.t (id varchar(4), nome varchar(20), valor decimal(10,2))")
        c.Execute("insert into adodb_test.t values ('0001','um',1.5),('0002',NULL,2),('0003','tres',3)")
        Dim db As New Connection
        db.Open(Odbc)
        Return db
    End Function

    <Fact>
    Public Sub ConnectionOpensFromTheOdbcStringAndRefusesABadPassword()
        ' State 1 is open; a failed Open must leave State at 0.
        Assert.Equal(1, Open().State)
        Dim bad As New Connection
        Assert.ThrowsAny(Of Exception)(Sub() bad.Open(Odbc.Replace("PWD=root", "PWD=wrong")))
        Assert.Equal(0, bad.State)
    End Sub

    <Fact>
    Public Sub ClientCursorCountsMovesAndEndsWithEof()
        Dim TB As Recordset = CreateObject("ADODB.Recordset")
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' Ordered by id: MoveFirst then one MoveNext reaches 0002 with its NULL nome, and two more
        ' pass 0003 to EOF, where reading a field must throw.
        TB.Open("select * from t order by id", Open(), CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Assert.Equal(3, TB.RecordCount)
        TB.MoveLast()
        Assert.Equal("tres", TB.Fields!nome.Value)
        TB.MoveFirst()
        TB.MoveNext()
        Assert.True(IsDBNull(TB("nome").Value))
        TB.MoveNext()
        TB.MoveNext()
        Assert.True(TB.EOF)
        Assert.ThrowsAny(Of Exception)(Function() TB.Fields("nome").Value)
        ' Opening an already open recordset must throw.
        Assert.ThrowsAny(Of Exception)(Sub() TB.Open("select 1", Open(), 2, 3))
    End Sub

    <Fact>
    Public Sub CommandBindsPositionalParametersAndWrites()
        Dim db = Open()
        Dim cmd As ADODB.Command = CreateObject("Adodb.Command")
        cmd.ActiveConnection = db
        ' The quoted '?' is literal text, so only two placeholders bind, in append order: nome,
        ' then id. The quote in o'dois must survive binding.
        cmd.CommandText = "update t set nome = ? where id = ? and nome <> '?'"
        cmd.Parameters.Append(cmd.CreateParameter("nome", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, "o'dois"))
        cmd.Parameters.Append(cmd.CreateParameter("id", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 4, "0003"))
        cmd.Execute()
        Dim TB As New Recordset
        ' 2 and 3 are the numeric forms of adOpenDynamic and adLockOptimistic.
        TB.Open("select nome from t where id = '0003'", db, 2, 3)
        Dim nome As String = TB!nome
        Assert.Equal("o'dois", nome)
    End Sub
End Class
