' Scans the service's logs folder, registers jobs named on a log's first line that the reporting
' JOBS table lacks, and then imports archived-file records from logs written since their job's
' stored time. Go makes two passes over one file list. The first pass adds and saves new job rows.
' The second matches each log to a job row, skips jobs listed in JOBS_RUNNING, and hands newer
' logs to process_log. process_log reads six-line records and writes one FILES row and one ACTIONS
' row for each complete record. The tables, adapters, install path and threadrunning flag all come
' from the Service1 instance in openedby, which must be set before Go is called.
Imports System.IO
Public Class CheckLogs

    ''' <summary>
    ''' Must be assigned before Go runs, because every data set, table adapter, the install path and
    ''' the shared threadrunning and jobstoupdate members are reached through it.
    ''' </summary>
    Public openedby As Service1
    ''' <summary>
    ''' This is read once per instance. The default "False" applies when the value is absent, and a
    ''' missing key gives False. A number counts as True unless it is 0.
    ''' </summary>
    Public debug As Boolean = CBool(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "debug", "False"))
    ''' <summary>
    ''' Entries go to the local Application log under the ArchiveManagerReportingService source, and
    ''' the event IDs tell the paths apart: 2 for Go's progress and failure, 3 for an unreadable
    ''' stored date, 4 to 6 for unparsable times and 7 for a failed save.
    ''' </summary>
    Dim log As New System.Diagnostics.EventLog("Application", ".", "ArchiveManagerReportingService")

    Public Sub Go()
        ' threadrunning stays True for the whole scan, and the Finally block clears it even when
        ' an exception ends the scan early.
        openedby.threadrunning = True
        Try
            ' The list is taken once and reused by both passes, so a log created during the scan
            ' waits for the next call. A missing logs folder throws and is caught by the outer
            ' handler.
            Dim lcfiles As Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(openedby.Instloc & "\logs")
            ' The numbered debug entries mark progress, so the last number written shows how far a
            ' run got.
            If debug.Equals(True) Then
                log.WriteEntry("1", EventLogEntryType.Information, 2)
            End If
            Dim lcline As String = ""
            Dim found As Boolean = False
            Dim joblistmissing As Boolean = False
            Dim running_jobs As New ArrayList
            Dim foundjob As Boolean = False
            ' jobname is shared by both loops and keeps its last value when a file's first line
            ' names no job. In the second pass that old name reaches only the JOBS_RUNNING check,
            ' because jobrow stays Nothing.
            Dim jobname As String = ""
            For Each lcfile As String In lcfiles

                Using sr1 As New StreamReader(lcfile)

                    If debug.Equals(True) Then
                        log.WriteEntry("2", EventLogEntryType.Information, 2)
                    End If
                    ' An empty file gives an empty line, which names no job.
                    lcline = If(sr1.ReadLine, "")

                    ' Only a prefix at the very start of the first line counts. The name is the
                    ' rest of the line after the 14 prefix characters, with every "<br>" removed,
                    ' so "Starting Job: Nightly<br>" gives "Nightly".
                    Dim i As Integer = lcline.IndexOf("Starting Job: ")
                    If i.Equals(0) Then
                        jobname = lcline.Remove(0, 14)
                        jobname = jobname.Replace("<br>", "")
                        If debug.Equals(True) Then
                            log.WriteEntry("3", EventLogEntryType.Information, 2)
                        End If
                        found = False
                        ' Column 1 of _JOBS holds the job name. A name that is already there, or
                        ' already queued in running_jobs, is not added again, so each new name
                        ' gets one row even when several logs share it.
                        For Each dr As DataRow In openedby.AmdBv3ReportingDataSet._JOBS.Rows
                            If dr(1).ToString.Equals(jobname) Then
                                found = True
                            End If
                        Next
                        If debug.Equals(True) Then
                            log.WriteEntry("4", EventLogEntryType.Information, 2)
                        End If
                        If Not found Then
                            For Each str As String In running_jobs
                                If str = jobname Then
                                    found = True
                                End If
                            Next
                            If Not found Then
                                running_jobs.Add(jobname)
                            End If
                        End If
                        If debug.Equals(True) Then
                            log.WriteEntry("5", EventLogEntryType.Information, 2)
                        End If
                    End If
                End Using
            Next
            For Each str As String In running_jobs
                joblistmissing = False
                ' Column 3 of the new row is True only when the name appears in column 0 of
                ' JOBS_SCHEDULED.
                For Each dr As DataRow In openedby.AmdBv3DataSet.JOBS_SCHEDULED.Rows
                    If dr(0).ToString.Equals(str) Then
                        joblistmissing = True
                    End If
                Next
                If debug.Equals(True) Then
                    log.WriteEntry("6", EventLogEntryType.Information, 2)
                End If
                Dim _JOBSRow As DataRow = openedby.AmdBv3ReportingDataSet._JOBS.NewRow
                _JOBSRow(1) = str
                ' The stored time is backdated by one minute, and the second pass compares it with
                ' each log's last write time. Example: a job registered at 10:00:30 stores
                ' 09:59:30, so its log last written at 10:00:00 still counts as newer.
                _JOBSRow(2) = My.Computer.Clock.LocalTime.AddMinutes(-1)
                _JOBSRow(3) = joblistmissing
                openedby.AmdBv3ReportingDataSet._JOBS.Rows.Add(_JOBSRow)
                

            Next
            ' Rows are written back only when something was added. This happens before the second
            ' pass, which then finds the new rows by name in the same table.
            If running_jobs.Count > 0 Then
                openedby._JOBSTableAdapter.Update(openedby.AmdBv3ReportingDataSet._JOBS)
            End If


            If debug.Equals(True) Then
                log.WriteEntry("7", EventLogEntryType.Information, 2)
            End If
            Dim jobrunning As Boolean = False
            For Each lcfile As String In lcfiles
                If debug.Equals(True) Then
                    log.WriteEntry("8", EventLogEntryType.Information, 2)
                End If
                found = False
                Dim jobrow As DataRow = Nothing
                Dim fInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(lcfile)
                If debug.Equals(True) Then
                    log.WriteEntry("9", EventLogEntryType.Information, 2)
                End If
                lcline = ""
                Using sr1 As New StreamReader(lcfile)
                    lcline = If(sr1.ReadLine, "")
                    If debug.Equals(True) Then
                        log.WriteEntry("10", EventLogEntryType.Information, 2)
                    End If
                    ' A log needs at least a second line to be considered here, so a file holding
                    ' only the Starting Job line is left for a later call, unlike in the first
                    ' pass.
                    If Not sr1.EndOfStream And lcline.IndexOf("Starting Job: ").Equals(0) Then
                        If debug.Equals(True) Then
                            log.WriteEntry("11", EventLogEntryType.Information, 2)
                        End If
                        jobname = lcline.Remove(0, 14)
                        jobname = jobname.Replace("<br>", "")
                        If debug.Equals(True) Then
                            log.WriteEntry("12", EventLogEntryType.Information, 2)
                        End If
                        ' If several _JOBS rows share the name, the last one wins.
                        For Each dr As DataRow In openedby.AmdBv3ReportingDataSet._JOBS.Rows
                            If dr(1).ToString.Equals(jobname) Then
                                jobrow = dr
                                If debug.Equals(True) Then
                                    log.WriteEntry(dr(2), EventLogEntryType.Information, 2)
                                End If
                            
                                ' The conversion only checks that column 2 holds a readable date.
                                ' A failure is logged with ID 3 and the row is still used.
                                Try
                                    Dim d As Date = CDate(dr(2))

                                Catch a As Exception

                                    log.WriteEntry(a.Message, EventLogEntryType.Information, 3)
                                End Try
                            End If
                        Next
                    End If

                    If debug.Equals(True) Then
                        log.WriteEntry("13", EventLogEntryType.Information, 2)
                    End If
                    jobrunning = False
                    ' A job listed in column 0 of JOBS_RUNNING is skipped, and its log is left for
                    ' a later call.
                    For Each dr As DataRow In openedby.AmdBv3DataSet.JOBS_RUNNING.Rows
                        If dr(0).ToString.Equals(jobname) Then
                            jobrunning = True
                        End If
                    Next
                    If debug.Equals(True) Then
                        log.WriteEntry("14", EventLogEntryType.Information, 2)
                    End If
                    If Not jobrunning AndAlso jobrow IsNot Nothing Then
                     

                        ' Only a log written after the time stored in column 2 is processed. With
                        ' 09:59:30 stored, a log last written at 10:00:00 is parsed, and one
                        ' untouched since 09:50 is not.
                        If jobrow(2) < fInfo.LastWriteTime Then

                            If debug.Equals(True) Then
                                log.WriteEntry("15", EventLogEntryType.Information, 2)
                            End If
                            foundjob = False
                            For Each dr As DataRow In openedby.AmdBv3DataSet.JOBS_RUNNING.Rows
                                If dr(0).ToString.Equals(jobname) Then
                                    If debug.Equals(True) Then
                                        log.WriteEntry("16", EventLogEntryType.Information, 2)
                                    End If
                                    foundjob = True
                                End If
                            Next
                            If Not foundjob Then
                                If debug.Equals(True) Then
                                    log.WriteEntry("17", EventLogEntryType.Information, 2)
                                End If
                                ' Column 0 of the job row is queued on openedby.jobstoupdate
                                ' before the log is parsed, so a parse that throws still leaves it
                                ' queued.
                                openedby.jobstoupdate.Add(jobrow(0))
                                process_log(lcfile, jobrow(1))
                                If debug.Equals(True) Then
                                    log.WriteEntry("18", EventLogEntryType.Information, 2)
                                End If
                            End If
                        End If
                    
                    End If

                End Using
            Next
            If debug.Equals(True) Then
                log.WriteEntry("19", EventLogEntryType.Information, 2)
            End If


        Catch ex As Exception
            ' Any exception not caught closer in, such as a locked file or a bad size line, ends
            ' both passes, and files not yet reached wait for the next call.
            log.WriteEntry(ex.Message, EventLogEntryType.Warning, 2)
        Finally
            openedby.threadrunning = False
        End Try
     
    End Sub

    ''' <summary>
    ''' Parses one job log and saves each complete archived-file record it finds under the job's id.
    ''' </summary>
    Private Sub process_log(ByVal filename As String, ByVal jobname As String)
        Using sr1 As New StreamReader(filename)
            Dim jobid As Integer = 0
            Dim lcline As String = ""
            Dim filepath As String = ""
            Dim starttime As Date = My.Computer.Clock.LocalTime
            Dim endtime As Date = My.Computer.Clock.LocalTime
            Dim lastwrite As Date = My.Computer.Clock.LocalTime
            Dim filesize As Long = 0
            Dim sha1 As String = ""
            Dim nextline As String = ""
            Dim ok As Boolean = True
            Dim i As Integer = 0
            ' jobid comes from column 0 of the last _JOBS row whose name matches, and stays 0 if
            ' none does.
            For Each dr As DataRow In openedby.AmdBv3ReportingDataSet._JOBS.Rows
                If dr(1).ToString.Equals(jobname) Then
                    jobid = dr(0)
                End If
            Next
            ' A record is six lines in a row that each start with the prefix: file path, start
            ' time, end time, last write time, size in bytes and the hash text kept in sha1. Any
            ' other line is passed over.
            While Not sr1.EndOfStream
                lcline = sr1.ReadLine


                If lcline.IndexOf("Information - Archiving File :- ").Equals(0) Then
                    ' Replace removes the prefix and "<br>" wherever they occur, not only at the
                    ' start.
                    filepath = lcline.Replace("Information - Archiving File :- ", "")
                    filepath = filepath.Replace("<br>", "")
                    ' ok falls to False when the stream ends early or a following line lacks the
                    ' prefix. That line has already been consumed and is not tested again as the
                    ' start of a new record, and this record makes no further reads.
                    ok = True

                    If Not sr1.EndOfStream Then
                        nextline = sr1.ReadLine
                        i = nextline.IndexOf("Information - Archiving File :- ")
                        If i.Equals(0) Then
                            nextline = nextline.Replace("Information - Archiving File :- ", "")
                            nextline = nextline.Replace("<br>", "")
                            ' A time that fails to parse is logged while ok stays True. The record
                            ' is then saved with the value left from an earlier record, or with
                            ' the clock reading taken when process_log began.
                            Try
                                starttime = Date.Parse(nextline)
                            Catch a As Exception
                                log.WriteEntry(a.Message, EventLogEntryType.Information, 4)
                            End Try

                        Else
                            ok = False
                        End If

                    Else
                        ok = False
                    End If
                    nextline = ""
                    If Not sr1.EndOfStream And ok Then
                        nextline = sr1.ReadLine
                        i = nextline.IndexOf("Information - Archiving File :- ")
                        If i.Equals(0) Then
                            nextline = nextline.Replace("Information - Archiving File :- ", "")
                            nextline = nextline.Replace("<br>", "")
                            Try
                                endtime = Date.Parse(nextline)
                            Catch a As Exception
                                log.WriteEntry(a.Message, EventLogEntryType.Information, 5)
                            End Try
                        Else
                            ok = False
                        End If
                    Else
                        ok = False
                    End If
                    nextline = ""
                    If Not sr1.EndOfStream And ok Then
                        nextline = sr1.ReadLine
                        i = nextline.IndexOf("Information - Archiving File :- ")
                        If i.Equals(0) Then
                            nextline = nextline.Replace("Information - Archiving File :- ", "")
                            nextline = nextline.Replace("<br>", "")
                            Try
                                lastwrite = Date.Parse(nextline)
                            Catch a As Exception
                                log.WriteEntry(a.Message, EventLogEntryType.Information, 6)
                            End Try
                        Else
                            ok = False
                        End If
                    Else
                        ok = False
                    End If
                    nextline = ""
                    If Not sr1.EndOfStream And ok Then
                        nextline = sr1.ReadLine
                        i = nextline.IndexOf("Information - Archiving File :- ")
                        If i.Equals(0) Then
                            nextline = nextline.Replace("Information - Archiving File :- ", "")
                            nextline = nextline.Replace("<br>", "")
                            ' Unlike the time lines, a size line that Long.Parse rejects throws
                            ' out of process_log, and Go's outer handler then ends the whole run.
                            filesize = Long.Parse(nextline)
                        Else
                            ok = False
                        End If
                    Else
                        ok = False
                    End If
                    nextline = ""
                    If Not sr1.EndOfStream And ok Then
                        nextline = sr1.ReadLine
                        i = nextline.IndexOf("Information - Archiving File :- ")
                        If i.Equals(0) Then
                            nextline = nextline.Replace("Information - Archiving File :- ", "")
                            nextline = nextline.Replace("<br>", "")
                            sha1 = nextline
                        Else
                            ok = False
                        End If
                    Else
                        ok = False
                    End If
                    Try
                        If ok Then
                            ' GetName keeps the last path segment, so "C:\data\a.txt" gives
                            ' "a.txt".
                            Dim tempfilename As String = My.Computer.FileSystem.GetName(filepath)

                            Dim _FILESRow As DataRow = openedby.AmdBv3ReportingDataSet._FILES.NewRow
                            _FILESRow(1) = jobid
                            _FILESRow(2) = tempfilename
                            _FILESRow(3) = filepath
                            _FILESRow(4) = filesize
                            _FILESRow(5) = sha1
                            openedby.AmdBv3ReportingDataSet._FILES.Rows.Add(_FILESRow)

                            ' The FILES row is saved before the action row is built, because the
                            ' action takes its column 2 from the FILES row's column 0 as it stands
                            ' after this update.
                            openedby._FILESTableAdapter.Update(openedby.AmdBv3ReportingDataSet._FILES)

                            Dim _ACTIONSRow As DataRow = openedby.AmdBv3ReportingDataSet._ACTIONS.NewRow
                            _ACTIONSRow.Item(1) = jobid
                            _ACTIONSRow.Item(2) = _FILESRow(0)
                            ' Of the parsed times, only the start time is stored in the action
                            ' row.
                            _ACTIONSRow.Item(3) = starttime
                            openedby.AmdBv3ReportingDataSet._ACTIONS.Rows.Add(_ACTIONSRow)
                            openedby._ACTIONSTableAdapter.Update(openedby.AmdBv3ReportingDataSet._ACTIONS)
                        End If
                    Catch a As Exception
                        ' A failed save is logged with ID 7, and reading continues with the next
                        ' line, so one bad record does not stop the rest of the log.
                        log.WriteEntry(a.Message, EventLogEntryType.Information, 7)
                    End Try

                End If
            End While
        End Using
    End Sub
End Class
