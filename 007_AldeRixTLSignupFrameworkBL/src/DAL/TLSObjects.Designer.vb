Option Strict Off
Option Explicit On

Namespace DAL
'''<summary>
'''Store objects (SObjects): the plugins members register, publish and install.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class TLSObjects
    Inherits Global.System.Data.DataSet
    
    Private tableSObjects As SObjectsDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.DataSetName = "TLSObjects"
        Me.tableSObjects = New SObjectsDataTable()
        MyBase.Tables.Add(Me.tableSObjects)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property SObjects() As SObjectsDataTable
        Get
            Return Me.tableSObjects
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class SObjectsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SObjectsRow)
        
        Private columnSObject_ID As Global.System.Data.DataColumn
        
        Private columnSObject_Name As Global.System.Data.DataColumn
        
        Private columnSObject_Description As Global.System.Data.DataColumn
        
        Private columnSObject_Database As Global.System.Data.DataColumn
        
        Private columnSObject_store_published As Global.System.Data.DataColumn
        
        Private columnSObject_human_name As Global.System.Data.DataColumn
        
        Private columnSObject_member_id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SObjects"
            Me.InitClass
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObject_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObject_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObject_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObject_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObject_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObject_Description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObject_DatabaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObject_Database
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObject_store_publishedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObject_store_published
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObject_human_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObject_human_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObject_member_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObject_member_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As SObjectsRow
            Get
                Return CType(Me.Rows(index),SObjectsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSObjectsRow(ByVal row As SObjectsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSObjectsRow() As SObjectsRow
            Return CType(Me.NewRow,SObjectsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSObject_ID = New Global.System.Data.DataColumn("SObject_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObject_ID)
            Me.columnSObject_Name = New Global.System.Data.DataColumn("SObject_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObject_Name)
            Me.columnSObject_Description = New Global.System.Data.DataColumn("SObject_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObject_Description)
            Me.columnSObject_Database = New Global.System.Data.DataColumn("SObject_Database", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObject_Database)
            Me.columnSObject_store_published = New Global.System.Data.DataColumn("SObject_store_published", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObject_store_published)
            Me.columnSObject_human_name = New Global.System.Data.DataColumn("SObject_human_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObject_human_name)
            Me.columnSObject_member_id = New Global.System.Data.DataColumn("SObject_member_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObject_member_id)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSObject_ID}, true))
            Me.columnSObject_ID.AutoIncrement = true
            Me.columnSObject_ID.AutoIncrementSeed = -1
            Me.columnSObject_ID.AutoIncrementStep = -1
            Me.columnSObject_ID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SObjectsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SObjectsRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SObjectsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSObjects As SObjectsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSObjects = CType(Me.Table,SObjectsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObject_ID() As Long
            Get
                Return CType(Me(Me.tableSObjects.SObject_IDColumn),Long)
            End Get
            Set
                Me(Me.tableSObjects.SObject_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObject_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableSObjects.SObject_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObject_Name' in table 'SObjects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjects.SObject_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObject_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableSObjects.SObject_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObject_Description' in table 'SObjects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjects.SObject_DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObject_Database() As String
            Get
                Try 
                    Return CType(Me(Me.tableSObjects.SObject_DatabaseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObject_Database' in table 'SObjects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjects.SObject_DatabaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObject_store_published() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSObjects.SObject_store_publishedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObject_store_published' in table 'SObjects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjects.SObject_store_publishedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObject_human_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableSObjects.SObject_human_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObject_human_name' in table 'SObjects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjects.SObject_human_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObject_member_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSObjects.SObject_member_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObject_member_id' in table 'SObjects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjects.SObject_member_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSObject_member_idNull() As Boolean
            Return Me.IsNull(Me.tableSObjects.SObject_member_idColumn)
        End Function
        
    End Class
End Class
End Namespace
