Option Strict Off
Option Explicit On

'''<summary>
'''The JOBEXTINST table of AMDBv3DataSet, as ReturnUtility's JOBEXTINSTTableAdapter maps it.
'''</summary>
Partial Public Class AMDBv3DataSet
    
    ''' <summary>
    ''' Backing field that the JOBEXTINST property returns as is. This file never assigns it, so the
    ''' property gives whatever table the rest of the partial dataset class stores here, or Nothing
    ''' if none has been stored.
    ''' </summary>
    Private tableJOBEXTINST As JOBEXTINSTDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property JOBEXTINST() As JOBEXTINSTDataTable
        Get
            Return Me.tableJOBEXTINST
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class JOBEXTINSTDataTable
        Inherits Global.System.Data.TypedTableBase(Of JOBEXTINSTRow)
        
        ''' <summary>
        ''' Cached references to this table's DataColumn objects. InitClass sets them when a table
        ''' is built from scratch, and InitVars resets them after Clone so that each field refers to
        ''' a column of the table that owns it.
        ''' </summary>
        Private column_id As Global.System.Data.DataColumn
        
        Private columnJob_name As Global.System.Data.DataColumn
        
        Private columnExtension As Global.System.Data.DataColumn
        
        Private columnInclude As Global.System.Data.DataColumn
        
        Private columnxcvxcv As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' The table name is set before InitClass runs. BeginInit and EndInit bracket the
            ' column and constraint setup as an ISupportInitialize pair.
            MyBase.New
            Me.TableName = "JOBEXTINST"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' MyBase.Clone builds the copy through CreateInstance, so the CType holds only because
            ' CreateInstance returns this typed class. InitVars then looks the columns up by name
            ' in the copy, so the copy's fields point at its own columns rather than at this
            ' table's.
            Dim cln As JOBEXTINSTDataTable = CType(MyBase.Clone,JOBEXTINSTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Called by the DataTable base whenever it needs a fresh instance, as Clone does
            ' above. Returning the typed class keeps copies typed.
            Return New JOBEXTINSTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Looks up by column name only. If the table has no column of a given name, the
            ' collection's indexer gives Nothing and that field stays Nothing.
            Me.column_id = MyBase.Columns("_id")
            Me.columnJob_name = MyBase.Columns("Job_name")
            Me.columnExtension = MyBase.Columns("Extension")
            Me.columnInclude = MyBase.Columns("Include")
            Me.columnxcvxcv = MyBase.Columns("xcvxcv")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Schema in column order: _id is Integer, Job_name, Extension and xcvxcv are String,
            ' and Include is Boolean. MappingType.Element writes each column as a child element
            ' when the table is saved as XML.
            Me.column_id = New Global.System.Data.DataColumn("_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_id)
            Me.columnJob_name = New Global.System.Data.DataColumn("Job_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJob_name)
            Me.columnExtension = New Global.System.Data.DataColumn("Extension", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtension)
            Me.columnInclude = New Global.System.Data.DataColumn("Include", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInclude)
            Me.columnxcvxcv = New Global.System.Data.DataColumn("xcvxcv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnxcvxcv)
            ' The last argument marks this unique constraint as the primary key. This makes _id
            ' the table's key, and adding a row with an _id already present raises a
            ' ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.column_id}, true))
            Me.column_id.AutoIncrement = true
            ' With seed -1 and step -1, rows added in memory get -1, -2, -3 in that order. For
            ' example, three rows added before any save take those three ids, which keeps them
            ' apart from any non-negative id already loaded.
            Me.column_id.AutoIncrementSeed = -1
            Me.column_id.AutoIncrementStep = -1
            Me.column_id.AllowDBNull = false
            ' Once a row is in the table, _id cannot be changed through that row. Its value comes
            ' from the auto-increment or from loading.
            Me.column_id.ReadOnly = true
            Me.column_id.AllowDBNull = false
            Me.column_id.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The DataTable base calls this whenever it makes a row, for example in NewRow, so
            ' each row of this table is a JOBEXTINSTRow.
            Return New JOBEXTINSTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(JOBEXTINSTRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class JOBEXTINSTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed reference to the owning table, cast once in the constructor so that later code in
        ''' the partial row class need not cast Me.Table again.
        ''' </summary>
        Private tableJOBEXTINST As JOBEXTINSTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor takes the table from the builder. The cast holds for rows made
            ' by JOBEXTINSTDataTable.NewRowFromBuilder and throws InvalidCastException for a
            ' builder of any other table type.
            Me.tableJOBEXTINST = CType(Me.Table,JOBEXTINSTDataTable)
        End Sub
    End Class
End Class
