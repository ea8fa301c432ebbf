''' <summary>
''' Sets up a culture-dependent resource set on load, then runs the database install on a background
''' thread and polls it with a timer. Before the thread starts, the form copies its install location
''' and two connection strings into the shared dbInstall object. The worker publishes status,
''' Progress and running as plain fields. Each timer tick copies the first two into the label and
''' progress bar, and closes the form once running turns false.
''' </summary>
Public Class Form1
    Public installobj As New dbInstall
    Public closeme As Boolean = False
    ''' <summary>
    ''' Read from the registry when the form is constructed; if the INSTLOC value is absent, the
    ''' given default path is used.
    ''' </summary>
    Public instloc As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\LansaVik\AMV3", "INSTLOC", "C:\Program Files\Archiver.FS")
    Public dbconstring As String = "Data Source=.\SQLEXPRESS;Database=Master;Integrated Security=True;User Instance=False"
    Public reportdbconstring As String = "Data Source=.\SQLEXPRESS;Database=Master;Integrated Security=True;User Instance=False"

    Dim resmgr As Resources.ResourceManager

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The culture name, such as "zh-TW", picks the resource set: Traditional Chinese cultures
        ' map to zh-Hant, Simplified ones to zh-Hans, and every other culture to en-GB.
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
        Do_Install()

    End Sub

    Private Sub Do_Install()
        installobj.instloc = instloc
        installobj.DBCONSTRING = dbconstring
        installobj.REPORTDBCONSTRING = reportdbconstring
        Dim installthread As New Threading.Thread(AddressOf installobj.startinstall)
        ' As a background thread, the worker does not keep the process alive once the form closes.
        installthread.IsBackground = True
        installthread.Start()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lbl_status.Text = installobj.status
        ' The worker sets Progress between 1 and 11, so the bar's range must cover that span or
        ' this assignment throws.
        ProgressBar1.Value = installobj.Progress
        ' The worker clears running after its final 5-second pause, or earlier when the first
        ' connection probe fails.
        If Not installobj.running Then
            Me.Close()
        End If
    End Sub
End Class
