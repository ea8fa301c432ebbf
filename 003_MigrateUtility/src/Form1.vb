''' <summary>
''' At startup, fills JOBS_SCHEDULED and lists every job name in the combo box, selecting the first
''' one when there is any. The return button looks the chosen name up again, copies that row's
''' folders, archive location, migrate type and archive text into a new MigrateClass along with the
''' new root typed by the user, and starts its startjob on a background thread. A timer then copies
''' the object's status and currentitem into two labels on the UI thread, and the button stays
''' disabled while the job is started.
''' </summary>
Public Class Form1
    Public migrateobj As MigrateClass

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        JOBS_SCHEDULEDTableAdapter.Fill(AMDBv3DataSet.JOBS_SCHEDULED)
        For Each row As AMDBv3DataSet.JOBS_SCHEDULEDRow In AMDBv3DataSet.JOBS_SCHEDULED
            cmb_job.Items.Add(row.Job_Name)
        Next
        If cmb_job.Items.Count > 0 Then cmb_job.SelectedIndex = 0
    End Sub

    ''' <summary>Fills MigrateClass from the chosen job's row and runs it on a background thread.</summary>
    Private Sub btn_return_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_return.Click
        Dim row As AMDBv3DataSet.JOBS_SCHEDULEDRow = AMDBv3DataSet.JOBS_SCHEDULED.FindByJob_Name(cmb_job.Text)
        ' Or evaluates both sides. A job name that matches no row, or an empty new root, makes the
        ' click do nothing without any message.
        If row Is Nothing Or txt_newroot.Text = "" Then Exit Sub
        migrateobj = New MigrateClass
        migrateobj.openedby = Me
        migrateobj.jobname = row.Job_Name
        ' Destinations and sources are ';'-separated lists. An empty field gives a one-element
        ' array holding an empty string, not an empty array.
        migrateobj.archivefolders = row("Job_Destinations").ToString.Split(";"c)
        migrateobj.livefolders = row("Job_Sources").ToString.Split(";"c)
        migrateobj.oldarchiveroot = row("Job_ArchiveLocation").ToString
        migrateobj.newarchiveroot = txt_newroot.Text
        migrateobj.migratetype = row.Control_MigrateType
        migrateobj.archivetext = row("Control_Archivetext").ToString
        btn_return.Enabled = False
        Dim migratethread As New Threading.Thread(AddressOf migrateobj.startjob)
        migratethread.IsBackground = True
        migratethread.Start()
        ' The timer starts only after migrateobj is set, because Tick reads it and would throw on
        ' Nothing.
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lbl_status.Text = migrateobj.status
        lbl_item.Text = migrateobj.currentitem
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
