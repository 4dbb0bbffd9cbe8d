Namespace DAL
'''<summary>
'''Typed DataSet of tblPluginGroups. Columns and types follow TLDatabaseVersions.vb.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TLPluginGroups"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class TLPluginGroups
    Inherits Global.System.Data.DataSet
    
    Private tabletblPluginGroups As tblPluginGroupsDataTable
    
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
        If (Not (ds.Tables("tblPluginGroups")) Is Nothing) Then
            MyBase.Tables.Add(New tblPluginGroupsDataTable(ds.Tables("tblPluginGroups")))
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
    Public ReadOnly Property tblPluginGroups() As tblPluginGroupsDataTable
        Get
            Return Me.tabletblPluginGroups
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TLPluginGroups = CType(MyBase.Clone,TLPluginGroups)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblPluginGroups = CType(MyBase.Tables("tblPluginGroups"),tblPluginGroupsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblPluginGroups) Is Nothing) Then
                Me.tabletblPluginGroups.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TLPluginGroups"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TLPluginGroups.xsd"
        Me.EnforceConstraints = true
        Me.tabletblPluginGroups = New tblPluginGroupsDataTable()
        MyBase.Tables.Add(Me.tabletblPluginGroups)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblPluginGroupsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblPluginGroupsRow)
        
        Private columnPluginGroup_ID As Global.System.Data.DataColumn
        
        Private columnPluginGroup_Name As Global.System.Data.DataColumn
        
        Private columnPluginGroup_Description As Global.System.Data.DataColumn
        
        Private columnPluginGroup_Workshop_ID As Global.System.Data.DataColumn
        
        Private columnPluginGroup_Order As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblPluginGroups"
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
        Public ReadOnly Property PluginGroup_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPluginGroup_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PluginGroup_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPluginGroup_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PluginGroup_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPluginGroup_Description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PluginGroup_Workshop_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPluginGroup_Workshop_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PluginGroup_OrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPluginGroup_Order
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblPluginGroupsRow
            Get
                Return CType(Me.Rows(index),tblPluginGroupsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblPluginGroupsRow(ByVal row As tblPluginGroupsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblPluginGroupsRow(ByVal PluginGroup_Name As String, ByVal PluginGroup_Description As String, ByVal PluginGroup_Workshop_ID As Long, ByVal PluginGroup_Order As Short) As tblPluginGroupsRow
            Dim rowtblPluginGroupsRow As tblPluginGroupsRow = CType(Me.NewRow,tblPluginGroupsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, PluginGroup_Name, PluginGroup_Description, PluginGroup_Workshop_ID, PluginGroup_Order}
            rowtblPluginGroupsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblPluginGroupsRow)
            Return rowtblPluginGroupsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByPluginGroup_ID(ByVal PluginGroup_ID As Long) As tblPluginGroupsRow
            Return CType(Me.Rows.Find(New Object() {PluginGroup_ID}),tblPluginGroupsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblPluginGroupsDataTable = CType(MyBase.Clone,tblPluginGroupsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblPluginGroupsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPluginGroup_ID = MyBase.Columns("PluginGroup_ID")
            Me.columnPluginGroup_Name = MyBase.Columns("PluginGroup_Name")
            Me.columnPluginGroup_Description = MyBase.Columns("PluginGroup_Description")
            Me.columnPluginGroup_Workshop_ID = MyBase.Columns("PluginGroup_Workshop_ID")
            Me.columnPluginGroup_Order = MyBase.Columns("PluginGroup_Order")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPluginGroup_ID = New Global.System.Data.DataColumn("PluginGroup_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPluginGroup_ID)
            Me.columnPluginGroup_Name = New Global.System.Data.DataColumn("PluginGroup_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPluginGroup_Name)
            Me.columnPluginGroup_Description = New Global.System.Data.DataColumn("PluginGroup_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPluginGroup_Description)
            Me.columnPluginGroup_Workshop_ID = New Global.System.Data.DataColumn("PluginGroup_Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPluginGroup_Workshop_ID)
            Me.columnPluginGroup_Order = New Global.System.Data.DataColumn("PluginGroup_Order", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPluginGroup_Order)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPluginGroup_ID}, true))
            Me.columnPluginGroup_ID.AutoIncrement = true
            Me.columnPluginGroup_ID.AutoIncrementSeed = -1
            Me.columnPluginGroup_ID.AutoIncrementStep = -1
            Me.columnPluginGroup_ID.AllowDBNull = false
            Me.columnPluginGroup_ID.Unique = true
            Me.columnPluginGroup_Name.MaxLength = 50
            Me.columnPluginGroup_Description.MaxLength = 100
            Me.columnPluginGroup_Workshop_ID.AllowDBNull = false
            Me.columnPluginGroup_Order.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblPluginGroupsRow() As tblPluginGroupsRow
            Return CType(Me.NewRow,tblPluginGroupsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblPluginGroupsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblPluginGroupsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblPluginGroupsRow(ByVal row As tblPluginGroupsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblPluginGroupsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblPluginGroups As tblPluginGroupsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblPluginGroups = CType(Me.Table,tblPluginGroupsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PluginGroup_ID() As Long
            Get
                Return CType(Me(Me.tabletblPluginGroups.PluginGroup_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblPluginGroups.PluginGroup_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PluginGroup_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPluginGroups.PluginGroup_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PluginGroup_Name' in table 'tblPluginGroups' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPluginGroups.PluginGroup_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PluginGroup_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPluginGroups.PluginGroup_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PluginGroup_Description' in table 'tblPluginGroups' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPluginGroups.PluginGroup_DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PluginGroup_Workshop_ID() As Long
            Get
                Return CType(Me(Me.tabletblPluginGroups.PluginGroup_Workshop_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblPluginGroups.PluginGroup_Workshop_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PluginGroup_Order() As Short
            Get
                Return CType(Me(Me.tabletblPluginGroups.PluginGroup_OrderColumn),Short)
            End Get
            Set
                Me(Me.tabletblPluginGroups.PluginGroup_OrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPluginGroup_NameNull() As Boolean
            Return Me.IsNull(Me.tabletblPluginGroups.PluginGroup_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPluginGroup_NameNull()
            Me(Me.tabletblPluginGroups.PluginGroup_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPluginGroup_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tabletblPluginGroups.PluginGroup_DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPluginGroup_DescriptionNull()
            Me(Me.tabletblPluginGroups.PluginGroup_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
End Namespace
