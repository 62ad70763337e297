Imports System.IO

' Test set-up shared by the test projects: the run folder with the c:\MidaLin files the programs read,
' and the MidaLin database loaded from the schema that ships with the code.
Public Module Env
    Private prepared As Boolean

    ' The checkout's root: the first folder above the test assembly holding the solution.
    Public ReadOnly Property RepoRoot As String
        Get
            Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            Do Until File.Exists(Path.Combine(d.FullName, "MidaLin.slnx"))
                d = d.Parent
            Loop
            Return d.FullName
        End Get
    End Property

    ' Runs the tests from a run folder made as the start script makes it: "c:/MidaLin" holds the settings
    ' files. Where MYSQL_TCP_PORT names another server (the mariadb client reads it too), port.txt names it.
    Public Sub Prepare()
        If prepared Then Return
        prepared = True
        Dim run = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "run")
        ' A fresh run folder each time; removed without the path mapping, which would take its c: folder.
        Shell("env", "-u LD_PRELOAD rm -rf """ & run & """")
        Shell("bash", """" & Path.Combine(RepoRoot, "scripts", "runfolder") & """ """ & run & """")
        Environment.CurrentDirectory = run
        Dim port = Environment.GetEnvironmentVariable("MYSQL_TCP_PORT")
        If port = "" Then port = File.ReadAllText(Path.Combine(RepoRoot, "002_MidaLin", "settings", "port.txt"))
        File.WriteAllText("c:/MidaLin/port.txt", port)
        ' Under Mono, a web-service call replaces the configuration system of the tests' application
        ' domain with one that no longer reads the .config under test; the WebRequest prefixes (the FTP
        ' stand-in's among them) are read once, so they are read here, before any such call.
        Net.WebRequest.Create("ftp://localhost/")
        ' Mono's file dialogs may open on the user's Desktop folder, which a Windows user always has.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
    End Sub

    ' Drops the database and loads the schema again (first-run state).
    Public Sub FreshDatabase()
        Shell("bash", "-c ""mariadb -uroot -proot -e 'DROP DATABASE IF EXISTS MidaLin' && mariadb -uroot -proot < '" &
              Path.Combine(RepoRoot, "002_MidaLin", "db", "MidaLin.sql") & "'""")
    End Sub

    ' Runs one SQL statement on MidaLin through the mariadb client and gives back its tab-separated output.
    Public Function Sql(ByVal statement As String) As String
        Return Shell("mariadb", "-uroot -proot -N -B MidaLin -e """ & statement.Replace("""", "\""") & """")
    End Function

    Private Function Shell(ByVal program As String, ByVal arguments As String) As String
        Dim p = Process.Start(New ProcessStartInfo(program, arguments) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim output = p.StandardOutput.ReadToEnd()
        Dim errors = p.StandardError.ReadToEnd()
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception(program & " " & arguments & ": " & errors)
        Return output.TrimEnd()
    End Function
End Module
