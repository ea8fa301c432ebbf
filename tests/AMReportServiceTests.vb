Imports AMReportService

Public Class AMReportServiceTests
    ''' <summary>
    ''' A new folder per run, which Mono's local event log fills with files once MONO_EVENTLOG_TYPE
    ''' points at it; stale entries from earlier runs cannot satisfy
    ''' Timer2_WritesAFailureToTheEventLog.
    ''' </summary>
    Private Shared ReadOnly EventLogFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "amtest-eventlog-" & Guid.NewGuid().ToString("N"))

    ''' <summary>The service with its timers shortened, started as the service host starts it.</summary>
    Private Shared Function Start(ByVal server As SqlServer, ByVal retainDays As String) As Service1
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & EventLogFolder)
        IO.Directory.CreateDirectory(server.InstallFolder & "/logs")
        Microsoft.Win32.Registry.SetValue(SqlServer.Key, "DBCONSTRING", SqlServer.ConnectionString("AMDBv3"))
        Microsoft.Win32.Registry.SetValue(SqlServer.Key, "REPORTDBCONSTRING", SqlServer.ConnectionString("AMDBv3REPORTING"))
        ' retainDays is stored as a string so a test can give a value that is not a number, as
        ' Timer2_WritesAFailureToTheEventLog does with "thirty".
        Microsoft.Win32.Registry.SetValue(SqlServer.Key, "REPORTINGINFORETAIN", retainDays)
        Dim service As New Service1
        ' Milliseconds: within WaitFor's 30-second limit Timer1 fires about 30 times and Timer2,
        ' at 2.5 seconds, about 12.
        service.Timer1.Interval = 1000
        service.Timer2.Interval = 2500
        ' OnStart is not public, so it runs through reflection; Invoke's argument array holds the
        ' one empty String() OnStart takes.
        GetType(Service1).GetMethod("OnStart", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(service, {New String() {}})
        Return service
    End Function

    ''' <summary>Stops the timers (OnStop leaves them running) and waits for a scan to end.</summary>
    Private Shared Sub Halt(ByVal service As Service1)
        service.Timer1.Stop()
        service.Timer2.Stop()
        WaitFor(Function() Not service.threadrunning)
        Threading.Thread.Sleep(500)
    End Sub

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' A 30-second deadline polled every 200 ms, about 150 checks; past it the assertion fails
        ' the test rather than hanging it.
        Dim until As Date = Date.Now.AddSeconds(30)
        Do Until done()
            Assert.True(Date.Now < until, "the service did not get there")
            Threading.Thread.Sleep(200)
        Loop
    End Sub

    Private Shared Function Rows(ByVal sql As String) As DataRowCollection
        Return SqlServer.Execute("AMDBv3REPORTING", sql).Rows
    End Function

    <Fact>
    Public Sub Timer1_FillsDatasetsAndStampsWaitingJobs()
        Using server As New SqlServer(True)
            Jobs.Add("nightly", "/live", "/arch", "/arch", 0, "")
            ' _LASTPROCESSED starts at 2020-01-01, so a value within the last minute at the end
            ' can only have been written by the service.
            Rows("INSERT INTO _JOBS (_JOBNAME, _LASTPROCESSED, _SCHEDULED) VALUES ('nightly', '2020-01-01', 1)")
            Dim service As Service1 = Start(server, "30")
            ' 1 is taken as the _ID of the row just inserted, which the last assertion reads back.
            service.jobstoupdate.Add(1)
            WaitFor(Function() service.jobstoupdate.Count = 0)
            Halt(service)
            Assert.Equal(1, service.AmdBv3DataSet.JOBS_SCHEDULED.Rows.Count)
            Assert.InRange(CDate(Rows("SELECT _LASTPROCESSED FROM _JOBS WHERE _ID = 1")(0)(0)), Date.Now.AddMinutes(-1), Date.Now)
        End Using
    End Sub

    <Fact>
    Public Sub CheckLogs_RegistersJobsAndStoresCompleteEntries()
        Using server As New SqlServer(True)
            Jobs.Add("nightly", "/live", "/arch", "/arch", 0, "")
            Dim entry As String = "Information - Archiving File :- "
            ' Only a.txt has a path, dates, size and hash; the test expects it as the one _FILES
            ' row, dated by its first date, and b.txt, cut off after its date, left out.
            Jobs.Write(server.InstallFolder & "/logs/a.log", String.Join(vbCrLf, {"Starting Job: nightly<br>",
                entry & "C:\data\a.txt<br>", entry & "2026-12-01 10:00:00<br>", entry & "2026-12-01 10:00:01<br>", entry & "2026-11-01 09:00:00<br>", entry & "123<br>", entry & "abcdef<br>",
                entry & "C:\data\b.txt<br>", entry & "2026-12-01 10:00:00<br>", "Job Complete<br>"}))
            Jobs.Write(server.InstallFolder & "/logs/b.log", "Starting Job: nightly<br>" & vbCrLf & "Job Complete<br>")
            ' weekly appears only in a log, so it is expected with _SCHEDULED false; nightly, from
            ' Jobs.Add and two logs, as one row with _SCHEDULED true.
            Jobs.Write(server.InstallFolder & "/logs/c.log", "Starting Job: weekly<br>" & vbCrLf & "Job Complete<br>")
            ' A log that its job has only just created is empty, and a debug value may be stored as a number.
            Jobs.Write(server.InstallFolder & "/logs/0.log", "")
            ' Stored as the integer 1; Assert.True(service.debug) checks it still reads as on, and
            ' Finally restores the text value for later tests.
            Microsoft.Win32.Registry.SetValue(SqlServer.Key, "debug", 1)
            Try
                Dim service As Service1 = Start(server, "30")
                Assert.True(service.debug)
                WaitFor(Function() Rows("SELECT * FROM _ACTIONS").Count > 0 AndAlso Not service.threadrunning AndAlso service.jobstoupdate.Count = 0)
                Halt(service)
            Finally
                Microsoft.Win32.Registry.SetValue(SqlServer.Key, "debug", "False")
            End Try
            Dim jobRows = Rows("SELECT _ID, _JOBNAME, _SCHEDULED FROM _JOBS ORDER BY _JOBNAME")
            Assert.Equal(2, jobRows.Count)
            Assert.Equal({"nightly", True}, {jobRows(0)(1), jobRows(0)(2)})
            Assert.Equal({"weekly", False}, {jobRows(1)(1), jobRows(1)(2)})
            Dim files = Rows("SELECT _ID, _JOBID, _FILENAME, _PATH, _SIZE, _HASH FROM _FILES")
            Assert.Equal(1, files.Count)
            ' Skip(1) drops the generated _ID; 123L makes the expected size an Int64 for the
            ' element-by-element comparison.
            Assert.Equal({jobRows(0)(0), "a.txt", "C:\data\a.txt", 123L, "abcdef"}, files(0).ItemArray.Skip(1).ToArray())
            Dim actions = Rows("SELECT _JOBID, _FILEID, _date FROM _ACTIONS")
            Assert.Equal({jobRows(0)(0), files(0)(0), New Date(2026, 12, 1, 10, 0, 0)}, actions(0).ItemArray)
        End Using
    End Sub

    <Fact>
    Public Sub Timer2_DeletesOldReportRows()
        Using server As New SqlServer(True)
            Rows("INSERT INTO _FILES (_JOBID, _FILENAME) VALUES (1, 'old.txt')")
            Rows("INSERT INTO _FILES (_JOBID, _FILENAME) VALUES (1, 'new.txt')")
            ' With retention 30 days, the 40-day-old action is past the limit and the 20-day-old
            ' one inside it, so only file 2 and its action should remain.
            Rows("INSERT INTO _ACTIONS (_JOBID, _FILEID, _date) VALUES (1, 1, '" & Date.Now.AddDays(-40).ToString("yyyy-MM-dd HH:mm:ss") & "')")
            Rows("INSERT INTO _ACTIONS (_JOBID, _FILEID, _date) VALUES (1, 2, '" & Date.Now.AddDays(-20).ToString("yyyy-MM-dd HH:mm:ss") & "')")
            Dim service As Service1 = Start(server, "30")
            WaitFor(Function() Rows("SELECT * FROM _ACTIONS").Count = 1)
            Halt(service)
            Assert.Equal("new.txt", Rows("SELECT _FILENAME FROM _FILES")(0)(0))
            Assert.Equal(2, Rows("SELECT _FILEID FROM _ACTIONS")(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub Timer2_WritesAFailureToTheEventLog()
        Using server As New SqlServer(True)
            ' "thirty" is not a number of days; the test passes once any event log file, in any
            ' subfolder, contains that text.
            Dim service As Service1 = Start(server, "thirty")
            WaitFor(Function() IO.Directory.Exists(EventLogFolder) AndAlso IO.Directory.GetFiles(EventLogFolder, "*", IO.SearchOption.AllDirectories).Any(Function(f) IO.File.ReadAllText(f).Contains("thirty")))
            Halt(service)
        End Using
    End Sub

    <Fact>
    Public Sub InstallUtil_RunsInstaller1()
        Dim exe As String = GetType(Service1).Assembly.Location
        Dim info As New Diagnostics.ProcessStartInfo("mono", "/usr/lib/mono/4.5/installutil.exe " & IO.Path.GetFileName(exe)) With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = IO.Path.GetDirectoryName(exe)}
        Using p As Diagnostics.Process = Diagnostics.Process.Start(info)
            ' Output is read to the end before WaitForExit, so a full pipe cannot stall
            ' installutil while the test waits.
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
            Assert.Contains("OnAfterInstall", output)
        End Using
    End Sub
End Class
