Namespace AMDBv3DataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class JOBS_SCHEDULEDTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "JOBS_SCHEDULED"
            tableMapping.ColumnMappings.Add("Job_Name", "Job_Name")
            tableMapping.ColumnMappings.Add("Job_Sources", "Job_Sources")
            tableMapping.ColumnMappings.Add("Job_Destinations", "Job_Destinations")
            tableMapping.ColumnMappings.Add("Job_ArchiveLocation", "Job_ArchiveLocation")
            tableMapping.ColumnMappings.Add("Control_ArchiveDays", "Control_ArchiveDays")
            tableMapping.ColumnMappings.Add("Control_ArchiveMonths", "Control_ArchiveMonths")
            tableMapping.ColumnMappings.Add("Control_ArchiveYears", "Control_ArchiveYears")
            tableMapping.ColumnMappings.Add("Control_UseModified", "Control_UseModified")
            tableMapping.ColumnMappings.Add("Control_MigrateType", "Control_MigrateType")
            tableMapping.ColumnMappings.Add("Control_DeleteEmpty", "Control_DeleteEmpty")
            tableMapping.ColumnMappings.Add("Control_Utilization", "Control_Utilization")
            tableMapping.ColumnMappings.Add("Control_Archivetext", "Control_Archivetext")
            tableMapping.ColumnMappings.Add("Control_Schedule_Type", "Control_Schedule_Type")
            tableMapping.ColumnMappings.Add("Control_Schedule_Time", "Control_Schedule_Time")
            tableMapping.ColumnMappings.Add("Control_Schedule_Weekly_Days", "Control_Schedule_Weekly_Days")
            tableMapping.ColumnMappings.Add("Control_Schedule_Once_Date", "Control_Schedule_Once_Date")
            tableMapping.ColumnMappings.Add("Control_Schedule_Monthly_DayInst", "Control_Schedule_Monthly_DayInst")
            tableMapping.ColumnMappings.Add("Control_Schedule_Monthly_Day", "Control_Schedule_Monthly_Day")
            tableMapping.ColumnMappings.Add("Control_RunNow", "Control_RunNow")
            tableMapping.ColumnMappings.Add("Control_Notify_Addresses", "Control_Notify_Addresses")
            tableMapping.ColumnMappings.Add("Control_Job_Type", "Control_Job_Type")
            tableMapping.ColumnMappings.Add("Control_TestRun", "Control_TestRun")
            tableMapping.ColumnMappings.Add("Control_ArchiveNoExten", "Control_ArchiveNoExten")
            tableMapping.ColumnMappings.Add("Stats_LastRunResult", "Stats_LastRunResult")
            tableMapping.ColumnMappings.Add("Control_ArchiveAllFiles", "Control_ArchiveAllFiles")
            tableMapping.ColumnMappings.Add("Control_MaxSize", "Control_MaxSize")
            tableMapping.ColumnMappings.Add("Control_MinSize", "Control_MinSize")
            tableMapping.ColumnMappings.Add("Control_Exclusions", "Control_Exclusions")
            tableMapping.ColumnMappings.Add("Control_BESecurity", "Control_BESecurity")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[JOBS_SCHEDULED] SET [Job_Destinations] = @Job_Destinations, [Job_Ar"& _ 
                "chiveLocation] = @Job_ArchiveLocation WHERE ([Job_Name] = @Original_Job_Name)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Job_Destinations", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Job_Destinations", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Job_ArchiveLocation", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Job_ArchiveLocation", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Job_Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Job_Name", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.MigrateUtility.My.MySettings.Default.AMDBv3ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT "& _ 
                "Job_Name, Job_Sources, Job_Destinations, Job_ArchiveLocation, "& _ 
                "Control_ArchiveDays, Control_ArchiveMonths, Control_ArchiveYears, Control_UseModified, "& _ 
                "Control_MigrateType, Control_DeleteEmpty, Control_Utilization, Control_Archivetext, "& _ 
                "Control_Schedule_Type, Control_Schedule_Time, Control_Schedule_Weekly_Days, Control_Schedule_Once_Date, "& _ 
                "Control_Schedule_Monthly_DayInst, Control_Schedule_Monthly_Day, Control_RunNow, Control_Notify_Addresses, "& _ 
                "Control_Job_Type, Control_TestRun, Control_ArchiveNoExten, Stats_LastRunResult, "& _ 
                "Control_ArchiveAllFiles, Control_MaxSize, Control_MinSize, Control_Exclusions, "& _ 
                "Control_BESecurity FROM dbo.JOBS_SCHEDULED"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As AMDBv3DataSet.JOBS_SCHEDULEDDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataTable As AMDBv3DataSet.JOBS_SCHEDULEDDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
End Namespace
