Namespace DAL
'''<summary>
'''Typed DataSet of tblUsers_Pref. Columns and types follow TLDatabaseVersions.vb.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TLUserPref"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class TLUserPref
    Inherits Global.System.Data.DataSet
    
    Private tabletblUsers_Pref As tblUsers_PrefDataTable
    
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
        If (Not (ds.Tables("tblUsers_Pref")) Is Nothing) Then
            MyBase.Tables.Add(New tblUsers_PrefDataTable(ds.Tables("tblUsers_Pref")))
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
    Public ReadOnly Property tblUsers_Pref() As tblUsers_PrefDataTable
        Get
            Return Me.tabletblUsers_Pref
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TLUserPref = CType(MyBase.Clone,TLUserPref)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblUsers_Pref = CType(MyBase.Tables("tblUsers_Pref"),tblUsers_PrefDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblUsers_Pref) Is Nothing) Then
                Me.tabletblUsers_Pref.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TLUserPref"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TLUserPref.xsd"
        Me.EnforceConstraints = true
        Me.tabletblUsers_Pref = New tblUsers_PrefDataTable()
        MyBase.Tables.Add(Me.tabletblUsers_Pref)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblUsers_PrefDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblUsers_PrefRow)
        
        Private columnUser_Pref_ID As Global.System.Data.DataColumn
        
        Private columnUser_ID As Global.System.Data.DataColumn
        
        Private columnUser_Pref_Name As Global.System.Data.DataColumn
        
        Private columnUser_Pref_Value As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblUsers_Pref"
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
        Public ReadOnly Property User_Pref_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Pref_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_Pref_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Pref_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_Pref_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Pref_Value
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblUsers_PrefRow
            Get
                Return CType(Me.Rows(index),tblUsers_PrefRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblUsers_PrefRow(ByVal row As tblUsers_PrefRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByUser_Pref_ID(ByVal User_Pref_ID As Long) As tblUsers_PrefRow
            Return CType(Me.Rows.Find(New Object() {User_Pref_ID}),tblUsers_PrefRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblUsers_PrefDataTable = CType(MyBase.Clone,tblUsers_PrefDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblUsers_PrefDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnUser_Pref_ID = MyBase.Columns("User_Pref_ID")
            Me.columnUser_ID = MyBase.Columns("User_ID")
            Me.columnUser_Pref_Name = MyBase.Columns("User_Pref_Name")
            Me.columnUser_Pref_Value = MyBase.Columns("User_Pref_Value")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnUser_Pref_ID = New Global.System.Data.DataColumn("User_Pref_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Pref_ID)
            Me.columnUser_ID = New Global.System.Data.DataColumn("User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_ID)
            Me.columnUser_Pref_Name = New Global.System.Data.DataColumn("User_Pref_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Pref_Name)
            Me.columnUser_Pref_Value = New Global.System.Data.DataColumn("User_Pref_Value", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Pref_Value)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnUser_Pref_ID}, true))
            Me.columnUser_Pref_ID.AutoIncrement = true
            Me.columnUser_Pref_ID.AutoIncrementSeed = -1
            Me.columnUser_Pref_ID.AutoIncrementStep = -1
            Me.columnUser_Pref_ID.AllowDBNull = false
            Me.columnUser_Pref_ID.Unique = true
            Me.columnUser_ID.AllowDBNull = false
            Me.columnUser_Pref_Name.AllowDBNull = false
            Me.columnUser_Pref_Name.MaxLength = 100
            Me.columnUser_Pref_Value.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblUsers_PrefRow() As tblUsers_PrefRow
            Return CType(Me.NewRow,tblUsers_PrefRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblUsers_PrefRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblUsers_PrefRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblUsers_PrefRow(ByVal row As tblUsers_PrefRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblUsers_PrefRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblUsers_Pref As tblUsers_PrefDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblUsers_Pref = CType(Me.Table,tblUsers_PrefDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Pref_ID() As Long
            Get
                Return CType(Me(Me.tabletblUsers_Pref.User_Pref_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUsers_Pref.User_Pref_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_ID() As Long
            Get
                Return CType(Me(Me.tabletblUsers_Pref.User_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUsers_Pref.User_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Pref_Name() As String
            Get
                Return CType(Me(Me.tabletblUsers_Pref.User_Pref_NameColumn),String)
            End Get
            Set
                Me(Me.tabletblUsers_Pref.User_Pref_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Pref_Value() As Byte()
            Get
                Return CType(Me(Me.tabletblUsers_Pref.User_Pref_ValueColumn),Byte())
            End Get
            Set
                Me(Me.tabletblUsers_Pref.User_Pref_ValueColumn) = value
            End Set
        End Property
    End Class
End Class
End Namespace
