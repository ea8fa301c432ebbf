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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.AMDBv3DataSet = New MigrateUtility.AMDBv3DataSet()
        Me.JOBS_SCHEDULEDTableAdapter = New MigrateUtility.AMDBv3DataSetTableAdapters.JOBS_SCHEDULEDTableAdapter()
        Me.cmb_job = New System.Windows.Forms.ComboBox()
        Me.txt_newroot = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.lbl_item = New System.Windows.Forms.Label()
        Me.btn_return = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.AMDBv3DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.AMDBv3DataSet.DataSetName = "AMDBv3DataSet"
        Me.JOBS_SCHEDULEDTableAdapter.ClearBeforeFill = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "Job:"
        Me.cmb_job.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_job.Location = New System.Drawing.Point(128, 12)
        Me.cmb_job.Size = New System.Drawing.Size(300, 21)
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "New archive root:"
        Me.txt_newroot.Location = New System.Drawing.Point(128, 42)
        Me.txt_newroot.Size = New System.Drawing.Size(300, 20)
        Me.lbl_status.Location = New System.Drawing.Point(12, 75)
        Me.lbl_status.Size = New System.Drawing.Size(416, 20)
        Me.lbl_status.Text = "Idle"
        Me.lbl_item.Location = New System.Drawing.Point(12, 98)
        Me.lbl_item.Size = New System.Drawing.Size(416, 20)
        Me.btn_return.Location = New System.Drawing.Point(272, 128)
        Me.btn_return.Size = New System.Drawing.Size(75, 23)
        Me.btn_return.Text = "Migrate"
        Me.btn_close.Location = New System.Drawing.Point(353, 128)
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.Text = "Close"
        Me.Timer1.Interval = 250
        Me.ClientSize = New System.Drawing.Size(440, 163)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.cmb_job, Me.Label2, Me.txt_newroot, Me.lbl_status, Me.lbl_item, Me.btn_return, Me.btn_close})
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Migrate Utility"
        CType(Me.AMDBv3DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents AMDBv3DataSet As MigrateUtility.AMDBv3DataSet
    Friend WithEvents JOBS_SCHEDULEDTableAdapter As MigrateUtility.AMDBv3DataSetTableAdapters.JOBS_SCHEDULEDTableAdapter
    Friend WithEvents cmb_job As System.Windows.Forms.ComboBox
    Friend WithEvents txt_newroot As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents lbl_item As System.Windows.Forms.Label
    Friend WithEvents btn_return As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
