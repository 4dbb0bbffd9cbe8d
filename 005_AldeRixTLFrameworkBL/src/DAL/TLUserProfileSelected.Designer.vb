Namespace DAL
'''<summary>
'''Typed DataSet of tblUserProfileSelection. Columns and types follow TLDatabaseVersions.vb.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TLUserProfileSelected"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class TLUserProfileSelected
    Inherits Global.System.Data.DataSet
    
    Private tabletblUserProfileSelection As tblUserProfileSelectionDataTable
    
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
        If (Not (ds.Tables("tblUserProfileSelection")) Is Nothing) Then
            MyBase.Tables.Add(New tblUserProfileSelectionDataTable(ds.Tables("tblUserProfileSelection")))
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
    Public ReadOnly Property tblUserProfileSelection() As tblUserProfileSelectionDataTable
        Get
            Return Me.tabletblUserProfileSelection
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TLUserProfileSelected = CType(MyBase.Clone,TLUserProfileSelected)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblUserProfileSelection = CType(MyBase.Tables("tblUserProfileSelection"),tblUserProfileSelectionDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblUserProfileSelection) Is Nothing) Then
                Me.tabletblUserProfileSelection.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TLUserProfileSelected"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TLUserProfileSelected.xsd"
        Me.EnforceConstraints = true
        Me.tabletblUserProfileSelection = New tblUserProfileSelectionDataTable()
        MyBase.Tables.Add(Me.tabletblUserProfileSelection)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblUserProfileSelectionDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblUserProfileSelectionRow)
        
        Private columnUserProfileSelection_ID As Global.System.Data.DataColumn
        
        Private columnUser_ID As Global.System.Data.DataColumn
        
        Private columnWorkshop_ID As Global.System.Data.DataColumn
        
        Private columnObject_ID As Global.System.Data.DataColumn
        
        Private columnUserProfile_ID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblUserProfileSelection"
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
        Public ReadOnly Property UserProfileSelection_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserProfileSelection_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Workshop_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkshop_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Object_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObject_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserProfile_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserProfile_ID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblUserProfileSelectionRow
            Get
                Return CType(Me.Rows(index),tblUserProfileSelectionRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblUserProfileSelectionRow(ByVal row As tblUserProfileSelectionRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByUserProfileSelection_ID(ByVal UserProfileSelection_ID As Long) As tblUserProfileSelectionRow
            Return CType(Me.Rows.Find(New Object() {UserProfileSelection_ID}),tblUserProfileSelectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblUserProfileSelectionDataTable = CType(MyBase.Clone,tblUserProfileSelectionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblUserProfileSelectionDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnUserProfileSelection_ID = MyBase.Columns("UserProfileSelection_ID")
            Me.columnUser_ID = MyBase.Columns("User_ID")
            Me.columnWorkshop_ID = MyBase.Columns("Workshop_ID")
            Me.columnObject_ID = MyBase.Columns("Object_ID")
            Me.columnUserProfile_ID = MyBase.Columns("UserProfile_ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnUserProfileSelection_ID = New Global.System.Data.DataColumn("UserProfileSelection_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserProfileSelection_ID)
            Me.columnUser_ID = New Global.System.Data.DataColumn("User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_ID)
            Me.columnWorkshop_ID = New Global.System.Data.DataColumn("Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkshop_ID)
            Me.columnObject_ID = New Global.System.Data.DataColumn("Object_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObject_ID)
            Me.columnUserProfile_ID = New Global.System.Data.DataColumn("UserProfile_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserProfile_ID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnUserProfileSelection_ID}, true))
            Me.columnUserProfileSelection_ID.AutoIncrement = true
            Me.columnUserProfileSelection_ID.AutoIncrementSeed = -1
            Me.columnUserProfileSelection_ID.AutoIncrementStep = -1
            Me.columnUserProfileSelection_ID.AllowDBNull = false
            Me.columnUserProfileSelection_ID.Unique = true
            Me.columnUser_ID.AllowDBNull = false
            Me.columnWorkshop_ID.AllowDBNull = false
            Me.columnObject_ID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblUserProfileSelectionRow() As tblUserProfileSelectionRow
            Return CType(Me.NewRow,tblUserProfileSelectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblUserProfileSelectionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblUserProfileSelectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblUserProfileSelectionRow(ByVal row As tblUserProfileSelectionRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblUserProfileSelectionRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblUserProfileSelection As tblUserProfileSelectionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblUserProfileSelection = CType(Me.Table,tblUserProfileSelectionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserProfileSelection_ID() As Long
            Get
                Return CType(Me(Me.tabletblUserProfileSelection.UserProfileSelection_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUserProfileSelection.UserProfileSelection_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_ID() As Long
            Get
                Return CType(Me(Me.tabletblUserProfileSelection.User_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUserProfileSelection.User_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workshop_ID() As Long
            Get
                Return CType(Me(Me.tabletblUserProfileSelection.Workshop_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUserProfileSelection.Workshop_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Object_ID() As Long
            Get
                Return CType(Me(Me.tabletblUserProfileSelection.Object_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUserProfileSelection.Object_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserProfile_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfileSelection.UserProfile_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserProfile_ID' in table 'tblUserProfileSelection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfileSelection.UserProfile_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserProfile_IDNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfileSelection.UserProfile_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserProfile_IDNull()
            Me(Me.tabletblUserProfileSelection.UserProfile_IDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
End Namespace
