Namespace DAL
'''<summary>
'''Typed DataSet of tblUserSettings. Columns and types follow TLDatabaseVersions.vb.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TLUserSettings"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class TLUserSettings
    Inherits Global.System.Data.DataSet
    
    Private tabletblUserSettings As tblUserSettingsDataTable
    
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
        If (Not (ds.Tables("tblUserSettings")) Is Nothing) Then
            MyBase.Tables.Add(New tblUserSettingsDataTable(ds.Tables("tblUserSettings")))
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
    Public ReadOnly Property tblUserSettings() As tblUserSettingsDataTable
        Get
            Return Me.tabletblUserSettings
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TLUserSettings = CType(MyBase.Clone,TLUserSettings)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblUserSettings = CType(MyBase.Tables("tblUserSettings"),tblUserSettingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblUserSettings) Is Nothing) Then
                Me.tabletblUserSettings.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TLUserSettings"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TLUserSettings.xsd"
        Me.EnforceConstraints = true
        Me.tabletblUserSettings = New tblUserSettingsDataTable()
        MyBase.Tables.Add(Me.tabletblUserSettings)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblUserSettingsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblUserSettingsRow)
        
        Private columnUserSettings_ID As Global.System.Data.DataColumn
        
        Private columnUserSettings_User_ID As Global.System.Data.DataColumn
        
        Private columnUserSettings_Setting_Name As Global.System.Data.DataColumn
        
        Private columnUserSettings_Setting_Value As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblUserSettings"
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
        Public ReadOnly Property UserSettings_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserSettings_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserSettings_User_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserSettings_User_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserSettings_Setting_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserSettings_Setting_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserSettings_Setting_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserSettings_Setting_Value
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblUserSettingsRow
            Get
                Return CType(Me.Rows(index),tblUserSettingsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblUserSettingsRow(ByVal row As tblUserSettingsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByUserSettings_ID(ByVal UserSettings_ID As Long) As tblUserSettingsRow
            Return CType(Me.Rows.Find(New Object() {UserSettings_ID}),tblUserSettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblUserSettingsDataTable = CType(MyBase.Clone,tblUserSettingsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblUserSettingsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnUserSettings_ID = MyBase.Columns("UserSettings_ID")
            Me.columnUserSettings_User_ID = MyBase.Columns("UserSettings_User_ID")
            Me.columnUserSettings_Setting_Name = MyBase.Columns("UserSettings_Setting_Name")
            Me.columnUserSettings_Setting_Value = MyBase.Columns("UserSettings_Setting_Value")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnUserSettings_ID = New Global.System.Data.DataColumn("UserSettings_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserSettings_ID)
            Me.columnUserSettings_User_ID = New Global.System.Data.DataColumn("UserSettings_User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserSettings_User_ID)
            Me.columnUserSettings_Setting_Name = New Global.System.Data.DataColumn("UserSettings_Setting_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserSettings_Setting_Name)
            Me.columnUserSettings_Setting_Value = New Global.System.Data.DataColumn("UserSettings_Setting_Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserSettings_Setting_Value)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnUserSettings_ID}, true))
            Me.columnUserSettings_ID.AutoIncrement = true
            Me.columnUserSettings_ID.AutoIncrementSeed = -1
            Me.columnUserSettings_ID.AutoIncrementStep = -1
            Me.columnUserSettings_ID.AllowDBNull = false
            Me.columnUserSettings_ID.Unique = true
            Me.columnUserSettings_User_ID.AllowDBNull = false
            Me.columnUserSettings_Setting_Name.AllowDBNull = false
            Me.columnUserSettings_Setting_Name.MaxLength = 100
            Me.columnUserSettings_Setting_Value.AllowDBNull = false
            Me.columnUserSettings_Setting_Value.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblUserSettingsRow() As tblUserSettingsRow
            Return CType(Me.NewRow,tblUserSettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblUserSettingsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblUserSettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblUserSettingsRow(ByVal row As tblUserSettingsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblUserSettingsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblUserSettings As tblUserSettingsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblUserSettings = CType(Me.Table,tblUserSettingsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserSettings_ID() As Long
            Get
                Return CType(Me(Me.tabletblUserSettings.UserSettings_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUserSettings.UserSettings_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserSettings_User_ID() As Long
            Get
                Return CType(Me(Me.tabletblUserSettings.UserSettings_User_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUserSettings.UserSettings_User_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserSettings_Setting_Name() As String
            Get
                Return CType(Me(Me.tabletblUserSettings.UserSettings_Setting_NameColumn),String)
            End Get
            Set
                Me(Me.tabletblUserSettings.UserSettings_Setting_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserSettings_Setting_Value() As String
            Get
                Return CType(Me(Me.tabletblUserSettings.UserSettings_Setting_ValueColumn),String)
            End Get
            Set
                Me(Me.tabletblUserSettings.UserSettings_Setting_ValueColumn) = value
            End Set
        End Property
    End Class
End Class
End Namespace
