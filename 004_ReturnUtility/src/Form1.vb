''' <summary>
''' Lists the scheduled job names at startup, and on Start copies the chosen job's folders, migrate
''' type and archive text, together with the filter text, into a new ReturnClass. It then runs that
''' object's startjob on a background thread. A timer mirrors the object's status and currentitem
''' into labels on the UI thread.
''' </summary>
Public Class Form1
    Public returnobj As ReturnClass

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        JOBS_SCHEDULEDTableAdapter.Fill(AMDBv3DataSet.JOBS_SCHEDULED)
        For Each row As AMDBv3DataSet.JOBS_SCHEDULEDRow In AMDBv3DataSet.JOBS_SCHEDULED
            cmb_job.Items.Add(row.Job_Name)
        Next
        If cmb_job.Items.Count > 0 Then cmb_job.SelectedIndex = 0
    End Sub

    ''' <summary>Fills ReturnClass from the chosen job's row and the filter, and runs it on a background thread.</summary>
    Private Sub btn_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start.Click
        Dim row As AMDBv3DataSet.JOBS_SCHEDULEDRow = AMDBv3DataSet.JOBS_SCHEDULED.FindByJob_Name(cmb_job.Text)
        ' Unlike the migrate form, this needs only a known job. An empty filter text is passed on
        ' as an empty string.
        If row Is Nothing Then Exit Sub
        returnobj = New ReturnClass
        returnobj.openedby = Me
        returnobj.jobname = row.Job_Name
        ' A field with no ';' gives a one-element array, and an empty field gives a single empty
        ' string.
        returnobj.archivefolders = row("Job_Destinations").ToString.Split(";"c)
        returnobj.livefolders = row("Job_Sources").ToString.Split(";"c)
        returnobj.migratetype = row.Control_MigrateType
        returnobj.archivetext = row("Control_Archivetext").ToString
        returnobj.filterfolder = txt_filter.Text
        btn_start.Enabled = False
        Dim returnthread As New Threading.Thread(AddressOf returnobj.startjob)
        returnthread.IsBackground = True
        returnthread.Start()
        ' The timer is started only once returnobj exists, because Tick dereferences it.
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lbl_status.Text = returnobj.status
        lbl_item.Text = returnobj.currentitem
    End Sub
End Class
