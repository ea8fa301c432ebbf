' Runs as a Windows service driven by two timers. On each Timer1 tick it reloads connection
' strings and the retention setting from the registry, points every table adapter at the main or
' reporting database, and refills both typed datasets. It then stamps the queued jobs with the
' current time, saves them, and starts a CheckLogs worker on its own thread. On each Timer2 tick
' it deletes reporting rows older than the retention period, using the connection string and
' retention value that Timer1 last read. When debug is on, numbered event-log entries show how far
' a pass got.
Imports System.Data.Sql
Imports System.Data.SqlClient


Public Class Service1

    ''' <summary>
    ''' jobstoupdate holds job ids that wait to be stamped on the next Timer1 pass and is emptied
    ''' once they are saved. While threadrunning is True, a Timer1 pass does nothing at all, not
    ''' even reload settings.
    ''' </summary>
    Public REPORTDBCONSTRING As String = "", dbconstring As String = "", Instloc As String = "", threadrunning As Boolean = False, jobstoupdate As New ArrayList, reportretentiondays As Integer = 60
    ''' <summary>
    ''' The debug value is read once when the service is constructed, so changing it needs a
    ''' restart. It is the text True or False, in any case, or a number that is True unless it is 0;
    ''' a missing key gives False.
    ''' </summary>
    Public logretain As String = "30", debug As Boolean = CBool(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "debug", "False"))
    ''' <summary>
    ''' All diagnostic and warning entries go to the Application log under this source, always with
    ''' event id 1.
    ''' </summary>
    Dim log As New Diagnostics.EventLog("Application", ".", "ArchiveManagerReportingService")

    ''' <summary>
    ''' Setting Enabled and calling Start both start the timer; the two timers tick independently of
    ''' each other.
    ''' </summary>
    Protected Overrides Sub OnStart(ByVal args() As String)
        Timer1.Enabled = True
        Timer1.Start()

        Timer2.Enabled = True
        Timer2.Start()
    End Sub

    Protected Overrides Sub OnStop()
    End Sub

  
    Private Sub Timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        ' A pass that outlasts the interval makes the timer fire again on another thread; that tick
        ' is skipped, so two passes never fill the same datasets at once.
        If Not Threading.Monitor.TryEnter(Timer1) Then Exit Sub
        Try
            ' The guard covers the whole pass, so settings are not reloaded and jobs are not
            ' stamped while threadrunning is True.
            If threadrunning.Equals(False) Then

                If debug.Equals(True) Then
                    log.WriteEntry("1", EventLogEntryType.Information, 1)
                End If

                ' GetValue returns the third argument only when the value name is missing under an
                ' existing key; if the key path itself is absent, it returns Nothing.
                REPORTDBCONSTRING = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "REPORTDBCONSTRING", "Data Source=.\SQLEXPRESS;Initial Catalog=AMDBV3REPORTING;Integrated Security=True"))
                dbconstring = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "DBCONSTRING", "Data Source=.\SQLEXPRESS;Initial Catalog=AMDBV3;Integrated Security=True"))
                Instloc = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "INSTLOC", "C:\Program Files\Archiver.FS"))
                logretain = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "REPORTINGINFORETAIN", "30"))

                If debug.Equals(True) Then
                    log.WriteEntry("2", EventLogEntryType.Information, 1)
                End If

                ' Connection strings are reassigned before every Fill on each pass, so registry
                ' changes take effect on the next tick without a restart, unlike debug.
                ExclusionsTableAdapter.Connection.ConnectionString = dbconstring
                ExtensionsTableAdapter.Connection.ConnectionString = dbconstring
                JobextinstTableAdapter.Connection.ConnectionString = dbconstring
                JobS_RUNNINGTableAdapter.Connection.ConnectionString = dbconstring
                JobS_SCHEDULEDTableAdapter.Connection.ConnectionString = dbconstring
                SettingsTableAdapter.Connection.ConnectionString = dbconstring
                TaskS_POSTJOBTableAdapter.Connection.ConnectionString = dbconstring
                TaskS_PREJOBTableAdapter.Connection.ConnectionString = dbconstring

                If debug.Equals(True) Then
                    log.WriteEntry("3", EventLogEntryType.Information, 1)
                End If

                _ACTIONSTableAdapter.Connection.ConnectionString = REPORTDBCONSTRING
                _ACTIONTYPESTableAdapter.Connection.ConnectionString = REPORTDBCONSTRING
                _FILESTableAdapter.Connection.ConnectionString = REPORTDBCONSTRING
                _JOBSTableAdapter.Connection.ConnectionString = REPORTDBCONSTRING

                If debug.Equals(True) Then
                    log.WriteEntry("4", EventLogEntryType.Information, 1)
                End If

                ' _JOBS must be filled before the stamping loop below, because Find and Update
                ' only work on rows already loaded into the dataset.
                ExclusionsTableAdapter.Fill(AmdBv3DataSet.EXCLUSIONS)
                ExtensionsTableAdapter.Fill(AmdBv3DataSet.EXTENSIONS)
                JobextinstTableAdapter.Fill(AmdBv3DataSet.JOBEXTINST)
                JobS_RUNNINGTableAdapter.Fill(AmdBv3DataSet.JOBS_RUNNING)
                JobS_SCHEDULEDTableAdapter.Fill(AmdBv3DataSet.JOBS_SCHEDULED)
                SettingsTableAdapter.Fill(AmdBv3DataSet.SETTINGS)
                TaskS_POSTJOBTableAdapter.Fill(AmdBv3DataSet.TASKS_POSTJOB)
                TaskS_PREJOBTableAdapter.Fill(AmdBv3DataSet.TASKS_PREJOB)

                If debug.Equals(True) Then
                    log.WriteEntry("5", EventLogEntryType.Information, 1)
                End If

                _ACTIONSTableAdapter.Fill(AmdBv3ReportingDataSet._ACTIONS)
                _ACTIONTYPESTableAdapter.Fill(AmdBv3ReportingDataSet._ACTIONTYPES)
                _FILESTableAdapter.Fill(AmdBv3ReportingDataSet._FILES)
                _JOBSTableAdapter.Fill(AmdBv3ReportingDataSet._JOBS)

                If debug.Equals(True) Then
                    log.WriteEntry("6", EventLogEntryType.Information, 1)
                End If

                ' The same tables are filled a second time in the same order, so each pass makes
                ' two round trips per table.
                ExclusionsTableAdapter.Fill(AmdBv3DataSet.EXCLUSIONS)
                ExtensionsTableAdapter.Fill(AmdBv3DataSet.EXTENSIONS)
                JobextinstTableAdapter.Fill(AmdBv3DataSet.JOBEXTINST)
                JobS_RUNNINGTableAdapter.Fill(AmdBv3DataSet.JOBS_RUNNING)
                JobS_SCHEDULEDTableAdapter.Fill(AmdBv3DataSet.JOBS_SCHEDULED)
                SettingsTableAdapter.Fill(AmdBv3DataSet.SETTINGS)
                TaskS_POSTJOBTableAdapter.Fill(AmdBv3DataSet.TASKS_POSTJOB)
                TaskS_PREJOBTableAdapter.Fill(AmdBv3DataSet.TASKS_PREJOB)

                If debug.Equals(True) Then
                    log.WriteEntry("7", EventLogEntryType.Information, 1)
                End If

                _ACTIONSTableAdapter.Fill(AmdBv3ReportingDataSet._ACTIONS)
                _ACTIONTYPESTableAdapter.Fill(AmdBv3ReportingDataSet._ACTIONTYPES)
                _FILESTableAdapter.Fill(AmdBv3ReportingDataSet._FILES)
                _JOBSTableAdapter.Fill(AmdBv3ReportingDataSet._JOBS)

                If debug.Equals(True) Then
                    log.WriteEntry("8", EventLogEntryType.Information, 1)
                End If

                Dim runningjob As DataRow, jobid As Integer

                If jobstoupdate.Count > 0 Then
                    If debug.Equals(True) Then
                        log.WriteEntry("8A", EventLogEntryType.Information, 1)
                    End If

                    ' Each ArrayList element is converted to Integer here, so an element that is
                    ' not numeric throws and ends the pass.
                    For Each jobid In jobstoupdate
                        If debug.Equals(True) Then
                            log.WriteEntry("8B", EventLogEntryType.Information, 1)
                        End If
                        If debug.Equals(True) Then
                            log.WriteEntry("8C", EventLogEntryType.Information, 1)
                        End If
                        runningjob = Nothing
                        If debug.Equals(True) Then
                            log.WriteEntry("8D", EventLogEntryType.Information, 1)
                        End If
                        ' Find looks up the primary key of _JOBS and returns Nothing when no row
                        ' matches; it throws if the table has no primary key.
                        runningjob = AmdBv3ReportingDataSet._JOBS.Rows.Find(jobid)
                        If debug.Equals(True) Then
                            log.WriteEntry("8E", EventLogEntryType.Information, 1)
                        End If
                        ' This reads as (runningjob Is Nothing) = False, which means the row was
                        ' found; ids with no matching row are skipped but still cleared below.
                        If runningjob Is Nothing = False Then
                            If debug.Equals(True) Then
                                If debug.Equals(True) Then
                                    log.WriteEntry("8E", EventLogEntryType.Information, 1)
                                End If
                                log.WriteEntry(My.Computer.Clock.LocalTime.ToString(), EventLogEntryType.Information, 1)
                            End If
                            ' Column index 2 of the job row gets the local time. Only the rows
                            ' changed here are written back by the Update call that follows.
                            runningjob(2) = My.Computer.Clock.LocalTime

                            If debug.Equals(True) Then
                                log.WriteEntry("8F", EventLogEntryType.Information, 1)
                            End If

                        End If
                    Next
                    ' If Update throws, Clear is skipped, so the ids stay queued for the next
                    ' tick; the Finally block still releases the lock.
                    _JOBSTableAdapter.Update(AmdBv3ReportingDataSet._JOBS)
                    jobstoupdate.Clear()
                End If

                If debug.Equals(True) Then
                    log.WriteEntry("9", EventLogEntryType.Information, 1)
                End If


                If threadrunning.Equals(True) Then
                Else

                    ' CheckLogs and its Go method are used as they stand here; each pass that gets
                    ' this far starts a new thread.
                    Dim checklogs1 As CheckLogs
                    Dim thread As Threading.Thread

                    checklogs1 = New CheckLogs
                    thread = New Threading.Thread(AddressOf checklogs1.Go)
                    ' openedby is set before Start, so Go already has the service instance when
                    ' the new thread begins.
                    checklogs1.openedby = Me
                    thread.Start()

                End If

                If debug.Equals(True) Then
                    log.WriteEntry("10", EventLogEntryType.Information, 1)
                End If

            End If
        Finally
            Threading.Monitor.Exit(Timer1)
        End Try
    End Sub

    
    Private Sub Timer2_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer2.Elapsed
        ' Both objects are created before the Try block so that Finally can dispose them even when
        ' Open or a query fails.
        Dim removeoldentriesConnection As New SqlClient.SqlConnection(REPORTDBCONSTRING), removeoldentriesCommand As New SqlClient.SqlCommand
        Try
            ' _FILES rows are deleted first because the join needs the old _ACTIONS rows; deleting
            ' _ACTIONS first would leave those files with nothing to match. Subtracting an int
            ' from GETDATE() removes whole days, so with a retention of 30, actions older than
            ' exactly 30 days before now qualify.
            removeoldentriesCommand.CommandText = "Delete F from dbo._FILES F INNER JOIN dbo._ACTIONS A ON F._ID = A._FILEID Where A._date < GETDATE() - @days"
            ' logretain keeps its value from the last Timer1 pass. A value that is not a number
            ' makes CInt throw, and that error is logged below.
            removeoldentriesCommand.Parameters.Add("@days", SqlDbType.Int).Value = CInt(logretain)
            removeoldentriesCommand.Connection = removeoldentriesConnection
            ' If Timer2 ticks before the first Timer1 pass, REPORTDBCONSTRING is still empty, so
            ' Open throws and only a warning is logged.
            removeoldentriesConnection.Open()
            removeoldentriesCommand.ExecuteNonQuery()
            removeoldentriesCommand.CommandText = "Delete from dbo._ACTIONS Where _ACTIONS._date < GETDATE() - @days"
            removeoldentriesCommand.ExecuteNonQuery()
            removeoldentriesConnection.Close()
        Catch ex As Exception
            ' Any failure ends this purge without retry; the next tick tries again from the start.
            log.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
        Finally
            removeoldentriesCommand.Dispose()
            removeoldentriesConnection.Dispose()
        End Try

    End Sub
End Class
