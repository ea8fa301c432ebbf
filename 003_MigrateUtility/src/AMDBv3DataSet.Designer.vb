Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("AMDBv3DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class AMDBv3DataSet
    Inherits Global.System.Data.DataSet
    
    Private tableJOBS_RUNNING As JOBS_RUNNINGDataTable
    
    Private tableJOBS_SCHEDULED As JOBS_SCHEDULEDDataTable
    
    Private tableSETTINGS As SETTINGSDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("JOBS_RUNNING")) Is Nothing) Then
                MyBase.Tables.Add(New JOBS_RUNNINGDataTable(ds.Tables("JOBS_RUNNING")))
            End If
            If (Not (ds.Tables("JOBS_SCHEDULED")) Is Nothing) Then
                MyBase.Tables.Add(New JOBS_SCHEDULEDDataTable(ds.Tables("JOBS_SCHEDULED")))
            End If
            If (Not (ds.Tables("SETTINGS")) Is Nothing) Then
                MyBase.Tables.Add(New SETTINGSDataTable(ds.Tables("SETTINGS")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property JOBS_RUNNING() As JOBS_RUNNINGDataTable
        Get
            Return Me.tableJOBS_RUNNING
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property JOBS_SCHEDULED() As JOBS_SCHEDULEDDataTable
        Get
            Return Me.tableJOBS_SCHEDULED
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SETTINGS() As SETTINGSDataTable
        Get
            Return Me.tableSETTINGS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As AMDBv3DataSet = CType(MyBase.Clone,AMDBv3DataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("JOBS_RUNNING")) Is Nothing) Then
                MyBase.Tables.Add(New JOBS_RUNNINGDataTable(ds.Tables("JOBS_RUNNING")))
            End If
            If (Not (ds.Tables("JOBS_SCHEDULED")) Is Nothing) Then
                MyBase.Tables.Add(New JOBS_SCHEDULEDDataTable(ds.Tables("JOBS_SCHEDULED")))
            End If
            If (Not (ds.Tables("SETTINGS")) Is Nothing) Then
                MyBase.Tables.Add(New SETTINGSDataTable(ds.Tables("SETTINGS")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableJOBS_RUNNING = CType(MyBase.Tables("JOBS_RUNNING"),JOBS_RUNNINGDataTable)
        If (initTable = true) Then
            If (Not (Me.tableJOBS_RUNNING) Is Nothing) Then
                Me.tableJOBS_RUNNING.InitVars
            End If
        End If
        Me.tableJOBS_SCHEDULED = CType(MyBase.Tables("JOBS_SCHEDULED"),JOBS_SCHEDULEDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableJOBS_SCHEDULED) Is Nothing) Then
                Me.tableJOBS_SCHEDULED.InitVars
            End If
        End If
        Me.tableSETTINGS = CType(MyBase.Tables("SETTINGS"),SETTINGSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSETTINGS) Is Nothing) Then
                Me.tableSETTINGS.InitVars
            End If
        End If
        Me.tableJOBEXTINST = CType(MyBase.Tables("JOBEXTINST"),JOBEXTINSTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableJOBEXTINST) Is Nothing) Then
                Me.tableJOBEXTINST.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "AMDBv3DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/AMDBv3DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableJOBS_RUNNING = New JOBS_RUNNINGDataTable()
        MyBase.Tables.Add(Me.tableJOBS_RUNNING)
        Me.tableJOBS_SCHEDULED = New JOBS_SCHEDULEDDataTable()
        MyBase.Tables.Add(Me.tableJOBS_SCHEDULED)
        Me.tableSETTINGS = New SETTINGSDataTable()
        MyBase.Tables.Add(Me.tableSETTINGS)
        Me.tableJOBEXTINST = New JOBEXTINSTDataTable()
        MyBase.Tables.Add(Me.tableJOBEXTINST)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeJOBS_RUNNING() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeJOBS_SCHEDULED() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSETTINGS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As AMDBv3DataSet = New AMDBv3DataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub JOBS_RUNNINGRowChangeEventHandler(ByVal sender As Object, ByVal e As JOBS_RUNNINGRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub JOBS_SCHEDULEDRowChangeEventHandler(ByVal sender As Object, ByVal e As JOBS_SCHEDULEDRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub SETTINGSRowChangeEventHandler(ByVal sender As Object, ByVal e As SETTINGSRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class JOBS_RUNNINGDataTable
        Inherits Global.System.Data.TypedTableBase(Of JOBS_RUNNINGRow)
        
        Private columnJob_Name As Global.System.Data.DataColumn
        
        Private columnControl_ArchiveDate As Global.System.Data.DataColumn
        
        Private columnControl_ShouldRun As Global.System.Data.DataColumn
        
        Private columnControl_IsRunning As Global.System.Data.DataColumn
        
        Private columnStats_Status As Global.System.Data.DataColumn
        
        Private columnStats_CurrentItem As Global.System.Data.DataColumn
        
        Private columnStats_FileCountChecked As Global.System.Data.DataColumn
        
        Private columnStats_FileCountMigrated As Global.System.Data.DataColumn
        
        Private columnStats_FileSizeChecked As Global.System.Data.DataColumn
        
        Private columnStats_FileSizeMigrated As Global.System.Data.DataColumn
        
        Private columnStats_ErrorCount As Global.System.Data.DataColumn
        
        Private columnStats_StartTime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "JOBS_RUNNING"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Job_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJob_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_ArchiveDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_ArchiveDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_ShouldRunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_ShouldRun
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_IsRunningColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_IsRunning
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Stats_StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStats_Status
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Stats_CurrentItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStats_CurrentItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Stats_FileCountCheckedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStats_FileCountChecked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Stats_FileCountMigratedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStats_FileCountMigrated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Stats_FileSizeCheckedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStats_FileSizeChecked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Stats_FileSizeMigratedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStats_FileSizeMigrated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Stats_ErrorCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStats_ErrorCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Stats_StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStats_StartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As JOBS_RUNNINGRow
            Get
                Return CType(Me.Rows(index),JOBS_RUNNINGRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOBS_RUNNINGRowChanging As JOBS_RUNNINGRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOBS_RUNNINGRowChanged As JOBS_RUNNINGRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOBS_RUNNINGRowDeleting As JOBS_RUNNINGRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOBS_RUNNINGRowDeleted As JOBS_RUNNINGRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddJOBS_RUNNINGRow(ByVal row As JOBS_RUNNINGRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddJOBS_RUNNINGRow(ByVal Job_Name As String, ByVal Control_ArchiveDate As Date, ByVal Control_ShouldRun As Boolean, ByVal Control_IsRunning As Boolean, ByVal Stats_Status As String, ByVal Stats_CurrentItem As String, ByVal Stats_FileCountChecked As Long, ByVal Stats_FileCountMigrated As Long, ByVal Stats_FileSizeChecked As Long, ByVal Stats_FileSizeMigrated As Long, ByVal Stats_ErrorCount As Long, ByVal Stats_StartTime As Date) As JOBS_RUNNINGRow
            Dim rowJOBS_RUNNINGRow As JOBS_RUNNINGRow = CType(Me.NewRow,JOBS_RUNNINGRow)
            Dim columnValuesArray() As Object = New Object() {Job_Name, Control_ArchiveDate, Control_ShouldRun, Control_IsRunning, Stats_Status, Stats_CurrentItem, Stats_FileCountChecked, Stats_FileCountMigrated, Stats_FileSizeChecked, Stats_FileSizeMigrated, Stats_ErrorCount, Stats_StartTime}
            rowJOBS_RUNNINGRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowJOBS_RUNNINGRow)
            Return rowJOBS_RUNNINGRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJob_Name(ByVal Job_Name As String) As JOBS_RUNNINGRow
            Return CType(Me.Rows.Find(New Object() {Job_Name}),JOBS_RUNNINGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As JOBS_RUNNINGDataTable = CType(MyBase.Clone,JOBS_RUNNINGDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New JOBS_RUNNINGDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJob_Name = MyBase.Columns("Job_Name")
            Me.columnControl_ArchiveDate = MyBase.Columns("Control_ArchiveDate")
            Me.columnControl_ShouldRun = MyBase.Columns("Control_ShouldRun")
            Me.columnControl_IsRunning = MyBase.Columns("Control_IsRunning")
            Me.columnStats_Status = MyBase.Columns("Stats_Status")
            Me.columnStats_CurrentItem = MyBase.Columns("Stats_CurrentItem")
            Me.columnStats_FileCountChecked = MyBase.Columns("Stats_FileCountChecked")
            Me.columnStats_FileCountMigrated = MyBase.Columns("Stats_FileCountMigrated")
            Me.columnStats_FileSizeChecked = MyBase.Columns("Stats_FileSizeChecked")
            Me.columnStats_FileSizeMigrated = MyBase.Columns("Stats_FileSizeMigrated")
            Me.columnStats_ErrorCount = MyBase.Columns("Stats_ErrorCount")
            Me.columnStats_StartTime = MyBase.Columns("Stats_StartTime")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnJob_Name = New Global.System.Data.DataColumn("Job_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJob_Name)
            Me.columnControl_ArchiveDate = New Global.System.Data.DataColumn("Control_ArchiveDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_ArchiveDate)
            Me.columnControl_ShouldRun = New Global.System.Data.DataColumn("Control_ShouldRun", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_ShouldRun)
            Me.columnControl_IsRunning = New Global.System.Data.DataColumn("Control_IsRunning", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_IsRunning)
            Me.columnStats_Status = New Global.System.Data.DataColumn("Stats_Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStats_Status)
            Me.columnStats_CurrentItem = New Global.System.Data.DataColumn("Stats_CurrentItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStats_CurrentItem)
            Me.columnStats_FileCountChecked = New Global.System.Data.DataColumn("Stats_FileCountChecked", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStats_FileCountChecked)
            Me.columnStats_FileCountMigrated = New Global.System.Data.DataColumn("Stats_FileCountMigrated", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStats_FileCountMigrated)
            Me.columnStats_FileSizeChecked = New Global.System.Data.DataColumn("Stats_FileSizeChecked", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStats_FileSizeChecked)
            Me.columnStats_FileSizeMigrated = New Global.System.Data.DataColumn("Stats_FileSizeMigrated", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStats_FileSizeMigrated)
            Me.columnStats_ErrorCount = New Global.System.Data.DataColumn("Stats_ErrorCount", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStats_ErrorCount)
            Me.columnStats_StartTime = New Global.System.Data.DataColumn("Stats_StartTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStats_StartTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJob_Name}, true))
            Me.columnJob_Name.AllowDBNull = false
            Me.columnJob_Name.Unique = true
            Me.columnJob_Name.MaxLength = 50
            Me.columnStats_Status.MaxLength = 2147483647
            Me.columnStats_CurrentItem.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewJOBS_RUNNINGRow() As JOBS_RUNNINGRow
            Return CType(Me.NewRow,JOBS_RUNNINGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New JOBS_RUNNINGRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(JOBS_RUNNINGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.JOBS_RUNNINGRowChangedEvent) Is Nothing) Then
                RaiseEvent JOBS_RUNNINGRowChanged(Me, New JOBS_RUNNINGRowChangeEvent(CType(e.Row,JOBS_RUNNINGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.JOBS_RUNNINGRowChangingEvent) Is Nothing) Then
                RaiseEvent JOBS_RUNNINGRowChanging(Me, New JOBS_RUNNINGRowChangeEvent(CType(e.Row,JOBS_RUNNINGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.JOBS_RUNNINGRowDeletedEvent) Is Nothing) Then
                RaiseEvent JOBS_RUNNINGRowDeleted(Me, New JOBS_RUNNINGRowChangeEvent(CType(e.Row,JOBS_RUNNINGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.JOBS_RUNNINGRowDeletingEvent) Is Nothing) Then
                RaiseEvent JOBS_RUNNINGRowDeleting(Me, New JOBS_RUNNINGRowChangeEvent(CType(e.Row,JOBS_RUNNINGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveJOBS_RUNNINGRow(ByVal row As JOBS_RUNNINGRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AMDBv3DataSet = New AMDBv3DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "JOBS_RUNNINGDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class JOBS_SCHEDULEDDataTable
        Inherits Global.System.Data.TypedTableBase(Of JOBS_SCHEDULEDRow)
        
        Private columnJob_Name As Global.System.Data.DataColumn
        
        Private columnJob_Sources As Global.System.Data.DataColumn
        
        Private columnJob_Destinations As Global.System.Data.DataColumn
        
        Private columnJob_ArchiveLocation As Global.System.Data.DataColumn
        
        Private columnControl_ArchiveDays As Global.System.Data.DataColumn
        
        Private columnControl_ArchiveMonths As Global.System.Data.DataColumn
        
        Private columnControl_ArchiveYears As Global.System.Data.DataColumn
        
        Private columnControl_UseModified As Global.System.Data.DataColumn
        
        Private columnControl_MigrateType As Global.System.Data.DataColumn
        
        Private columnControl_DeleteEmpty As Global.System.Data.DataColumn
        
        Private columnControl_Utilization As Global.System.Data.DataColumn
        
        Private columnControl_Archivetext As Global.System.Data.DataColumn
        
        Private columnControl_Schedule_Type As Global.System.Data.DataColumn
        
        Private columnControl_Schedule_Time As Global.System.Data.DataColumn
        
        Private columnControl_Schedule_Weekly_Days As Global.System.Data.DataColumn
        
        Private columnControl_Schedule_Once_Date As Global.System.Data.DataColumn
        
        Private columnControl_Schedule_Monthly_DayInst As Global.System.Data.DataColumn
        
        Private columnControl_Schedule_Monthly_Day As Global.System.Data.DataColumn
        
        Private columnControl_RunNow As Global.System.Data.DataColumn
        
        Private columnControl_Notify_Addresses As Global.System.Data.DataColumn
        
        Private columnControl_Job_Type As Global.System.Data.DataColumn
        
        Private columnControl_TestRun As Global.System.Data.DataColumn
        
        Private columnControl_ArchiveNoExten As Global.System.Data.DataColumn
        
        Private columnStats_LastRunResult As Global.System.Data.DataColumn
        
        Private columnControl_ArchiveAllFiles As Global.System.Data.DataColumn
        
        Private columnControl_MaxSize As Global.System.Data.DataColumn
        
        Private columnControl_MinSize As Global.System.Data.DataColumn
        
        Private columnControl_Exclusions As Global.System.Data.DataColumn
        
        Private columnControl_BESecurity As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "JOBS_SCHEDULED"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Job_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJob_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Job_SourcesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJob_Sources
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Job_DestinationsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJob_Destinations
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Job_ArchiveLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJob_ArchiveLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_ArchiveDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_ArchiveDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_ArchiveMonthsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_ArchiveMonths
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_ArchiveYearsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_ArchiveYears
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_UseModifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_UseModified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_MigrateTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_MigrateType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_DeleteEmptyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_DeleteEmpty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_UtilizationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Utilization
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_ArchivetextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Archivetext
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_Schedule_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Schedule_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_Schedule_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Schedule_Time
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_Schedule_Weekly_DaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Schedule_Weekly_Days
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_Schedule_Once_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Schedule_Once_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_Schedule_Monthly_DayInstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Schedule_Monthly_DayInst
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_Schedule_Monthly_DayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Schedule_Monthly_Day
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_RunNowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_RunNow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_Notify_AddressesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Notify_Addresses
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_Job_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Job_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_TestRunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_TestRun
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_ArchiveNoExtenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_ArchiveNoExten
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Stats_LastRunResultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStats_LastRunResult
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_ArchiveAllFilesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_ArchiveAllFiles
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_MaxSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_MaxSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_MinSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_MinSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_ExclusionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_Exclusions
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Control_BESecurityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl_BESecurity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As JOBS_SCHEDULEDRow
            Get
                Return CType(Me.Rows(index),JOBS_SCHEDULEDRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOBS_SCHEDULEDRowChanging As JOBS_SCHEDULEDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOBS_SCHEDULEDRowChanged As JOBS_SCHEDULEDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOBS_SCHEDULEDRowDeleting As JOBS_SCHEDULEDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event JOBS_SCHEDULEDRowDeleted As JOBS_SCHEDULEDRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddJOBS_SCHEDULEDRow(ByVal row As JOBS_SCHEDULEDRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddJOBS_SCHEDULEDRow( _
                    ByVal Job_Name As String,  _
                    ByVal Job_Sources As String,  _
                    ByVal Job_Destinations As String,  _
                    ByVal Job_ArchiveLocation As String,  _
                    ByVal Control_ArchiveDays As Integer,  _
                    ByVal Control_ArchiveMonths As Integer,  _
                    ByVal Control_ArchiveYears As Integer,  _
                    ByVal Control_UseModified As Boolean,  _
                    ByVal Control_MigrateType As Integer,  _
                    ByVal Control_DeleteEmpty As Boolean,  _
                    ByVal Control_Utilization As Integer,  _
                    ByVal Control_Archivetext As String,  _
                    ByVal Control_Schedule_Type As Integer,  _
                    ByVal Control_Schedule_Time As Date,  _
                    ByVal Control_Schedule_Weekly_Days As String,  _
                    ByVal Control_Schedule_Once_Date As Date,  _
                    ByVal Control_Schedule_Monthly_DayInst As Integer,  _
                    ByVal Control_Schedule_Monthly_Day As Integer,  _
                    ByVal Control_RunNow As Boolean,  _
                    ByVal Control_Notify_Addresses As String,  _
                    ByVal Control_Job_Type As Integer,  _
                    ByVal Control_TestRun As Boolean,  _
                    ByVal Control_ArchiveNoExten As Boolean,  _
                    ByVal Stats_LastRunResult As Integer,  _
                    ByVal Control_ArchiveAllFiles As Boolean,  _
                    ByVal Control_MaxSize As Long,  _
                    ByVal Control_MinSize As Long,  _
                    ByVal Control_Exclusions As String,  _
                    ByVal Control_BESecurity As Boolean) As JOBS_SCHEDULEDRow
            Dim rowJOBS_SCHEDULEDRow As JOBS_SCHEDULEDRow = CType(Me.NewRow,JOBS_SCHEDULEDRow)
            Dim columnValuesArray() As Object = New Object() {Job_Name, Job_Sources, Job_Destinations, Job_ArchiveLocation, Control_ArchiveDays, Control_ArchiveMonths, Control_ArchiveYears, Control_UseModified, Control_MigrateType, Control_DeleteEmpty, Control_Utilization, Control_Archivetext, Control_Schedule_Type, Control_Schedule_Time, Control_Schedule_Weekly_Days, Control_Schedule_Once_Date, Control_Schedule_Monthly_DayInst, Control_Schedule_Monthly_Day, Control_RunNow, Control_Notify_Addresses, Control_Job_Type, Control_TestRun, Control_ArchiveNoExten, Stats_LastRunResult, Control_ArchiveAllFiles, Control_MaxSize, Control_MinSize, Control_Exclusions, Control_BESecurity}
            rowJOBS_SCHEDULEDRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowJOBS_SCHEDULEDRow)
            Return rowJOBS_SCHEDULEDRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJob_Name(ByVal Job_Name As String) As JOBS_SCHEDULEDRow
            Return CType(Me.Rows.Find(New Object() {Job_Name}),JOBS_SCHEDULEDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As JOBS_SCHEDULEDDataTable = CType(MyBase.Clone,JOBS_SCHEDULEDDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New JOBS_SCHEDULEDDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJob_Name = MyBase.Columns("Job_Name")
            Me.columnJob_Sources = MyBase.Columns("Job_Sources")
            Me.columnJob_Destinations = MyBase.Columns("Job_Destinations")
            Me.columnJob_ArchiveLocation = MyBase.Columns("Job_ArchiveLocation")
            Me.columnControl_ArchiveDays = MyBase.Columns("Control_ArchiveDays")
            Me.columnControl_ArchiveMonths = MyBase.Columns("Control_ArchiveMonths")
            Me.columnControl_ArchiveYears = MyBase.Columns("Control_ArchiveYears")
            Me.columnControl_UseModified = MyBase.Columns("Control_UseModified")
            Me.columnControl_MigrateType = MyBase.Columns("Control_MigrateType")
            Me.columnControl_DeleteEmpty = MyBase.Columns("Control_DeleteEmpty")
            Me.columnControl_Utilization = MyBase.Columns("Control_Utilization")
            Me.columnControl_Archivetext = MyBase.Columns("Control_Archivetext")
            Me.columnControl_Schedule_Type = MyBase.Columns("Control_Schedule_Type")
            Me.columnControl_Schedule_Time = MyBase.Columns("Control_Schedule_Time")
            Me.columnControl_Schedule_Weekly_Days = MyBase.Columns("Control_Schedule_Weekly_Days")
            Me.columnControl_Schedule_Once_Date = MyBase.Columns("Control_Schedule_Once_Date")
            Me.columnControl_Schedule_Monthly_DayInst = MyBase.Columns("Control_Schedule_Monthly_DayInst")
            Me.columnControl_Schedule_Monthly_Day = MyBase.Columns("Control_Schedule_Monthly_Day")
            Me.columnControl_RunNow = MyBase.Columns("Control_RunNow")
            Me.columnControl_Notify_Addresses = MyBase.Columns("Control_Notify_Addresses")
            Me.columnControl_Job_Type = MyBase.Columns("Control_Job_Type")
            Me.columnControl_TestRun = MyBase.Columns("Control_TestRun")
            Me.columnControl_ArchiveNoExten = MyBase.Columns("Control_ArchiveNoExten")
            Me.columnStats_LastRunResult = MyBase.Columns("Stats_LastRunResult")
            Me.columnControl_ArchiveAllFiles = MyBase.Columns("Control_ArchiveAllFiles")
            Me.columnControl_MaxSize = MyBase.Columns("Control_MaxSize")
            Me.columnControl_MinSize = MyBase.Columns("Control_MinSize")
            Me.columnControl_Exclusions = MyBase.Columns("Control_Exclusions")
            Me.columnControl_BESecurity = MyBase.Columns("Control_BESecurity")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnJob_Name = New Global.System.Data.DataColumn("Job_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJob_Name)
            Me.columnJob_Sources = New Global.System.Data.DataColumn("Job_Sources", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJob_Sources)
            Me.columnJob_Destinations = New Global.System.Data.DataColumn("Job_Destinations", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJob_Destinations)
            Me.columnJob_ArchiveLocation = New Global.System.Data.DataColumn("Job_ArchiveLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJob_ArchiveLocation)
            Me.columnControl_ArchiveDays = New Global.System.Data.DataColumn("Control_ArchiveDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_ArchiveDays)
            Me.columnControl_ArchiveMonths = New Global.System.Data.DataColumn("Control_ArchiveMonths", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_ArchiveMonths)
            Me.columnControl_ArchiveYears = New Global.System.Data.DataColumn("Control_ArchiveYears", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_ArchiveYears)
            Me.columnControl_UseModified = New Global.System.Data.DataColumn("Control_UseModified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_UseModified)
            Me.columnControl_MigrateType = New Global.System.Data.DataColumn("Control_MigrateType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_MigrateType)
            Me.columnControl_DeleteEmpty = New Global.System.Data.DataColumn("Control_DeleteEmpty", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_DeleteEmpty)
            Me.columnControl_Utilization = New Global.System.Data.DataColumn("Control_Utilization", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Utilization)
            Me.columnControl_Archivetext = New Global.System.Data.DataColumn("Control_Archivetext", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Archivetext)
            Me.columnControl_Schedule_Type = New Global.System.Data.DataColumn("Control_Schedule_Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Schedule_Type)
            Me.columnControl_Schedule_Time = New Global.System.Data.DataColumn("Control_Schedule_Time", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Schedule_Time)
            Me.columnControl_Schedule_Weekly_Days = New Global.System.Data.DataColumn("Control_Schedule_Weekly_Days", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Schedule_Weekly_Days)
            Me.columnControl_Schedule_Once_Date = New Global.System.Data.DataColumn("Control_Schedule_Once_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Schedule_Once_Date)
            Me.columnControl_Schedule_Monthly_DayInst = New Global.System.Data.DataColumn("Control_Schedule_Monthly_DayInst", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Schedule_Monthly_DayInst)
            Me.columnControl_Schedule_Monthly_Day = New Global.System.Data.DataColumn("Control_Schedule_Monthly_Day", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Schedule_Monthly_Day)
            Me.columnControl_RunNow = New Global.System.Data.DataColumn("Control_RunNow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_RunNow)
            Me.columnControl_Notify_Addresses = New Global.System.Data.DataColumn("Control_Notify_Addresses", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Notify_Addresses)
            Me.columnControl_Job_Type = New Global.System.Data.DataColumn("Control_Job_Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Job_Type)
            Me.columnControl_TestRun = New Global.System.Data.DataColumn("Control_TestRun", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_TestRun)
            Me.columnControl_ArchiveNoExten = New Global.System.Data.DataColumn("Control_ArchiveNoExten", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_ArchiveNoExten)
            Me.columnStats_LastRunResult = New Global.System.Data.DataColumn("Stats_LastRunResult", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStats_LastRunResult)
            Me.columnControl_ArchiveAllFiles = New Global.System.Data.DataColumn("Control_ArchiveAllFiles", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_ArchiveAllFiles)
            Me.columnControl_MaxSize = New Global.System.Data.DataColumn("Control_MaxSize", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_MaxSize)
            Me.columnControl_MinSize = New Global.System.Data.DataColumn("Control_MinSize", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_MinSize)
            Me.columnControl_Exclusions = New Global.System.Data.DataColumn("Control_Exclusions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_Exclusions)
            Me.columnControl_BESecurity = New Global.System.Data.DataColumn("Control_BESecurity", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl_BESecurity)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJob_Name}, true))
            Me.columnJob_Name.AllowDBNull = false
            Me.columnJob_Name.Unique = true
            Me.columnJob_Name.MaxLength = 50
            Me.columnJob_Sources.MaxLength = 2147483647
            Me.columnJob_Destinations.MaxLength = 2147483647
            Me.columnJob_ArchiveLocation.MaxLength = 2147483647
            Me.columnControl_ArchiveDays.AllowDBNull = false
            Me.columnControl_ArchiveMonths.AllowDBNull = false
            Me.columnControl_ArchiveYears.AllowDBNull = false
            Me.columnControl_UseModified.AllowDBNull = false
            Me.columnControl_MigrateType.AllowDBNull = false
            Me.columnControl_DeleteEmpty.AllowDBNull = false
            Me.columnControl_Utilization.AllowDBNull = false
            Me.columnControl_Archivetext.MaxLength = 2147483647
            Me.columnControl_Schedule_Type.AllowDBNull = false
            Me.columnControl_Schedule_Time.AllowDBNull = false
            Me.columnControl_Schedule_Weekly_Days.MaxLength = 2147483647
            Me.columnControl_Notify_Addresses.MaxLength = 2147483647
            Me.columnControl_Job_Type.AllowDBNull = false
            Me.columnControl_TestRun.AllowDBNull = false
            Me.columnControl_ArchiveNoExten.AllowDBNull = false
            Me.columnStats_LastRunResult.AllowDBNull = false
            Me.columnControl_Exclusions.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewJOBS_SCHEDULEDRow() As JOBS_SCHEDULEDRow
            Return CType(Me.NewRow,JOBS_SCHEDULEDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New JOBS_SCHEDULEDRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(JOBS_SCHEDULEDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.JOBS_SCHEDULEDRowChangedEvent) Is Nothing) Then
                RaiseEvent JOBS_SCHEDULEDRowChanged(Me, New JOBS_SCHEDULEDRowChangeEvent(CType(e.Row,JOBS_SCHEDULEDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.JOBS_SCHEDULEDRowChangingEvent) Is Nothing) Then
                RaiseEvent JOBS_SCHEDULEDRowChanging(Me, New JOBS_SCHEDULEDRowChangeEvent(CType(e.Row,JOBS_SCHEDULEDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.JOBS_SCHEDULEDRowDeletedEvent) Is Nothing) Then
                RaiseEvent JOBS_SCHEDULEDRowDeleted(Me, New JOBS_SCHEDULEDRowChangeEvent(CType(e.Row,JOBS_SCHEDULEDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.JOBS_SCHEDULEDRowDeletingEvent) Is Nothing) Then
                RaiseEvent JOBS_SCHEDULEDRowDeleting(Me, New JOBS_SCHEDULEDRowChangeEvent(CType(e.Row,JOBS_SCHEDULEDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveJOBS_SCHEDULEDRow(ByVal row As JOBS_SCHEDULEDRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AMDBv3DataSet = New AMDBv3DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "JOBS_SCHEDULEDDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SETTINGSDataTable
        Inherits Global.System.Data.TypedTableBase(Of SETTINGSRow)
        
        Private column_setting As Global.System.Data.DataColumn
        
        Private column_txtvalue As Global.System.Data.DataColumn
        
        Private column_intvalue As Global.System.Data.DataColumn
        
        Private column_boolvalue As Global.System.Data.DataColumn
        
        Private column_timevalue As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SETTINGS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _settingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_setting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _txtvalueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_txtvalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _intvalueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_intvalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _boolvalueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_boolvalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _timevalueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_timevalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SETTINGSRow
            Get
                Return CType(Me.Rows(index),SETTINGSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SETTINGSRowChanging As SETTINGSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SETTINGSRowChanged As SETTINGSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SETTINGSRowDeleting As SETTINGSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SETTINGSRowDeleted As SETTINGSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSETTINGSRow(ByVal row As SETTINGSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSETTINGSRow(ByVal _setting As String, ByVal _txtvalue As String, ByVal _intvalue As Long, ByVal _boolvalue As Boolean, ByVal _timevalue As Date) As SETTINGSRow
            Dim rowSETTINGSRow As SETTINGSRow = CType(Me.NewRow,SETTINGSRow)
            Dim columnValuesArray() As Object = New Object() {_setting, _txtvalue, _intvalue, _boolvalue, _timevalue}
            rowSETTINGSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSETTINGSRow)
            Return rowSETTINGSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBy_setting(ByVal _setting As String) As SETTINGSRow
            Return CType(Me.Rows.Find(New Object() {_setting}),SETTINGSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SETTINGSDataTable = CType(MyBase.Clone,SETTINGSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SETTINGSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column_setting = MyBase.Columns("_setting")
            Me.column_txtvalue = MyBase.Columns("_txtvalue")
            Me.column_intvalue = MyBase.Columns("_intvalue")
            Me.column_boolvalue = MyBase.Columns("_boolvalue")
            Me.column_timevalue = MyBase.Columns("_timevalue")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column_setting = New Global.System.Data.DataColumn("_setting", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_setting)
            Me.column_txtvalue = New Global.System.Data.DataColumn("_txtvalue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_txtvalue)
            Me.column_intvalue = New Global.System.Data.DataColumn("_intvalue", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_intvalue)
            Me.column_boolvalue = New Global.System.Data.DataColumn("_boolvalue", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_boolvalue)
            Me.column_timevalue = New Global.System.Data.DataColumn("_timevalue", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_timevalue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.column_setting}, true))
            Me.column_setting.AllowDBNull = false
            Me.column_setting.Unique = true
            Me.column_setting.MaxLength = 50
            Me.column_txtvalue.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSETTINGSRow() As SETTINGSRow
            Return CType(Me.NewRow,SETTINGSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SETTINGSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SETTINGSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SETTINGSRowChangedEvent) Is Nothing) Then
                RaiseEvent SETTINGSRowChanged(Me, New SETTINGSRowChangeEvent(CType(e.Row,SETTINGSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SETTINGSRowChangingEvent) Is Nothing) Then
                RaiseEvent SETTINGSRowChanging(Me, New SETTINGSRowChangeEvent(CType(e.Row,SETTINGSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SETTINGSRowDeletedEvent) Is Nothing) Then
                RaiseEvent SETTINGSRowDeleted(Me, New SETTINGSRowChangeEvent(CType(e.Row,SETTINGSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SETTINGSRowDeletingEvent) Is Nothing) Then
                RaiseEvent SETTINGSRowDeleting(Me, New SETTINGSRowChangeEvent(CType(e.Row,SETTINGSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveSETTINGSRow(ByVal row As SETTINGSRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AMDBv3DataSet = New AMDBv3DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SETTINGSDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class JOBS_RUNNINGRow
        Inherits Global.System.Data.DataRow
        
        Private tableJOBS_RUNNING As JOBS_RUNNINGDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableJOBS_RUNNING = CType(Me.Table,JOBS_RUNNINGDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Job_Name() As String
            Get
                Return CType(Me(Me.tableJOBS_RUNNING.Job_NameColumn),String)
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Job_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_ArchiveDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Control_ArchiveDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_ArchiveDate' in table 'JOBS_RUNNING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Control_ArchiveDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_ShouldRun() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Control_ShouldRunColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_ShouldRun' in table 'JOBS_RUNNING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Control_ShouldRunColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_IsRunning() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Control_IsRunningColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_IsRunning' in table 'JOBS_RUNNING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Control_IsRunningColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stats_Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Stats_StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stats_Status' in table 'JOBS_RUNNING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Stats_StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stats_CurrentItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Stats_CurrentItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stats_CurrentItem' in table 'JOBS_RUNNING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Stats_CurrentItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stats_FileCountChecked() As Long
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Stats_FileCountCheckedColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stats_FileCountChecked' in table 'JOBS_RUNNING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Stats_FileCountCheckedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stats_FileCountMigrated() As Long
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Stats_FileCountMigratedColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stats_FileCountMigrated' in table 'JOBS_RUNNING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Stats_FileCountMigratedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stats_FileSizeChecked() As Long
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Stats_FileSizeCheckedColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stats_FileSizeChecked' in table 'JOBS_RUNNING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Stats_FileSizeCheckedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stats_FileSizeMigrated() As Long
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Stats_FileSizeMigratedColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stats_FileSizeMigrated' in table 'JOBS_RUNNING' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Stats_FileSizeMigratedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stats_ErrorCount() As Long
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Stats_ErrorCountColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stats_ErrorCount' in table 'JOBS_RUNNING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Stats_ErrorCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stats_StartTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_RUNNING.Stats_StartTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stats_StartTime' in table 'JOBS_RUNNING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_RUNNING.Stats_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_ArchiveDateNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Control_ArchiveDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_ArchiveDateNull()
            Me(Me.tableJOBS_RUNNING.Control_ArchiveDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_ShouldRunNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Control_ShouldRunColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_ShouldRunNull()
            Me(Me.tableJOBS_RUNNING.Control_ShouldRunColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_IsRunningNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Control_IsRunningColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_IsRunningNull()
            Me(Me.tableJOBS_RUNNING.Control_IsRunningColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStats_StatusNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Stats_StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStats_StatusNull()
            Me(Me.tableJOBS_RUNNING.Stats_StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStats_CurrentItemNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Stats_CurrentItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStats_CurrentItemNull()
            Me(Me.tableJOBS_RUNNING.Stats_CurrentItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStats_FileCountCheckedNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Stats_FileCountCheckedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStats_FileCountCheckedNull()
            Me(Me.tableJOBS_RUNNING.Stats_FileCountCheckedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStats_FileCountMigratedNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Stats_FileCountMigratedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStats_FileCountMigratedNull()
            Me(Me.tableJOBS_RUNNING.Stats_FileCountMigratedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStats_FileSizeCheckedNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Stats_FileSizeCheckedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStats_FileSizeCheckedNull()
            Me(Me.tableJOBS_RUNNING.Stats_FileSizeCheckedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStats_FileSizeMigratedNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Stats_FileSizeMigratedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStats_FileSizeMigratedNull()
            Me(Me.tableJOBS_RUNNING.Stats_FileSizeMigratedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStats_ErrorCountNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Stats_ErrorCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStats_ErrorCountNull()
            Me(Me.tableJOBS_RUNNING.Stats_ErrorCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStats_StartTimeNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_RUNNING.Stats_StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStats_StartTimeNull()
            Me(Me.tableJOBS_RUNNING.Stats_StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class JOBS_SCHEDULEDRow
        Inherits Global.System.Data.DataRow
        
        Private tableJOBS_SCHEDULED As JOBS_SCHEDULEDDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableJOBS_SCHEDULED = CType(Me.Table,JOBS_SCHEDULEDDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Job_Name() As String
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Job_NameColumn),String)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Job_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Job_Sources() As String
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Job_SourcesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Job_Sources' in table 'JOBS_SCHEDULED' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Job_SourcesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Job_Destinations() As String
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Job_DestinationsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Job_Destinations' in table 'JOBS_SCHEDULED' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Job_DestinationsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Job_ArchiveLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Job_ArchiveLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Job_ArchiveLocation' in table 'JOBS_SCHEDULED' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Job_ArchiveLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_ArchiveDays() As Integer
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_ArchiveDaysColumn),Integer)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_ArchiveDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_ArchiveMonths() As Integer
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_ArchiveMonthsColumn),Integer)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_ArchiveMonthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_ArchiveYears() As Integer
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_ArchiveYearsColumn),Integer)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_ArchiveYearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_UseModified() As Boolean
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_UseModifiedColumn),Boolean)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_UseModifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_MigrateType() As Integer
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_MigrateTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_MigrateTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_DeleteEmpty() As Boolean
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_DeleteEmptyColumn),Boolean)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_DeleteEmptyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Utilization() As Integer
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_UtilizationColumn),Integer)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_UtilizationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Archivetext() As String
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_ArchivetextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_Archivetext' in table 'JOBS_SCHEDULED' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_ArchivetextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Schedule_Type() As Integer
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_Schedule_TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_Schedule_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Schedule_Time() As Date
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_Schedule_TimeColumn),Date)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_Schedule_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Schedule_Weekly_Days() As String
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Weekly_DaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_Schedule_Weekly_Days' in table 'JOBS_SCHEDULED' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Weekly_DaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Schedule_Once_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Once_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_Schedule_Once_Date' in table 'JOBS_SCHEDULED' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Once_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Schedule_Monthly_DayInst() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Monthly_DayInstColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_Schedule_Monthly_DayInst' in table 'JOBS_SCHEDULE"& _ 
                            "D' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Monthly_DayInstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Schedule_Monthly_Day() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Monthly_DayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_Schedule_Monthly_Day' in table 'JOBS_SCHEDULED' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Monthly_DayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_RunNow() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_RunNowColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_RunNow' in table 'JOBS_SCHEDULED' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_RunNowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Notify_Addresses() As String
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_Notify_AddressesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_Notify_Addresses' in table 'JOBS_SCHEDULED' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_Notify_AddressesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Job_Type() As Integer
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_Job_TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_Job_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_TestRun() As Boolean
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_TestRunColumn),Boolean)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_TestRunColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_ArchiveNoExten() As Boolean
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Control_ArchiveNoExtenColumn),Boolean)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_ArchiveNoExtenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stats_LastRunResult() As Integer
            Get
                Return CType(Me(Me.tableJOBS_SCHEDULED.Stats_LastRunResultColumn),Integer)
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Stats_LastRunResultColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_ArchiveAllFiles() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_ArchiveAllFilesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_ArchiveAllFiles' in table 'JOBS_SCHEDULED' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_ArchiveAllFilesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_MaxSize() As Long
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_MaxSizeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_MaxSize' in table 'JOBS_SCHEDULED' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_MaxSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_MinSize() As Long
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_MinSizeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_MinSize' in table 'JOBS_SCHEDULED' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_MinSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_Exclusions() As String
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_ExclusionsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_Exclusions' in table 'JOBS_SCHEDULED' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_ExclusionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Control_BESecurity() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJOBS_SCHEDULED.Control_BESecurityColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Control_BESecurity' in table 'JOBS_SCHEDULED' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJOBS_SCHEDULED.Control_BESecurityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJob_SourcesNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Job_SourcesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJob_SourcesNull()
            Me(Me.tableJOBS_SCHEDULED.Job_SourcesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJob_DestinationsNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Job_DestinationsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJob_DestinationsNull()
            Me(Me.tableJOBS_SCHEDULED.Job_DestinationsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJob_ArchiveLocationNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Job_ArchiveLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJob_ArchiveLocationNull()
            Me(Me.tableJOBS_SCHEDULED.Job_ArchiveLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_ArchivetextNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_ArchivetextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_ArchivetextNull()
            Me(Me.tableJOBS_SCHEDULED.Control_ArchivetextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_Schedule_Weekly_DaysNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_Schedule_Weekly_DaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_Schedule_Weekly_DaysNull()
            Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Weekly_DaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_Schedule_Once_DateNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_Schedule_Once_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_Schedule_Once_DateNull()
            Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Once_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_Schedule_Monthly_DayInstNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_Schedule_Monthly_DayInstColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_Schedule_Monthly_DayInstNull()
            Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Monthly_DayInstColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_Schedule_Monthly_DayNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_Schedule_Monthly_DayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_Schedule_Monthly_DayNull()
            Me(Me.tableJOBS_SCHEDULED.Control_Schedule_Monthly_DayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_RunNowNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_RunNowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_RunNowNull()
            Me(Me.tableJOBS_SCHEDULED.Control_RunNowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_Notify_AddressesNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_Notify_AddressesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_Notify_AddressesNull()
            Me(Me.tableJOBS_SCHEDULED.Control_Notify_AddressesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_ArchiveAllFilesNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_ArchiveAllFilesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_ArchiveAllFilesNull()
            Me(Me.tableJOBS_SCHEDULED.Control_ArchiveAllFilesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_MaxSizeNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_MaxSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_MaxSizeNull()
            Me(Me.tableJOBS_SCHEDULED.Control_MaxSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_MinSizeNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_MinSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_MinSizeNull()
            Me(Me.tableJOBS_SCHEDULED.Control_MinSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_ExclusionsNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_ExclusionsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_ExclusionsNull()
            Me(Me.tableJOBS_SCHEDULED.Control_ExclusionsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsControl_BESecurityNull() As Boolean
            Return Me.IsNull(Me.tableJOBS_SCHEDULED.Control_BESecurityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetControl_BESecurityNull()
            Me(Me.tableJOBS_SCHEDULED.Control_BESecurityColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SETTINGSRow
        Inherits Global.System.Data.DataRow
        
        Private tableSETTINGS As SETTINGSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSETTINGS = CType(Me.Table,SETTINGSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _setting() As String
            Get
                Return CType(Me(Me.tableSETTINGS._settingColumn),String)
            End Get
            Set
                Me(Me.tableSETTINGS._settingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _txtvalue() As String
            Get
                Try 
                    Return CType(Me(Me.tableSETTINGS._txtvalueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '_txtvalue' in table 'SETTINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSETTINGS._txtvalueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _intvalue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSETTINGS._intvalueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '_intvalue' in table 'SETTINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSETTINGS._intvalueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _boolvalue() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSETTINGS._boolvalueColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '_boolvalue' in table 'SETTINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSETTINGS._boolvalueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _timevalue() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSETTINGS._timevalueColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '_timevalue' in table 'SETTINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSETTINGS._timevalueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_txtvalueNull() As Boolean
            Return Me.IsNull(Me.tableSETTINGS._txtvalueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_txtvalueNull()
            Me(Me.tableSETTINGS._txtvalueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_intvalueNull() As Boolean
            Return Me.IsNull(Me.tableSETTINGS._intvalueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_intvalueNull()
            Me(Me.tableSETTINGS._intvalueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_boolvalueNull() As Boolean
            Return Me.IsNull(Me.tableSETTINGS._boolvalueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_boolvalueNull()
            Me(Me.tableSETTINGS._boolvalueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_timevalueNull() As Boolean
            Return Me.IsNull(Me.tableSETTINGS._timevalueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_timevalueNull()
            Me(Me.tableSETTINGS._timevalueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class JOBS_RUNNINGRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As JOBS_RUNNINGRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As JOBS_RUNNINGRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As JOBS_RUNNINGRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class JOBS_SCHEDULEDRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As JOBS_SCHEDULEDRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As JOBS_SCHEDULEDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As JOBS_SCHEDULEDRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class SETTINGSRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SETTINGSRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As SETTINGSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As SETTINGSRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
