<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Service1
    Inherits System.ServiceProcess.ServiceBase

    'Service overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' The main entry point for the process
    <MTAThread()> _
    <System.Diagnostics.DebuggerNonUserCode()> _
    Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ServicesToRun = New System.ServiceProcess.ServiceBase() {New Service1}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AmdBv3DataSet = New AMReportService.AMDBv3DataSet()
        Me.ExclusionsTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.EXCLUSIONSTableAdapter()
        Me.ExtensionsTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.EXTENSIONSTableAdapter()
        Me.JobextinstTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.JOBEXTINSTTableAdapter()
        Me.JobS_RUNNINGTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.JOBS_RUNNINGTableAdapter()
        Me.JobS_SCHEDULEDTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.JOBS_SCHEDULEDTableAdapter()
        Me.SettingsTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.SETTINGSTableAdapter()
        Me.TaskS_POSTJOBTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.TASKS_POSTJOBTableAdapter()
        Me.TaskS_PREJOBTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.TASKS_PREJOBTableAdapter()
        Me.AmdBv3ReportingDataSet = New AMReportService.AMDBv3ReportingDataSet()
        Me._ACTIONSTableAdapter = New AMReportService.AMDBv3ReportingDataSetTableAdapters._ACTIONSTableAdapter()
        Me._ACTIONTYPESTableAdapter = New AMReportService.AMDBv3ReportingDataSetTableAdapters._ACTIONTYPESTableAdapter()
        Me._FILESTableAdapter = New AMReportService.AMDBv3ReportingDataSetTableAdapters._FILESTableAdapter()
        Me._JOBSTableAdapter = New AMReportService.AMDBv3ReportingDataSetTableAdapters._JOBSTableAdapter()
        Me.Timer1 = New System.Timers.Timer()
        Me.Timer2 = New System.Timers.Timer()
        CType(Me.AmdBv3DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmdBv3ReportingDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'AmdBv3DataSet
        '
        Me.AmdBv3DataSet.DataSetName = "AMDBv3DataSet"
        Me.AmdBv3DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ExclusionsTableAdapter
        '
        Me.ExclusionsTableAdapter.ClearBeforeFill = True
        '
        'ExtensionsTableAdapter
        '
        Me.ExtensionsTableAdapter.ClearBeforeFill = True
        '
        'JobextinstTableAdapter
        '
        Me.JobextinstTableAdapter.ClearBeforeFill = True
        '
        'JobS_RUNNINGTableAdapter
        '
        Me.JobS_RUNNINGTableAdapter.ClearBeforeFill = True
        '
        'JobS_SCHEDULEDTableAdapter
        '
        Me.JobS_SCHEDULEDTableAdapter.ClearBeforeFill = True
        '
        'SettingsTableAdapter
        '
        Me.SettingsTableAdapter.ClearBeforeFill = True
        '
        'TaskS_POSTJOBTableAdapter
        '
        Me.TaskS_POSTJOBTableAdapter.ClearBeforeFill = True
        '
        'TaskS_PREJOBTableAdapter
        '
        Me.TaskS_PREJOBTableAdapter.ClearBeforeFill = True
        '
        'AmdBv3ReportingDataSet
        '
        Me.AmdBv3ReportingDataSet.DataSetName = "AMDBv3ReportingDataSet"
        Me.AmdBv3ReportingDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '_ACTIONSTableAdapter
        '
        Me._ACTIONSTableAdapter.ClearBeforeFill = True
        '
        '_ACTIONTYPESTableAdapter
        '
        Me._ACTIONTYPESTableAdapter.ClearBeforeFill = True
        '
        '_FILESTableAdapter
        '
        Me._FILESTableAdapter.ClearBeforeFill = True
        '
        '_JOBSTableAdapter
        '
        Me._JOBSTableAdapter.ClearBeforeFill = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 120000.0R
        '
        'Timer2
        '
        Me.Timer2.Interval = 3600000.0R
        '
        'Service1
        '
        Me.ServiceName = "Service1"
        CType(Me.AmdBv3DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmdBv3ReportingDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents AmdBv3DataSet As AMReportService.AMDBv3DataSet
    Friend WithEvents ExclusionsTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.EXCLUSIONSTableAdapter
    Friend WithEvents ExtensionsTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.EXTENSIONSTableAdapter
    Friend WithEvents JobextinstTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.JOBEXTINSTTableAdapter
    Friend WithEvents JobS_RUNNINGTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.JOBS_RUNNINGTableAdapter
    Friend WithEvents JobS_SCHEDULEDTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.JOBS_SCHEDULEDTableAdapter
    Friend WithEvents SettingsTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.SETTINGSTableAdapter
    Friend WithEvents TaskS_POSTJOBTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.TASKS_POSTJOBTableAdapter
    Friend WithEvents TaskS_PREJOBTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.TASKS_PREJOBTableAdapter
    Friend WithEvents AmdBv3ReportingDataSet As AMReportService.AMDBv3ReportingDataSet
    Friend WithEvents _ACTIONSTableAdapter As AMReportService.AMDBv3ReportingDataSetTableAdapters._ACTIONSTableAdapter
    Friend WithEvents _ACTIONTYPESTableAdapter As AMReportService.AMDBv3ReportingDataSetTableAdapters._ACTIONTYPESTableAdapter
    Friend WithEvents _FILESTableAdapter As AMReportService.AMDBv3ReportingDataSetTableAdapters._FILESTableAdapter
    Friend WithEvents _JOBSTableAdapter As AMReportService.AMDBv3ReportingDataSetTableAdapters._JOBSTableAdapter
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents Timer2 As System.Timers.Timer

End Class
