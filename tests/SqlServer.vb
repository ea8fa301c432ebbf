''' <summary>
''' Starts the SQL Express stand-in (stubs/SqlExpress) with a new data folder, and an install folder
''' holding AMDBv3.mdf and AMDBv3Reporting.mdf made from the schema scripts; INSTLOC points there.
''' </summary>
Public Class SqlServer
    Implements IDisposable

    ''' <summary>
    ''' Registry key shared with the programs under test. INSTLOC and the connection strings are
    ''' written below it.
    ''' </summary>
    Public Const Key As String = "HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3"
    ''' <summary>
    ''' A new random folder per instance keeps each test's data, install files and archive trees
    ''' apart.
    ''' </summary>
    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "amtest-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly InstallFolder As String = IO.Path.Combine(Folder, "install")
    Private ReadOnly process As Diagnostics.Process

    Public Sub New(Optional ByVal attach As Boolean = False)
        IO.Directory.CreateDirectory(InstallFolder)
        ' Walks up from the test output directory to the installer's source folder, which holds
        ' the schema scripts.
        Dim schema As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "001_DBInstall", "src")
        Run("--make-mdf " & Quote(IO.Path.Combine(schema, "AMDBv3.sql")) & " " & Quote(IO.Path.Combine(InstallFolder, "AMDBv3.mdf")))
        Run("--make-mdf " & Quote(IO.Path.Combine(schema, "AMDBv3Reporting.sql")) & " " & Quote(IO.Path.Combine(InstallFolder, "AMDBv3Reporting.mdf")))
        Microsoft.Win32.Registry.SetValue(Key, "INSTLOC", InstallFolder)
        ' Standard output is redirected so the constructor can wait for the server's first line.
        process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", Quote(Exe) & " --data " & Quote(IO.Path.Combine(Folder, "data"))) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reading the ready line ensures the server is listening before any test connects.
        Assert.StartsWith("SQLEXPRESS stand-in listening", process.StandardOutput.ReadLine())
        If attach Then
            ' Attaching here gives the utility tests ready databases. The installer tests leave
            ' this off so that the installer attaches them.
            Execute("master", "EXEC sp_attach_db @dbname = N'AMDBv3', @filename1 = N'" & InstallFolder & "/AMDBv3.mdf'")
            Execute("master", "EXEC sp_attach_db @dbname = N'AMDBv3REPORTING', @filename1 = N'" & InstallFolder & "/AMDBv3Reporting.mdf'")
        End If
    End Sub

    Private Shared ReadOnly Property Exe As String
        Get
            Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SqlExpress.exe")
        End Get
    End Property

    Private Shared Function Quote(ByVal s As String) As String
        Return """" & s & """"
    End Function

    Private Shared Sub Run(ByVal args As String)
        Using p As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", Quote(Exe) & " " & args) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    Public Shared Function ConnectionString(ByVal database As String) As String
        ' Pooling=False makes every Execute open its own connection, so no pooled connection
        ' outlives a killed server.
        Return "Data Source=.\SQLEXPRESS;Initial Catalog=" & database & ";Integrated Security=True;Pooling=False"
    End Function

    ''' <summary>Runs SQL with an integrated login and gives the first result set.</summary>
    Public Shared Function Execute(ByVal database As String, ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using adapter As New SqlClient.SqlDataAdapter(sql, ConnectionString(database))
            ' Fill opens and closes the connection itself. A statement with no result set leaves
            ' the table empty.
            adapter.Fill(table)
        End Using
        Return table
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        process.Kill()
        process.WaitForExit()
        ' The short pause gives the killed process time to release its port before the next test
        ' starts a server.
        Threading.Thread.Sleep(300)
    End Sub
End Class
