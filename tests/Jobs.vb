''' <summary>Folders and a JOBS_SCHEDULED row for the utilities' tests; all paths are lower case.</summary>
Public Class Jobs
    ''' <summary>
    ''' Builds one JOBS_SCHEDULED row in which only the name, the three paths, Control_MigrateType
    ''' and Control_Archivetext vary. Every other control column is zero. Callers pass lower-case
    ''' paths because the tests compare saved values against lower-case strings.
    ''' </summary>
    Public Shared Sub Add(ByVal name As String, ByVal live As String, ByVal archive As String, ByVal archiveRoot As String, ByVal type As Integer, ByVal archivetext As String)
        SqlServer.Execute("AMDBv3", "INSERT INTO JOBS_SCHEDULED (Job_Name, Job_Sources, Job_Destinations, Job_ArchiveLocation, Control_ArchiveDays, Control_ArchiveMonths, Control_ArchiveYears, Control_UseModified, Control_MigrateType, Control_DeleteEmpty, Control_Utilization, Control_Archivetext, Control_Schedule_Type, Control_Schedule_Time, Control_Job_Type, Control_TestRun, Control_ArchiveNoExten, Stats_LastRunResult) " &
                          "VALUES ('" & name & "', '" & live & "', '" & archive & "', '" & archiveRoot & "', 0, 0, 0, 0, " & type & ", 0, 0, '" & archivetext & "', 0, '2026-01-01', 0, 0, 0, 0)")
    End Sub

    Public Shared Function Row(ByVal name As String) As DataRow
        ' Rows(0) throws when no job has that name. Tests read the row after a run to see what the
        ' utility saved.
        Return SqlServer.Execute("AMDBv3", "SELECT * FROM JOBS_SCHEDULED WHERE Job_Name = '" & name & "'").Rows(0)
    End Function

    Public Shared Sub Write(ByVal path As String, ByVal text As String)
        ' Creating the parent folder first lets a test write a nested archive or live file in one
        ' call.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        IO.File.WriteAllText(path, text)
    End Sub
End Class
