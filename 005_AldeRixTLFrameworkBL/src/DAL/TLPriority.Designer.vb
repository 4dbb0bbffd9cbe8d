Namespace DAL
'''<summary>
'''Typed DataSet of tblPriority. Columns and types follow TLDatabaseVersions.vb.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TLPriority"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class TLPriority
    Inherits Global.System.Data.DataSet
    
    Private tabletblPriority As tblPriorityDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
        ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        If (Not (ds.Tables("tblPriority")) Is Nothing) Then
            MyBase.Tables.Add(New tblPriorityDataTable(ds.Tables("tblPriority")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Namespace = ds.Namespace
        Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
        Me.InitVars
        Me.GetSerializationData(info, context)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblPriority() As tblPriorityDataTable
        Get
            Return Me.tabletblPriority
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TLPriority = CType(MyBase.Clone,TLPriority)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblPriority = CType(MyBase.Tables("tblPriority"),tblPriorityDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblPriority) Is Nothing) Then
                Me.tabletblPriority.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TLPriority"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TLPriority.xsd"
        Me.EnforceConstraints = true
        Me.tabletblPriority = New tblPriorityDataTable()
        MyBase.Tables.Add(Me.tabletblPriority)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblPriorityDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblPriorityRow)
        
        Private columnPriority_ID As Global.System.Data.DataColumn
        
        Private columnPriority_Name As Global.System.Data.DataColumn
        
        Private columnPriority_Seq As Global.System.Data.DataColumn
        
        Private columnWorkshop_ID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblPriority"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Priority_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriority_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Priority_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriority_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Priority_SeqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriority_Seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Workshop_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkshop_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblPriorityRow
            Get
                Return CType(Me.Rows(index),tblPriorityRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblPriorityRow(ByVal row As tblPriorityRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByPriority_ID(ByVal Priority_ID As Long) As tblPriorityRow
            Return CType(Me.Rows.Find(New Object() {Priority_ID}),tblPriorityRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblPriorityDataTable = CType(MyBase.Clone,tblPriorityDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblPriorityDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPriority_ID = MyBase.Columns("Priority_ID")
            Me.columnPriority_Name = MyBase.Columns("Priority_Name")
            Me.columnPriority_Seq = MyBase.Columns("Priority_Seq")
            Me.columnWorkshop_ID = MyBase.Columns("Workshop_ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPriority_ID = New Global.System.Data.DataColumn("Priority_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriority_ID)
            Me.columnPriority_Name = New Global.System.Data.DataColumn("Priority_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriority_Name)
            Me.columnPriority_Seq = New Global.System.Data.DataColumn("Priority_Seq", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriority_Seq)
            Me.columnWorkshop_ID = New Global.System.Data.DataColumn("Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkshop_ID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPriority_ID}, true))
            Me.columnPriority_ID.AutoIncrement = true
            Me.columnPriority_ID.AutoIncrementSeed = -1
            Me.columnPriority_ID.AutoIncrementStep = -1
            Me.columnPriority_ID.AllowDBNull = false
            Me.columnPriority_ID.Unique = true
            Me.columnPriority_Name.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblPriorityRow() As tblPriorityRow
            Return CType(Me.NewRow,tblPriorityRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblPriorityRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblPriorityRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblPriorityRow(ByVal row As tblPriorityRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblPriorityRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblPriority As tblPriorityDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblPriority = CType(Me.Table,tblPriorityDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Priority_ID() As Long
            Get
                Return CType(Me(Me.tabletblPriority.Priority_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblPriority.Priority_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Priority_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPriority.Priority_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Priority_Name' in table 'tblPriority' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPriority.Priority_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Priority_Seq() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblPriority.Priority_SeqColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Priority_Seq' in table 'tblPriority' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPriority.Priority_SeqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workshop_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblPriority.Workshop_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Workshop_ID' in table 'tblPriority' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPriority.Workshop_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriority_NameNull() As Boolean
            Return Me.IsNull(Me.tabletblPriority.Priority_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriority_NameNull()
            Me(Me.tabletblPriority.Priority_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriority_SeqNull() As Boolean
            Return Me.IsNull(Me.tabletblPriority.Priority_SeqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriority_SeqNull()
            Me(Me.tabletblPriority.Priority_SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkshop_IDNull() As Boolean
            Return Me.IsNull(Me.tabletblPriority.Workshop_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkshop_IDNull()
            Me(Me.tabletblPriority.Workshop_IDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
End Namespace
