Namespace DAL
'''<summary>
'''Typed DataSet of tblPermissions. Columns and types follow TLDatabaseVersions.vb.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TLPermissions"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class TLPermissions
    Inherits Global.System.Data.DataSet
    
    Private tabletblPermissions As tblPermissionsDataTable
    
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
        If (Not (ds.Tables("tblPermissions")) Is Nothing) Then
            MyBase.Tables.Add(New tblPermissionsDataTable(ds.Tables("tblPermissions")))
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
    Public ReadOnly Property tblPermissions() As tblPermissionsDataTable
        Get
            Return Me.tabletblPermissions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TLPermissions = CType(MyBase.Clone,TLPermissions)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblPermissions = CType(MyBase.Tables("tblPermissions"),tblPermissionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblPermissions) Is Nothing) Then
                Me.tabletblPermissions.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TLPermissions"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TLPermissions.xsd"
        Me.EnforceConstraints = true
        Me.tabletblPermissions = New tblPermissionsDataTable()
        MyBase.Tables.Add(Me.tabletblPermissions)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblPermissionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblPermissionsRow)
        
        Private columnPermission_ID As Global.System.Data.DataColumn
        
        Private columnPermission_Object_ID As Global.System.Data.DataColumn
        
        Private columnPermission_Object_TypeName As Global.System.Data.DataColumn
        
        Private columnPermission_ActionName As Global.System.Data.DataColumn
        
        Private columnPermission_Description As Global.System.Data.DataColumn
        
        Private columnPermission_Workshop_ID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblPermissions"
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
        Public ReadOnly Property Permission_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermission_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Permission_Object_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermission_Object_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Permission_Object_TypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermission_Object_TypeName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Permission_ActionNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermission_ActionName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Permission_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermission_Description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Permission_Workshop_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermission_Workshop_ID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblPermissionsRow
            Get
                Return CType(Me.Rows(index),tblPermissionsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblPermissionsRow(ByVal row As tblPermissionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByPermission_ID(ByVal Permission_ID As Long) As tblPermissionsRow
            Return CType(Me.Rows.Find(New Object() {Permission_ID}),tblPermissionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblPermissionsDataTable = CType(MyBase.Clone,tblPermissionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblPermissionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPermission_ID = MyBase.Columns("Permission_ID")
            Me.columnPermission_Object_ID = MyBase.Columns("Permission_Object_ID")
            Me.columnPermission_Object_TypeName = MyBase.Columns("Permission_Object_TypeName")
            Me.columnPermission_ActionName = MyBase.Columns("Permission_ActionName")
            Me.columnPermission_Description = MyBase.Columns("Permission_Description")
            Me.columnPermission_Workshop_ID = MyBase.Columns("Permission_Workshop_ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPermission_ID = New Global.System.Data.DataColumn("Permission_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermission_ID)
            Me.columnPermission_Object_ID = New Global.System.Data.DataColumn("Permission_Object_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermission_Object_ID)
            Me.columnPermission_Object_TypeName = New Global.System.Data.DataColumn("Permission_Object_TypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermission_Object_TypeName)
            Me.columnPermission_ActionName = New Global.System.Data.DataColumn("Permission_ActionName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermission_ActionName)
            Me.columnPermission_Description = New Global.System.Data.DataColumn("Permission_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermission_Description)
            Me.columnPermission_Workshop_ID = New Global.System.Data.DataColumn("Permission_Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermission_Workshop_ID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPermission_ID}, true))
            Me.columnPermission_ID.AutoIncrement = true
            Me.columnPermission_ID.AutoIncrementSeed = -1
            Me.columnPermission_ID.AutoIncrementStep = -1
            Me.columnPermission_ID.AllowDBNull = false
            Me.columnPermission_ID.Unique = true
            Me.columnPermission_Object_TypeName.MaxLength = 200
            Me.columnPermission_ActionName.AllowDBNull = false
            Me.columnPermission_ActionName.MaxLength = 200
            Me.columnPermission_Description.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblPermissionsRow() As tblPermissionsRow
            Return CType(Me.NewRow,tblPermissionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblPermissionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblPermissionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblPermissionsRow(ByVal row As tblPermissionsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblPermissionsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblPermissions As tblPermissionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblPermissions = CType(Me.Table,tblPermissionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Permission_ID() As Long
            Get
                Return CType(Me(Me.tabletblPermissions.Permission_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblPermissions.Permission_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Permission_Object_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblPermissions.Permission_Object_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Permission_Object_ID' in table 'tblPermissions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPermissions.Permission_Object_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Permission_Object_TypeName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPermissions.Permission_Object_TypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Permission_Object_TypeName' in table 'tblPermissions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPermissions.Permission_Object_TypeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Permission_ActionName() As String
            Get
                Return CType(Me(Me.tabletblPermissions.Permission_ActionNameColumn),String)
            End Get
            Set
                Me(Me.tabletblPermissions.Permission_ActionNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Permission_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPermissions.Permission_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Permission_Description' in table 'tblPermissions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPermissions.Permission_DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Permission_Workshop_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblPermissions.Permission_Workshop_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Permission_Workshop_ID' in table 'tblPermissions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPermissions.Permission_Workshop_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPermission_Object_IDNull() As Boolean
            Return Me.IsNull(Me.tabletblPermissions.Permission_Object_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPermission_Object_IDNull()
            Me(Me.tabletblPermissions.Permission_Object_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPermission_Object_TypeNameNull() As Boolean
            Return Me.IsNull(Me.tabletblPermissions.Permission_Object_TypeNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPermission_Object_TypeNameNull()
            Me(Me.tabletblPermissions.Permission_Object_TypeNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPermission_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tabletblPermissions.Permission_DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPermission_DescriptionNull()
            Me(Me.tabletblPermissions.Permission_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPermission_Workshop_IDNull() As Boolean
            Return Me.IsNull(Me.tabletblPermissions.Permission_Workshop_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPermission_Workshop_IDNull()
            Me(Me.tabletblPermissions.Permission_Workshop_IDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
End Namespace
