Imports DBInstall

Public Class DBInstallTests
    ''' <summary>Runs Form1 as the program does and waits until it closes itself.</summary>
    Private Shared Function RunForm() As Form1
        ' Two minutes leaves room for a full install, both attaches and the role grants. With no
        ' done function, Run returns only after Form1 closes on its own.
        Return Dialogs.Run(Function() New Form1, minutes:=2)
    End Function

    <Fact>
    Public Sub AttachesBothDatabasesAndLogins_ThenFindsThem()
        ' The installer reads its connection strings from these registry values, so they are
        ' written before the server starts and before the form runs.
        Microsoft.Win32.Registry.SetValue(SqlServer.Key, "DBCONSTRING", SqlServer.ConnectionString("AMDBv3"))
        Microsoft.Win32.Registry.SetValue(SqlServer.Key, "REPORTDBCONSTRING", SqlServer.ConnectionString("AMDBv3REPORTING"))
        Using server As New SqlServer
            Dim form = RunForm()
            ' A complete first run ends with Progress at 11.
            Assert.Equal(11, form.installobj.Progress)
            Assert.Equal(2, SqlServer.Execute("master", "SELECT name FROM databases").Rows.Count)
            Dim members = SqlServer.Execute("master", "SELECT login FROM srvrolemembers WHERE role = 'sysadmin' ORDER BY login").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)))
            Assert.Equal({"BUILTIN\Administrators"}, members)
            ' Users and Authenticated Users get read and write access to AMDBv3, and no server role.
            Dim dbRoles = SqlServer.Execute("master", "SELECT db || ' ' || role || ' ' || member FROM dbrolemembers ORDER BY member, role").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)))
            Assert.Equal({"AMDBv3 db_datareader BUILTIN\Users", "AMDBv3 db_datawriter BUILTIN\Users", "AMDBv3 db_datareader NT AUTHORITY\Authenticated Users", "AMDBv3 db_datawriter NT AUTHORITY\Authenticated Users"}, dbRoles)
            ' The default connection string reads the attached tables.
            Assert.Equal(0, SqlServer.Execute("AMDBv3", "SELECT * FROM JOBS_SCHEDULED").Rows.Count)
            Assert.Equal(4, SqlServer.Execute("AMDBv3REPORTING", "SELECT * FROM dbo._ACTIONS").Columns.Count)

            ' A second run against the same server finds both databases already attached. It stops
            ' with Progress at 1, and the database count stays at 2.
            form = RunForm()
            Assert.Equal(1, form.installobj.Progress)
            Assert.Equal(2, SqlServer.Execute("master", "SELECT name FROM databases").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub NoSqlExpress_WarnsAndCloses()
        Dim form = RunForm()
        Assert.Contains("Cannot Contact Local SQL Express Instance", Dialogs.Captions)
        Assert.False(form.installobj.running)
        ' When the instance cannot be reached, running is cleared and Progress stops at 9.
        Assert.Equal(9, form.installobj.Progress)
    End Sub
End Class
