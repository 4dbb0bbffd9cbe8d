Namespace DAL
'''<summary>
'''Typed DataSet of tblWorkshops. Columns and types follow TLDatabaseVersions.vb.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TLWorkshops"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class TLWorkshops
    Inherits Global.System.Data.DataSet
    
    Private tabletblWorkshops As tblWorkshopsDataTable
    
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
        If (Not (ds.Tables("tblWorkshops")) Is Nothing) Then
            MyBase.Tables.Add(New tblWorkshopsDataTable(ds.Tables("tblWorkshops")))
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
    Public ReadOnly Property tblWorkshops() As tblWorkshopsDataTable
        Get
            Return Me.tabletblWorkshops
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TLWorkshops = CType(MyBase.Clone,TLWorkshops)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblWorkshops = CType(MyBase.Tables("tblWorkshops"),tblWorkshopsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblWorkshops) Is Nothing) Then
                Me.tabletblWorkshops.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TLWorkshops"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TLWorkshops.xsd"
        Me.EnforceConstraints = true
        Me.tabletblWorkshops = New tblWorkshopsDataTable()
        MyBase.Tables.Add(Me.tabletblWorkshops)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblWorkshopsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblWorkshopsRow)
        
        Private columnWorkshop_ID As Global.System.Data.DataColumn
        
        Private columnWorkshop_Name As Global.System.Data.DataColumn
        
        Private columnWorkshop_Description As Global.System.Data.DataColumn
        
        Private columnWorkshop_Parent_ID As Global.System.Data.DataColumn
        
        Private columnWorkshop_Root_Category_ID As Global.System.Data.DataColumn
        
        Private columnWorkshop_GUID As Global.System.Data.DataColumn
        
        Private columnWorkshop_Disabled As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblWorkshops"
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
        Public ReadOnly Property Workshop_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkshop_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Workshop_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkshop_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Workshop_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkshop_Description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Workshop_Parent_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkshop_Parent_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Workshop_Root_Category_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkshop_Root_Category_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Workshop_GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkshop_GUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Workshop_DisabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkshop_Disabled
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblWorkshopsRow
            Get
                Return CType(Me.Rows(index),tblWorkshopsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblWorkshopsRow(ByVal row As tblWorkshopsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByWorkshop_ID(ByVal Workshop_ID As Long) As tblWorkshopsRow
            Return CType(Me.Rows.Find(New Object() {Workshop_ID}),tblWorkshopsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblWorkshopsDataTable = CType(MyBase.Clone,tblWorkshopsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblWorkshopsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnWorkshop_ID = MyBase.Columns("Workshop_ID")
            Me.columnWorkshop_Name = MyBase.Columns("Workshop_Name")
            Me.columnWorkshop_Description = MyBase.Columns("Workshop_Description")
            Me.columnWorkshop_Parent_ID = MyBase.Columns("Workshop_Parent_ID")
            Me.columnWorkshop_Root_Category_ID = MyBase.Columns("Workshop_Root_Category_ID")
            Me.columnWorkshop_GUID = MyBase.Columns("Workshop_GUID")
            Me.columnWorkshop_Disabled = MyBase.Columns("Workshop_Disabled")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnWorkshop_ID = New Global.System.Data.DataColumn("Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkshop_ID)
            Me.columnWorkshop_Name = New Global.System.Data.DataColumn("Workshop_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkshop_Name)
            Me.columnWorkshop_Description = New Global.System.Data.DataColumn("Workshop_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkshop_Description)
            Me.columnWorkshop_Parent_ID = New Global.System.Data.DataColumn("Workshop_Parent_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkshop_Parent_ID)
            Me.columnWorkshop_Root_Category_ID = New Global.System.Data.DataColumn("Workshop_Root_Category_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkshop_Root_Category_ID)
            Me.columnWorkshop_GUID = New Global.System.Data.DataColumn("Workshop_GUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkshop_GUID)
            Me.columnWorkshop_Disabled = New Global.System.Data.DataColumn("Workshop_Disabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkshop_Disabled)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnWorkshop_ID}, true))
            Me.columnWorkshop_ID.AutoIncrement = true
            Me.columnWorkshop_ID.AutoIncrementSeed = -1
            Me.columnWorkshop_ID.AutoIncrementStep = -1
            Me.columnWorkshop_ID.AllowDBNull = false
            Me.columnWorkshop_ID.Unique = true
            Me.columnWorkshop_Name.AllowDBNull = false
            Me.columnWorkshop_Name.MaxLength = 100
            Me.columnWorkshop_Description.MaxLength = 2147483647
            Me.columnWorkshop_GUID.MaxLength = 38
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblWorkshopsRow() As tblWorkshopsRow
            Return CType(Me.NewRow,tblWorkshopsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblWorkshopsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblWorkshopsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblWorkshopsRow(ByVal row As tblWorkshopsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblWorkshopsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblWorkshops As tblWorkshopsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblWorkshops = CType(Me.Table,tblWorkshopsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workshop_ID() As Long
            Get
                Return CType(Me(Me.tabletblWorkshops.Workshop_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblWorkshops.Workshop_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workshop_Name() As String
            Get
                Return CType(Me(Me.tabletblWorkshops.Workshop_NameColumn),String)
            End Get
            Set
                Me(Me.tabletblWorkshops.Workshop_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workshop_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblWorkshops.Workshop_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Workshop_Description' in table 'tblWorkshops' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblWorkshops.Workshop_DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workshop_Parent_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblWorkshops.Workshop_Parent_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Workshop_Parent_ID' in table 'tblWorkshops' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblWorkshops.Workshop_Parent_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workshop_Root_Category_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblWorkshops.Workshop_Root_Category_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Workshop_Root_Category_ID' in table 'tblWorkshops' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblWorkshops.Workshop_Root_Category_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workshop_GUID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblWorkshops.Workshop_GUIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Workshop_GUID' in table 'tblWorkshops' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblWorkshops.Workshop_GUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workshop_Disabled() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblWorkshops.Workshop_DisabledColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Workshop_Disabled' in table 'tblWorkshops' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblWorkshops.Workshop_DisabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkshop_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tabletblWorkshops.Workshop_DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkshop_DescriptionNull()
            Me(Me.tabletblWorkshops.Workshop_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkshop_Parent_IDNull() As Boolean
            Return Me.IsNull(Me.tabletblWorkshops.Workshop_Parent_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkshop_Parent_IDNull()
            Me(Me.tabletblWorkshops.Workshop_Parent_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkshop_Root_Category_IDNull() As Boolean
            Return Me.IsNull(Me.tabletblWorkshops.Workshop_Root_Category_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkshop_Root_Category_IDNull()
            Me(Me.tabletblWorkshops.Workshop_Root_Category_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkshop_GUIDNull() As Boolean
            Return Me.IsNull(Me.tabletblWorkshops.Workshop_GUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkshop_GUIDNull()
            Me(Me.tabletblWorkshops.Workshop_GUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkshop_DisabledNull() As Boolean
            Return Me.IsNull(Me.tabletblWorkshops.Workshop_DisabledColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkshop_DisabledNull()
            Me(Me.tabletblWorkshops.Workshop_DisabledColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
End Namespace
