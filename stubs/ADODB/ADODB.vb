' Replacement for the ADODB COM library (ADO 2.x) reached through the MySQL ODBC 3.51 driver.
' Only the members that 002_MidaLin, 005_IxnoTor and 007_LorsaRio call are here; the work is done
' over MySql.Data. Recordsets are read into memory (a client cursor); writes go through SQL text.
' A host name in an ODBC connection string may be pointed elsewhere by the appSettings key
' "ADODB.Host.<name>" of the program's .config; such a host is the local MariaDB, reached at the
' port its client names in MYSQL_TCP_PORT when that is set (another server than 3306 for tests).
Imports System.Configuration
Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient

Namespace ADODB

    Public Enum CursorLocationEnum
        adUseServer = 2
        adUseClient = 3
    End Enum

    Public Enum CursorTypeEnum
        adOpenForwardOnly = 0
        adOpenKeyset = 1
        adOpenDynamic = 2
        adOpenStatic = 3
    End Enum

    Public Enum LockTypeEnum
        adLockUnspecified = -1
        adLockReadOnly = 1
        adLockPessimistic = 2
        adLockOptimistic = 3
        adLockBatchOptimistic = 4
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Enum CommandTypeEnum
        adCmdText = 1
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum

    Public Enum DataTypeEnum
        adInteger = 3
        adVarChar = 200
        adVarWChar = 202
    End Enum

    <ProgId("ADODB.Connection"), ComVisible(True)>
    Public Class Connection
        Public Property ConnectionString As String = ""
        Friend Db As MySqlConnection

        Public ReadOnly Property State As Integer
            Get
                If Db IsNot Nothing AndAlso Db.State = System.Data.ConnectionState.Open Then Return ObjectStateEnum.adStateOpen
                Return ObjectStateEnum.adStateClosed
            End Get
        End Property

        ' Turns "DRIVER=...;SERVER=;PORT=;DATABASE=;UID=;PWD=;OPTION=" into a MySql.Data connection and opens it.
        Public Sub Open(Optional ByVal ConnectionString As String = "")
            If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
            Dim b As New MySqlConnectionStringBuilder With {
                .SslMode = MySqlSslMode.None, .ConvertZeroDateTime = True, .TreatTinyAsBoolean = False,
                .AllowUserVariables = True, .CharacterSet = "utf8mb4", .ConnectionTimeout = 5, .Pooling = False}
            Dim local As String = Nothing
            For Each part In Me.ConnectionString.Split(";"c)
                Dim i = part.IndexOf("="c)
                If i < 0 Then Continue For
                Dim value = part.Substring(i + 1).Trim()
                Select Case part.Substring(0, i).Trim().ToUpperInvariant()
                    Case "SERVER"
                        ' The .config file is read itself: once a web-service client exists (the NF-e
                        ' calls), Mono's System.Web.Services may have ConfigurationManager.AppSettings
                        ' read another configuration.
                        Dim mapa As New ExeConfigurationFileMap With {.ExeConfigFilename = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile}
                        Dim item = ConfigurationManager.OpenMappedExeConfiguration(mapa, ConfigurationUserLevel.None).AppSettings.Settings("ADODB.Host." & value)
                        If item IsNot Nothing Then local = item.Value
                        b.Server = If(local, value)
                    Case "PORT" : If value <> "" Then b.Port = CUInt(value)
                    Case "DATABASE" : b.Database = value
                    Case "UID" : b.UserID = value
                    Case "PWD" : b.Password = value
                End Select
            Next
            If local IsNot Nothing AndAlso Environment.GetEnvironmentVariable("MYSQL_TCP_PORT") <> "" Then
                b.Port = CUInt(Environment.GetEnvironmentVariable("MYSQL_TCP_PORT"))
            End If
            Db = New MySqlConnection(b.ConnectionString)
            ' Its finalizer would reach MySql.Data's pool timer while Mono shuts down.
            GC.SuppressFinalize(Db)
            Db.Open()
        End Sub

        ''' <summary>
        ''' Always returns Nothing here, unlike ADO, whose Connection.Execute returns a Recordset;
        ''' the text runs only as a non-query, so any rows a SELECT yields are dropped.
        ''' </summary>
        Public Function Execute(ByVal CommandText As String) As Recordset
            Using c As New MySqlCommand(CommandText, Db)
                c.ExecuteNonQuery()
            End Using
            Return Nothing
        End Function

        Public Sub Close()
            If Db IsNot Nothing Then Db.Close()
        End Sub

        ''' <summary>
        ''' In this stub BeginTrans is a Sub that returns nothing, unlike ADO, where BeginTrans
        ''' returns the transaction's nesting level.
        ''' </summary>
        Public Sub BeginTrans()
            Execute("start transaction")
        End Sub

        Public Sub CommitTrans()
            Execute("commit")
        End Sub

        Public Sub RollbackTrans()
            Execute("rollback")
        End Sub
    End Class

    Public Class Parameter
        Friend Name As String
        Friend Value As Object
    End Class

    Public Class Parameters
        Friend ReadOnly List As New List(Of Parameter)
        Public Sub Append(ByVal p As Parameter)
            List.Add(p)
        End Sub
    End Class

    <ProgId("ADODB.Command"), ComVisible(True)>
    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String = ""
        Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdText
        Public ReadOnly Property Parameters As New Parameters

        Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarChar,
                                        Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput,
                                        Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Parameter
            ' Type, Direction and Size are ignored in this stub, while ADO keeps them on the
            ' Parameter; this Parameter holds only a name and a value, with Nothing stored as
            ' DBNull.
            Return New Parameter With {.Name = Name, .Value = If(Value, DBNull.Value)}
        End Function

        ' The positional "?" marks outside quotes become @p0, @p1 ... in the order the parameters were appended.
        Friend Function Build() As MySqlCommand
            Dim sql As New System.Text.StringBuilder
            Dim quote As Char = Nothing
            Dim n = 0
            For Each ch In CommandText
                If quote <> Nothing Then
                    If ch = quote Then quote = Nothing
                    sql.Append(ch)
                ElseIf ch = "'"c OrElse ch = """"c OrElse ch = "`"c Then
                    quote = ch
                    sql.Append(ch)
                ElseIf ch = "?"c Then
                    sql.Append("@p" & n)
                    n += 1
                Else
                    sql.Append(ch)
                End If
            Next
            Dim c As New MySqlCommand(sql.ToString(), ActiveConnection.Db)
            For i = 0 To Parameters.List.Count - 1
                c.Parameters.AddWithValue("@p" & i, Parameters.List(i).Value)
            Next
            Return c
        End Function

        ' RecordsAffected gets the count of rows written; Parameters, when given, are the values of the "?" marks.
        Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional ByVal Parameters As Object = Nothing,
                                Optional ByVal Options As Integer = -1) As Recordset
            If Parameters IsNot Nothing Then
                Me.Parameters.List.Clear()
                For Each value In DirectCast(Parameters, Object())
                    Me.Parameters.Append(CreateParameter(Value:=value))
                Next
            End If
            Using c = Build()
                RecordsAffected = c.ExecuteNonQuery()
            End Using
            ' Returns Nothing in this stub, unlike ADO, where Command.Execute returns a Recordset.
            Return Nothing
        End Function
    End Class

    Public Class Field
        Private ReadOnly Rs As Recordset
        Private ReadOnly Column As Integer

        Friend Sub New(ByVal rs As Recordset, ByVal column As Integer)
            Me.Rs = rs
            Me.Column = column
        End Sub

        ' NULL comes back as DBNull; reading past either end raises ADO's error 3021.
        Public ReadOnly Property Value As Object
            Get
                ' Value can only be read in this stub, while ADO's Field.Value can also be
                ' assigned to change the row.
                If Rs.EOF Then Throw New COMException("Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.", &H800A0BCD)
                Dim v = Rs.Table.Rows(Rs.Position)(Column)
                If TypeOf v Is TimeSpan Then Return New Date(1899, 12, 30).Add(DirectCast(v, TimeSpan))
                Return v
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Value.ToString()
        End Function

        ' rs!name stands where the field's value is meant, as with ADO's default member.
        Public Shared Widening Operator CType(ByVal f As Field) As String
            Return Microsoft.VisualBasic.CompilerServices.Conversions.ToString(f.Value)
        End Operator

        Public Shared Operator &(ByVal f As Field, ByVal b As Object) As String
            Return CStr(Microsoft.VisualBasic.CompilerServices.Operators.ConcatenateObject(f.Value, b))
        End Operator

        Public Shared Operator &(ByVal a As Object, ByVal f As Field) As String
            Return CStr(Microsoft.VisualBasic.CompilerServices.Operators.ConcatenateObject(a, f.Value))
        End Operator
    End Class

    Public Class Fields
        Private ReadOnly Rs As Recordset

        Friend Sub New(ByVal rs As Recordset)
            Me.Rs = rs
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Dim column = If(TypeOf Index Is String, Rs.Table.Columns.IndexOf(CStr(Index)), CInt(Index))
                If column < 0 OrElse column >= Rs.Table.Columns.Count Then
                    Throw New COMException("Item cannot be found in the collection corresponding to the requested name or ordinal.", &H800A0CC1)
                End If
                Return New Field(Rs, column)
            End Get
        End Property
    End Class

    <ProgId("ADODB.Recordset"), ComVisible(True)>
    Public Class Recordset
        Public Property CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer
        Friend Table As DataTable
        Friend Position As Integer

        Public ReadOnly Property State As Integer
            Get
                Return If(Table Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property

        ' Source is SQL text (run on ActiveConnection) or a Command (run on its own connection).
        Public Sub Open(ByVal Source As Object, Optional ByVal ActiveConnection As Object = Nothing,
                        Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenForwardOnly,
                        Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified,
                        Optional ByVal Options As Integer = -1)
            ' CursorType, LockType, Options and CursorLocation are ignored in this stub: every
            ' recordset is read whole into a DataTable, whereas ADO opens the cursor kind that was
            ' asked for.
            If Table IsNot Nothing Then Throw New COMException("Operation is not allowed when the object is open.", &H800A0E79)
            Dim c As MySqlCommand
            If TypeOf Source Is Command Then
                c = DirectCast(Source, Command).Build()
            Else
                c = New MySqlCommand(CStr(Source), DirectCast(ActiveConnection, Connection).Db)
            End If
            Dim t As New DataTable
            Using c
                Using a As New MySqlDataAdapter(c)
                    a.Fill(t)
                End Using
            End Using
            Table = t
            Position = 0
        End Sub

        Private ReadOnly Property Opened As DataTable
            Get
                If Table Is Nothing Then Throw New COMException("Operation is not allowed when the object is closed.", &H800A0E78)
                Return Table
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                ' In this stub this is always the true row count, even with the default
                ' server-side forward-only cursor, where ADO gives -1.
                Return Opened.Rows.Count
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return Position >= Opened.Rows.Count
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return Fields(Index)
            End Get
        End Property

        Private Sub MoveTo(ByVal row As Integer)
            If Opened.Rows.Count = 0 Then Throw New COMException("Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.", &H800A0BCD)
            Position = row
        End Sub

        Public Sub MoveFirst()
            MoveTo(0)
        End Sub

        Public Sub MoveLast()
            MoveTo(Opened.Rows.Count - 1)
        End Sub

        Public Sub MoveNext()
            If EOF Then Throw New COMException("Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.", &H800A0BCD)
            Position += 1
        End Sub

        Public Sub Close()
            Opened.Dispose()
            Table = Nothing
        End Sub
    End Class

End Namespace
