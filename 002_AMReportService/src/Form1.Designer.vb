<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button
        Me.AMDBv3ReportingDataSet = New AMReportService.AMDBv3ReportingDataSet
        Me._ACTIONSTableAdapter = New AMReportService.AMDBv3ReportingDataSetTableAdapters._ACTIONSTableAdapter
        Me._ACTIONTYPESTableAdapter = New AMReportService.AMDBv3ReportingDataSetTableAdapters._ACTIONTYPESTableAdapter
        Me._FILESTableAdapter = New AMReportService.AMDBv3ReportingDataSetTableAdapters._FILESTableAdapter
        Me._JOBSTableAdapter = New AMReportService.AMDBv3ReportingDataSetTableAdapters._JOBSTableAdapter
        Me.AMDBv3DataSet = New AMReportService.AMDBv3DataSet
        Me.EXCLUSIONSTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.EXCLUSIONSTableAdapter
        Me.EXTENSIONSTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.EXTENSIONSTableAdapter
        Me.JOBEXTINSTTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.JOBEXTINSTTableAdapter
        Me.JOBS_RUNNINGTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.JOBS_RUNNINGTableAdapter
        Me.JOBS_SCHEDULEDTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.JOBS_SCHEDULEDTableAdapter
        Me.SETTINGSTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.SETTINGSTableAdapter
        Me.TASKS_POSTJOBTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.TASKS_POSTJOBTableAdapter
        Me.TASKS_PREJOBTableAdapter = New AMReportService.AMDBv3DataSetTableAdapters.TASKS_PREJOBTableAdapter
        CType(Me.AMDBv3ReportingDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AMDBv3DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(22, 75)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'AMDBv3ReportingDataSet
        '
        Me.AMDBv3ReportingDataSet.DataSetName = "AMDBv3ReportingDataSet"
        Me.AMDBv3ReportingDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'AMDBv3DataSet
        '
        Me.AMDBv3DataSet.DataSetName = "AMDBv3DataSet"
        Me.AMDBv3DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EXCLUSIONSTableAdapter
        '
        Me.EXCLUSIONSTableAdapter.ClearBeforeFill = True
        '
        'EXTENSIONSTableAdapter
        '
        Me.EXTENSIONSTableAdapter.ClearBeforeFill = True
        '
        'JOBEXTINSTTableAdapter
        '
        Me.JOBEXTINSTTableAdapter.ClearBeforeFill = True
        '
        'JOBS_RUNNINGTableAdapter
        '
        Me.JOBS_RUNNINGTableAdapter.ClearBeforeFill = True
        '
        'JOBS_SCHEDULEDTableAdapter
        '
        Me.JOBS_SCHEDULEDTableAdapter.ClearBeforeFill = True
        '
        'SETTINGSTableAdapter
        '
        Me.SETTINGSTableAdapter.ClearBeforeFill = True
        '
        'TASKS_POSTJOBTableAdapter
        '
        Me.TASKS_POSTJOBTableAdapter.ClearBeforeFill = True
        '
        'TASKS_PREJOBTableAdapter
        '
        Me.TASKS_PREJOBTableAdapter.ClearBeforeFill = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(566, 524)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.AMDBv3ReportingDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AMDBv3DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents AMDBv3ReportingDataSet As AMReportService.AMDBv3ReportingDataSet
    Friend WithEvents _ACTIONSTableAdapter As AMReportService.AMDBv3ReportingDataSetTableAdapters._ACTIONSTableAdapter
    Friend WithEvents _ACTIONTYPESTableAdapter As AMReportService.AMDBv3ReportingDataSetTableAdapters._ACTIONTYPESTableAdapter
    Friend WithEvents _FILESTableAdapter As AMReportService.AMDBv3ReportingDataSetTableAdapters._FILESTableAdapter
    Friend WithEvents _JOBSTableAdapter As AMReportService.AMDBv3ReportingDataSetTableAdapters._JOBSTableAdapter
    Friend WithEvents AMDBv3DataSet As AMReportService.AMDBv3DataSet
    Friend WithEvents EXCLUSIONSTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.EXCLUSIONSTableAdapter
    Friend WithEvents EXTENSIONSTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.EXTENSIONSTableAdapter
    Friend WithEvents JOBEXTINSTTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.JOBEXTINSTTableAdapter
    Friend WithEvents JOBS_RUNNINGTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.JOBS_RUNNINGTableAdapter
    Friend WithEvents JOBS_SCHEDULEDTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.JOBS_SCHEDULEDTableAdapter
    Friend WithEvents SETTINGSTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.SETTINGSTableAdapter
    Friend WithEvents TASKS_POSTJOBTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.TASKS_POSTJOBTableAdapter
    Friend WithEvents TASKS_PREJOBTableAdapter As AMReportService.AMDBv3DataSetTableAdapters.TASKS_PREJOBTableAdapter

End Class
