Imports System.Data
Imports System.Data.SqlClient
Imports System.Security.Principal
Imports Microsoft.Win32.Registry

''' <summary>
''' Performs the install on a worker thread and reports through public fields that the UI thread
''' polls, with no locking.
''' </summary>
Public Class dbInstall
    Public status As String = "Idle"
    Public Progress As Integer = 1
    ''' <summary>
    ''' Starts True so that a poll made before the worker begins does not close the form.
    ''' </summary>
    Public running As Boolean = True
    Public Declare Function LookupAccountSid _
            Lib "advapi32.dll" Alias "LookupAccountSidA" _
            (ByVal systemName As String, _
            ByVal psid() As Byte, _
            ByVal accountName As String, _
            ByRef cbAccount As Integer, _
            ByVal domainName As String, _
            ByRef cbDomainName As Integer, _
            ByRef use As Integer) _
            As Boolean
    Public DBCONSTRING As String = ""
    Public REPORTDBCONSTRING As String = ""
    Public instloc As String = ""
    Dim resmgr As Resources.ResourceManager

    ''' <summary>
    ''' Probes master, then the main database, then the reporting database. It attaches each missing
    ''' database from the install folder, and creates Windows logins and users for the main one. It
    ''' ends with a final status, a pause, and clearing running.
    ''' </summary>
    Public Sub startinstall()
        ' Same culture-to-resource mapping as the form; resmgr must be set before the status line
        ' below and before the outer Catch uses it.
        Dim s As String = Globalization.CultureInfo.CurrentCulture.ToString
        If s.Equals("zh-CHT") Then
            resmgr = New Resources.ResourceManager("DBInstall.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly)
        ElseIf s.Equals("zh-CHS") Then
            resmgr = New Resources.ResourceManager("DBInstall.Resource_zh-Hans", System.Reflection.Assembly.GetExecutingAssembly)
        ElseIf s.Equals("zh-TW") Then
            resmgr = New Resources.ResourceManager("DBInstall.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly)
        ElseIf s.Equals("zh-ST") Then
            resmgr = New Resources.ResourceManager("DBInstall.Resource_zh-Hans", System.Reflection.Assembly.GetExecutingAssembly)
        ElseIf s.Equals("zh-MO") Then
            resmgr = New Resources.ResourceManager("DBInstall.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly)
        ElseIf s.Equals("zh-HK") Then
            resmgr = New Resources.ResourceManager("DBInstall.Resource_zh-Hant", System.Reflection.Assembly.GetExecutingAssembly)
        ElseIf s.Equals("zh-CN") Then
            resmgr = New Resources.ResourceManager("DBInstall.Resource_zh-Hans", System.Reflection.Assembly.GetExecutingAssembly)
        Else
            resmgr = New Resources.ResourceManager("DBInstall.Resource_en-GB", System.Reflection.Assembly.GetExecutingAssembly)
        End If

        status = resmgr.GetString("String6")
        Dim sQlCon1 As New SqlConnection("Data Source=.\SQLEXPRESS;Initial Catalog=master;Integrated Security=True")
        Try
            Dim connected As Boolean = False
            Dim connected2 As Boolean = False

            ' Opening and closing only tests reachability; any exception counts as unreachable.
            Try
                sQlCon1.Open()
                sQlCon1.Close()
                connected = True
            Catch ex As Exception
                connected = False
            End Try
            If connected.Equals(False) Then
                MessageBox.Show("An attempt to connect to the local SQL Express instance using '.\SQLExpress' failed. " & _
                             "Once the install has completed please install SQL Express 2008 R2 or later and run 'DBInstall.exe' " & _
                             "from the Archive Manager program folder.", _
                         "Cannot Contact Local SQL Express Instance", _
                         MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Progress = 9
                ' Because running is cleared here, the form's timer may close the window before
                ' the final status and pause below. Exit Try still passes through Finally and on
                ' to them.
                running = False
                Exit Try

            End If
            ' If the registry string (default AMDBv3) connects, the database is already attached
            ' and the whole attach-and-logins block is skipped.
            sQlCon1.ConnectionString = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "DBCONSTRING", "Data Source=.\SQLEXPRESS;Initial Catalog=AMDBv3;Integrated Security=True")
            Try
                sQlCon1.Open()
                sQlCon1.Close()
                connected2 = True
            Catch ex As Exception
                connected2 = False
            End Try
            If connected2.Equals(False) Then
                ' Files are expected directly under INSTLOC; for INSTLOC "D:\AM", file1 becomes
                ' "D:\AM\AMDBv3.mdf".
                Dim instl As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "INSTLOC", "NotInstalled")
                Progress = 2
                ' Attaching must run against master because AMDBv3 is not yet available. From here
                ' on, Finally closes this new connection.
                sQlCon1 = New SqlConnection("Data Source=.\SQLEXPRESS;Database=Master;Integrated Security=True;User Instance=False")
                Dim s1 As String = "EXEC sp_attach_db @dbname = N'AMDBv3', @filename1 = @file1, @filename2 = @file2"

                Dim sqlComAMDECO As New SqlCommand(s1, sQlCon1)
                sqlComAMDECO.Parameters.AddWithValue("@file1", instl & "\AMDBv3.mdf")
                sqlComAMDECO.Parameters.AddWithValue("@file2", instl & "\AMDBv3_log.ldf")
                Progress = 3
                sQlCon1.Open()
                ' An attach failure is not caught locally: it goes to the outer Catch, which skips
                ' the login steps and the reporting check.
                sqlComAMDECO.ExecuteNonQuery()
                ' The same command object is reused for every later statement, so leftover file
                ' parameters are removed first.
                sqlComAMDECO.Parameters.Clear()
                Dim sidstring As String = ""
                Dim accname As String = ""
                ' Each principal step has its own Try with an empty Catch, so one failure (for
                ' example, a login that already exists) does not stop the rest. Progress advances
                ' regardless.
                Try
                    'Crate an administrators principal using the built-in Administrators sid.
                    sidstring = "S-1-5-32-544"
                    ' Translating the SID yields the local account name, such as
                    ' "BUILTIN\Administrators", which also works where the group name is
                    ' localized.
                    accname = New SecurityIdentifier(sidstring).Translate(GetType(NTAccount)).ToString
                    ' Identifiers cannot be parameters, so the name is embedded in brackets with
                    ' any "]" doubled.
                    sqlComAMDECO.CommandText = "CREATE LOGIN [" + accname.Replace("]", "]]") + "] FROM WINDOWS WITH DEFAULT_DATABASE=[master]"
                    sqlComAMDECO.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                Progress = 4
                Try
                    'Crate an administrators principal using the built-in Administrators sid.
                    sidstring = "S-1-5-32-544"
                    accname = New SecurityIdentifier(sidstring).Translate(GetType(NTAccount)).ToString
                    ' sp_addsrvrolemember takes the name as a string literal, so single quotes are
                    ' doubled instead; this grants sysadmin to the Administrators login.
                    sqlComAMDECO.CommandText = "sp_addsrvrolemember N'" + accname.Replace("'", "''") + "', N'sysadmin'"
                    sqlComAMDECO.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                Progress = 5
                Try
                    'Crate an users principal using the built-in users sid.
                    sidstring = "S-1-5-32-545"
                    accname = New SecurityIdentifier(sidstring).Translate(GetType(NTAccount)).ToString
                    sqlComAMDECO.CommandText = "CREATE LOGIN [" + accname.Replace("]", "]]") + "] FROM WINDOWS WITH DEFAULT_DATABASE=[master]"
                    sqlComAMDECO.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                Progress = 6
                Try
                    'Give the users principal read and write access to AMDBv3, and no server role.
                    sidstring = "S-1-5-32-545"
                    accname = New SecurityIdentifier(sidstring).Translate(GetType(NTAccount)).ToString
                    sqlComAMDECO.Parameters.Clear()
                    sqlComAMDECO.Parameters.AddWithValue("@login", accname)
                    ' USE changes the connection's database for this and later statements; the
                    ' following CREATE LOGIN is server-level, so it is unaffected. For
                    ' "BUILTIN\Users" this runs CREATE USER [BUILTIN\Users] FOR LOGIN
                    ' [BUILTIN\Users].
                    sqlComAMDECO.CommandText = "USE [AMDBv3]; CREATE USER [" + accname.Replace("]", "]]") + "] FOR LOGIN [" + accname.Replace("]", "]]") + "]; EXEC sp_addrolemember N'db_datareader', @login; EXEC sp_addrolemember N'db_datawriter', @login"
                    sqlComAMDECO.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                Progress = 7
                Try
                    'Crate an users principal using the built-in users sid.
                    sidstring = "S-1-5-11" 'authenticated users
                    accname = New SecurityIdentifier(sidstring).Translate(GetType(NTAccount)).ToString
                    sqlComAMDECO.CommandText = "CREATE LOGIN [" + accname.Replace("]", "]]") + "] FROM WINDOWS WITH DEFAULT_DATABASE=[master]"
                    sqlComAMDECO.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                Progress = 8
                Try
                    'Give the authenticated users principal read and write access to AMDBv3, and no server role.
                    sidstring = "S-1-5-11" 'authenticated users 
                    accname = New SecurityIdentifier(sidstring).Translate(GetType(NTAccount)).ToString
                    sqlComAMDECO.Parameters.Clear()
                    sqlComAMDECO.Parameters.AddWithValue("@login", accname)
                    sqlComAMDECO.CommandText = "USE [AMDBv3]; CREATE USER [" + accname.Replace("]", "]]") + "] FOR LOGIN [" + accname.Replace("]", "]]") + "]; EXEC sp_addrolemember N'db_datareader', @login; EXEC sp_addrolemember N'db_datawriter', @login"
                    sqlComAMDECO.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                ' Marks the main database as done; the early-exit path above uses the same value.
                Progress = 9
                sQlCon1.Close()
            End If
            ' The flag is reused for the reporting database probe.
            connected2 = False
            sQlCon1.ConnectionString = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "REPORTDBCONSTRING", "Data Source=.\SQLEXPRESS;Initial Catalog=AMDBV3REPORTING;Integrated Security=True")
            Try
                sQlCon1.Open()
                sQlCon1.Close()
                connected2 = True
            Catch ex As Exception
                connected2 = False
            End Try
            If connected2.Equals(False) Then
                Dim instl As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "INSTLOC", "NotInstalled")
                Progress = 10
                ' Changing ConnectionString requires a closed connection. The probe above either
                ' closed it or never opened it.
                sQlCon1.ConnectionString = "Data Source=.\SQLEXPRESS;Database=Master;Integrated Security=True;User Instance=False"

                ' Only the attach is done for the reporting database; no logins or users are
                ' created for it here.
                Dim s1 As String = "EXEC sp_attach_db @dbname = N'AMDBv3REPORTING', @filename1 = @file1, @filename2 = @file2"
                Dim sqlComAMDECO As New SqlCommand(s1, sQlCon1)
                sqlComAMDECO.Parameters.AddWithValue("@file1", instl & "\AMDBv3Reporting.mdf")
                sqlComAMDECO.Parameters.AddWithValue("@file2", instl & "\AMDBv3Reporting_log.ldf")
                Progress = 11
                sQlCon1.Open() : sqlComAMDECO.ExecuteNonQuery() : sQlCon1.Close()

            End If
        Catch ex As Exception
            ' No state is reset here, so execution continues to the final status and the clearing
            ' of running.
            MessageBox.Show(resmgr.GetString("String3"), resmgr.GetString("String4"), MessageBoxButtons.OK)
        Finally
            ' Closes whichever connection sQlCon1 currently refers to; calling Close on an already
            ' closed connection does not throw.
            sQlCon1.Close()
        End Try
        status = resmgr.GetString("String5")
        ' The pause gives the timer time to show the final status before running is cleared and
        ' the form closes.
        Threading.Thread.Sleep(5000)
        running = False
    End Sub

End Class
