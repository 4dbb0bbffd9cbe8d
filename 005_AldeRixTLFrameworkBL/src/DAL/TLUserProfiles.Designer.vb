Namespace DAL
'''<summary>
'''Typed DataSet of tblUserProfiles. Columns and types follow TLDatabaseVersions.vb.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TLUserProfiles"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class TLUserProfiles
    Inherits Global.System.Data.DataSet
    
    Private tabletblUserProfiles As tblUserProfilesDataTable
    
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
        If (Not (ds.Tables("tblUserProfiles")) Is Nothing) Then
            MyBase.Tables.Add(New tblUserProfilesDataTable(ds.Tables("tblUserProfiles")))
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
    Public ReadOnly Property tblUserProfiles() As tblUserProfilesDataTable
        Get
            Return Me.tabletblUserProfiles
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TLUserProfiles = CType(MyBase.Clone,TLUserProfiles)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblUserProfiles = CType(MyBase.Tables("tblUserProfiles"),tblUserProfilesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblUserProfiles) Is Nothing) Then
                Me.tabletblUserProfiles.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TLUserProfiles"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TLUserProfiles.xsd"
        Me.EnforceConstraints = true
        Me.tabletblUserProfiles = New tblUserProfilesDataTable()
        MyBase.Tables.Add(Me.tabletblUserProfiles)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblUserProfilesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblUserProfilesRow)
        
        Private columnUserProfile_ID As Global.System.Data.DataColumn
        
        Private columnUser_ID As Global.System.Data.DataColumn
        
        Private columnUserProfile_Name As Global.System.Data.DataColumn
        
        Private columnTreeView_UserFontName As Global.System.Data.DataColumn
        
        Private columnTreeView_UserFontSize As Global.System.Data.DataColumn
        
        Private columnTreeView_UserFontColor As Global.System.Data.DataColumn
        
        Private columnTreeView_UserFontBold As Global.System.Data.DataColumn
        
        Private columnTreeView_UserFontItalic As Global.System.Data.DataColumn
        
        Private columnTreeView_UserFontUnderline As Global.System.Data.DataColumn
        
        Private columnTreeView_FolderFontName As Global.System.Data.DataColumn
        
        Private columnTreeView_FolderFontSize As Global.System.Data.DataColumn
        
        Private columnTreeView_FolderFontColor As Global.System.Data.DataColumn
        
        Private columnTreeView_FolderFontBold As Global.System.Data.DataColumn
        
        Private columnTreeView_FolderFontItalic As Global.System.Data.DataColumn
        
        Private columnTreeView_FolderFontUnderline As Global.System.Data.DataColumn
        
        Private columnTreeView_CategoryFontName As Global.System.Data.DataColumn
        
        Private columnTreeView_CategoryFontSize As Global.System.Data.DataColumn
        
        Private columnTreeView_CategoryFontColor As Global.System.Data.DataColumn
        
        Private columnTreeView_CategoryFontBold As Global.System.Data.DataColumn
        
        Private columnTreeView_CategoryFontItalic As Global.System.Data.DataColumn
        
        Private columnTreeView_CategoryFontUnderline As Global.System.Data.DataColumn
        
        Private columnGridView_NormalFontName As Global.System.Data.DataColumn
        
        Private columnGridView_NormalFontSize As Global.System.Data.DataColumn
        
        Private columnGridView_NormalFontColor As Global.System.Data.DataColumn
        
        Private columnGridView_NormalFontBold As Global.System.Data.DataColumn
        
        Private columnGridView_NormalFontItalic As Global.System.Data.DataColumn
        
        Private columnGridView_NormalFontUnderline As Global.System.Data.DataColumn
        
        Private columnGridView_UnviewedFontName As Global.System.Data.DataColumn
        
        Private columnGridView_UnviewedFontSize As Global.System.Data.DataColumn
        
        Private columnGridView_UnviewedFontColor As Global.System.Data.DataColumn
        
        Private columnGridView_UnviewedFontBold As Global.System.Data.DataColumn
        
        Private columnGridView_UnviewedFontItalic As Global.System.Data.DataColumn
        
        Private columnGridView_UnviewedFontUnderline As Global.System.Data.DataColumn
        
        Private columnGridView_OverdueFontName As Global.System.Data.DataColumn
        
        Private columnGridView_OverdueFontSize As Global.System.Data.DataColumn
        
        Private columnGridView_OverdueFontColor As Global.System.Data.DataColumn
        
        Private columnGridView_OverdueFontBold As Global.System.Data.DataColumn
        
        Private columnGridView_OverdueFontItalic As Global.System.Data.DataColumn
        
        Private columnGridView_OverdueFontUnderline As Global.System.Data.DataColumn
        
        Private columnWorkshop_ID As Global.System.Data.DataColumn
        
        Private columnObject_ID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblUserProfiles"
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
        Public ReadOnly Property UserProfile_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserProfile_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserProfile_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserProfile_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_UserFontNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_UserFontName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_UserFontSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_UserFontSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_UserFontColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_UserFontColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_UserFontBoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_UserFontBold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_UserFontItalicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_UserFontItalic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_UserFontUnderlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_UserFontUnderline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_FolderFontNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_FolderFontName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_FolderFontSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_FolderFontSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_FolderFontColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_FolderFontColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_FolderFontBoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_FolderFontBold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_FolderFontItalicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_FolderFontItalic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_FolderFontUnderlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_FolderFontUnderline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_CategoryFontNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_CategoryFontName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_CategoryFontSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_CategoryFontSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_CategoryFontColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_CategoryFontColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_CategoryFontBoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_CategoryFontBold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_CategoryFontItalicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_CategoryFontItalic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TreeView_CategoryFontUnderlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTreeView_CategoryFontUnderline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_NormalFontNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_NormalFontName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_NormalFontSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_NormalFontSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_NormalFontColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_NormalFontColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_NormalFontBoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_NormalFontBold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_NormalFontItalicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_NormalFontItalic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_NormalFontUnderlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_NormalFontUnderline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_UnviewedFontNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_UnviewedFontName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_UnviewedFontSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_UnviewedFontSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_UnviewedFontColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_UnviewedFontColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_UnviewedFontBoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_UnviewedFontBold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_UnviewedFontItalicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_UnviewedFontItalic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_UnviewedFontUnderlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_UnviewedFontUnderline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_OverdueFontNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_OverdueFontName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_OverdueFontSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_OverdueFontSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_OverdueFontColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_OverdueFontColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_OverdueFontBoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_OverdueFontBold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_OverdueFontItalicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_OverdueFontItalic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GridView_OverdueFontUnderlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridView_OverdueFontUnderline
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblUserProfilesRow
            Get
                Return CType(Me.Rows(index),tblUserProfilesRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblUserProfilesRow(ByVal row As tblUserProfilesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByUserProfile_ID(ByVal UserProfile_ID As Long) As tblUserProfilesRow
            Return CType(Me.Rows.Find(New Object() {UserProfile_ID}),tblUserProfilesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblUserProfilesDataTable = CType(MyBase.Clone,tblUserProfilesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblUserProfilesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnUserProfile_ID = MyBase.Columns("UserProfile_ID")
            Me.columnUser_ID = MyBase.Columns("User_ID")
            Me.columnUserProfile_Name = MyBase.Columns("UserProfile_Name")
            Me.columnTreeView_UserFontName = MyBase.Columns("TreeView_UserFontName")
            Me.columnTreeView_UserFontSize = MyBase.Columns("TreeView_UserFontSize")
            Me.columnTreeView_UserFontColor = MyBase.Columns("TreeView_UserFontColor")
            Me.columnTreeView_UserFontBold = MyBase.Columns("TreeView_UserFontBold")
            Me.columnTreeView_UserFontItalic = MyBase.Columns("TreeView_UserFontItalic")
            Me.columnTreeView_UserFontUnderline = MyBase.Columns("TreeView_UserFontUnderline")
            Me.columnTreeView_FolderFontName = MyBase.Columns("TreeView_FolderFontName")
            Me.columnTreeView_FolderFontSize = MyBase.Columns("TreeView_FolderFontSize")
            Me.columnTreeView_FolderFontColor = MyBase.Columns("TreeView_FolderFontColor")
            Me.columnTreeView_FolderFontBold = MyBase.Columns("TreeView_FolderFontBold")
            Me.columnTreeView_FolderFontItalic = MyBase.Columns("TreeView_FolderFontItalic")
            Me.columnTreeView_FolderFontUnderline = MyBase.Columns("TreeView_FolderFontUnderline")
            Me.columnTreeView_CategoryFontName = MyBase.Columns("TreeView_CategoryFontName")
            Me.columnTreeView_CategoryFontSize = MyBase.Columns("TreeView_CategoryFontSize")
            Me.columnTreeView_CategoryFontColor = MyBase.Columns("TreeView_CategoryFontColor")
            Me.columnTreeView_CategoryFontBold = MyBase.Columns("TreeView_CategoryFontBold")
            Me.columnTreeView_CategoryFontItalic = MyBase.Columns("TreeView_CategoryFontItalic")
            Me.columnTreeView_CategoryFontUnderline = MyBase.Columns("TreeView_CategoryFontUnderline")
            Me.columnGridView_NormalFontName = MyBase.Columns("GridView_NormalFontName")
            Me.columnGridView_NormalFontSize = MyBase.Columns("GridView_NormalFontSize")
            Me.columnGridView_NormalFontColor = MyBase.Columns("GridView_NormalFontColor")
            Me.columnGridView_NormalFontBold = MyBase.Columns("GridView_NormalFontBold")
            Me.columnGridView_NormalFontItalic = MyBase.Columns("GridView_NormalFontItalic")
            Me.columnGridView_NormalFontUnderline = MyBase.Columns("GridView_NormalFontUnderline")
            Me.columnGridView_UnviewedFontName = MyBase.Columns("GridView_UnviewedFontName")
            Me.columnGridView_UnviewedFontSize = MyBase.Columns("GridView_UnviewedFontSize")
            Me.columnGridView_UnviewedFontColor = MyBase.Columns("GridView_UnviewedFontColor")
            Me.columnGridView_UnviewedFontBold = MyBase.Columns("GridView_UnviewedFontBold")
            Me.columnGridView_UnviewedFontItalic = MyBase.Columns("GridView_UnviewedFontItalic")
            Me.columnGridView_UnviewedFontUnderline = MyBase.Columns("GridView_UnviewedFontUnderline")
            Me.columnGridView_OverdueFontName = MyBase.Columns("GridView_OverdueFontName")
            Me.columnGridView_OverdueFontSize = MyBase.Columns("GridView_OverdueFontSize")
            Me.columnGridView_OverdueFontColor = MyBase.Columns("GridView_OverdueFontColor")
            Me.columnGridView_OverdueFontBold = MyBase.Columns("GridView_OverdueFontBold")
            Me.columnGridView_OverdueFontItalic = MyBase.Columns("GridView_OverdueFontItalic")
            Me.columnGridView_OverdueFontUnderline = MyBase.Columns("GridView_OverdueFontUnderline")
            Me.columnWorkshop_ID = MyBase.Columns("Workshop_ID")
            Me.columnObject_ID = MyBase.Columns("Object_ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnUserProfile_ID = New Global.System.Data.DataColumn("UserProfile_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserProfile_ID)
            Me.columnUser_ID = New Global.System.Data.DataColumn("User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_ID)
            Me.columnUserProfile_Name = New Global.System.Data.DataColumn("UserProfile_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserProfile_Name)
            Me.columnTreeView_UserFontName = New Global.System.Data.DataColumn("TreeView_UserFontName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_UserFontName)
            Me.columnTreeView_UserFontSize = New Global.System.Data.DataColumn("TreeView_UserFontSize", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_UserFontSize)
            Me.columnTreeView_UserFontColor = New Global.System.Data.DataColumn("TreeView_UserFontColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_UserFontColor)
            Me.columnTreeView_UserFontBold = New Global.System.Data.DataColumn("TreeView_UserFontBold", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_UserFontBold)
            Me.columnTreeView_UserFontItalic = New Global.System.Data.DataColumn("TreeView_UserFontItalic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_UserFontItalic)
            Me.columnTreeView_UserFontUnderline = New Global.System.Data.DataColumn("TreeView_UserFontUnderline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_UserFontUnderline)
            Me.columnTreeView_FolderFontName = New Global.System.Data.DataColumn("TreeView_FolderFontName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_FolderFontName)
            Me.columnTreeView_FolderFontSize = New Global.System.Data.DataColumn("TreeView_FolderFontSize", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_FolderFontSize)
            Me.columnTreeView_FolderFontColor = New Global.System.Data.DataColumn("TreeView_FolderFontColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_FolderFontColor)
            Me.columnTreeView_FolderFontBold = New Global.System.Data.DataColumn("TreeView_FolderFontBold", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_FolderFontBold)
            Me.columnTreeView_FolderFontItalic = New Global.System.Data.DataColumn("TreeView_FolderFontItalic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_FolderFontItalic)
            Me.columnTreeView_FolderFontUnderline = New Global.System.Data.DataColumn("TreeView_FolderFontUnderline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_FolderFontUnderline)
            Me.columnTreeView_CategoryFontName = New Global.System.Data.DataColumn("TreeView_CategoryFontName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_CategoryFontName)
            Me.columnTreeView_CategoryFontSize = New Global.System.Data.DataColumn("TreeView_CategoryFontSize", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_CategoryFontSize)
            Me.columnTreeView_CategoryFontColor = New Global.System.Data.DataColumn("TreeView_CategoryFontColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_CategoryFontColor)
            Me.columnTreeView_CategoryFontBold = New Global.System.Data.DataColumn("TreeView_CategoryFontBold", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_CategoryFontBold)
            Me.columnTreeView_CategoryFontItalic = New Global.System.Data.DataColumn("TreeView_CategoryFontItalic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_CategoryFontItalic)
            Me.columnTreeView_CategoryFontUnderline = New Global.System.Data.DataColumn("TreeView_CategoryFontUnderline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTreeView_CategoryFontUnderline)
            Me.columnGridView_NormalFontName = New Global.System.Data.DataColumn("GridView_NormalFontName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_NormalFontName)
            Me.columnGridView_NormalFontSize = New Global.System.Data.DataColumn("GridView_NormalFontSize", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_NormalFontSize)
            Me.columnGridView_NormalFontColor = New Global.System.Data.DataColumn("GridView_NormalFontColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_NormalFontColor)
            Me.columnGridView_NormalFontBold = New Global.System.Data.DataColumn("GridView_NormalFontBold", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_NormalFontBold)
            Me.columnGridView_NormalFontItalic = New Global.System.Data.DataColumn("GridView_NormalFontItalic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_NormalFontItalic)
            Me.columnGridView_NormalFontUnderline = New Global.System.Data.DataColumn("GridView_NormalFontUnderline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_NormalFontUnderline)
            Me.columnGridView_UnviewedFontName = New Global.System.Data.DataColumn("GridView_UnviewedFontName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_UnviewedFontName)
            Me.columnGridView_UnviewedFontSize = New Global.System.Data.DataColumn("GridView_UnviewedFontSize", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_UnviewedFontSize)
            Me.columnGridView_UnviewedFontColor = New Global.System.Data.DataColumn("GridView_UnviewedFontColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_UnviewedFontColor)
            Me.columnGridView_UnviewedFontBold = New Global.System.Data.DataColumn("GridView_UnviewedFontBold", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_UnviewedFontBold)
            Me.columnGridView_UnviewedFontItalic = New Global.System.Data.DataColumn("GridView_UnviewedFontItalic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_UnviewedFontItalic)
            Me.columnGridView_UnviewedFontUnderline = New Global.System.Data.DataColumn("GridView_UnviewedFontUnderline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_UnviewedFontUnderline)
            Me.columnGridView_OverdueFontName = New Global.System.Data.DataColumn("GridView_OverdueFontName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_OverdueFontName)
            Me.columnGridView_OverdueFontSize = New Global.System.Data.DataColumn("GridView_OverdueFontSize", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_OverdueFontSize)
            Me.columnGridView_OverdueFontColor = New Global.System.Data.DataColumn("GridView_OverdueFontColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_OverdueFontColor)
            Me.columnGridView_OverdueFontBold = New Global.System.Data.DataColumn("GridView_OverdueFontBold", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_OverdueFontBold)
            Me.columnGridView_OverdueFontItalic = New Global.System.Data.DataColumn("GridView_OverdueFontItalic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_OverdueFontItalic)
            Me.columnGridView_OverdueFontUnderline = New Global.System.Data.DataColumn("GridView_OverdueFontUnderline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridView_OverdueFontUnderline)
            Me.columnWorkshop_ID = New Global.System.Data.DataColumn("Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkshop_ID)
            Me.columnObject_ID = New Global.System.Data.DataColumn("Object_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObject_ID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnUserProfile_ID}, true))
            Me.columnUserProfile_ID.AutoIncrement = true
            Me.columnUserProfile_ID.AutoIncrementSeed = -1
            Me.columnUserProfile_ID.AutoIncrementStep = -1
            Me.columnUserProfile_ID.AllowDBNull = false
            Me.columnUserProfile_ID.Unique = true
            Me.columnUser_ID.AllowDBNull = false
            Me.columnUserProfile_Name.AllowDBNull = false
            Me.columnUserProfile_Name.MaxLength = 50
            Me.columnTreeView_UserFontName.MaxLength = 50
            Me.columnTreeView_UserFontColor.MaxLength = 50
            Me.columnTreeView_FolderFontName.MaxLength = 50
            Me.columnTreeView_FolderFontColor.MaxLength = 50
            Me.columnTreeView_CategoryFontName.MaxLength = 50
            Me.columnTreeView_CategoryFontColor.MaxLength = 50
            Me.columnGridView_NormalFontName.MaxLength = 50
            Me.columnGridView_NormalFontColor.MaxLength = 50
            Me.columnGridView_UnviewedFontName.MaxLength = 50
            Me.columnGridView_UnviewedFontColor.MaxLength = 50
            Me.columnGridView_OverdueFontName.MaxLength = 50
            Me.columnGridView_OverdueFontColor.MaxLength = 50
            Me.columnWorkshop_ID.AllowDBNull = false
            Me.columnObject_ID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblUserProfilesRow() As tblUserProfilesRow
            Return CType(Me.NewRow,tblUserProfilesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblUserProfilesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblUserProfilesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblUserProfilesRow(ByVal row As tblUserProfilesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblUserProfilesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblUserProfiles As tblUserProfilesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblUserProfiles = CType(Me.Table,tblUserProfilesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserProfile_ID() As Long
            Get
                Return CType(Me(Me.tabletblUserProfiles.UserProfile_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUserProfiles.UserProfile_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_ID() As Long
            Get
                Return CType(Me(Me.tabletblUserProfiles.User_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUserProfiles.User_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserProfile_Name() As String
            Get
                Return CType(Me(Me.tabletblUserProfiles.UserProfile_NameColumn),String)
            End Get
            Set
                Me(Me.tabletblUserProfiles.UserProfile_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_UserFontName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_UserFontNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_UserFontName' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_UserFontNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_UserFontSize() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_UserFontSizeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_UserFontSize' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_UserFontSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_UserFontColor() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_UserFontColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_UserFontColor' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_UserFontColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_UserFontBold() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_UserFontBoldColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_UserFontBold' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_UserFontBoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_UserFontItalic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_UserFontItalicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_UserFontItalic' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_UserFontItalicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_UserFontUnderline() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_UserFontUnderlineColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_UserFontUnderline' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_UserFontUnderlineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_FolderFontName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_FolderFontNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_FolderFontName' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_FolderFontNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_FolderFontSize() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_FolderFontSizeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_FolderFontSize' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_FolderFontSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_FolderFontColor() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_FolderFontColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_FolderFontColor' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_FolderFontColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_FolderFontBold() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_FolderFontBoldColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_FolderFontBold' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_FolderFontBoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_FolderFontItalic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_FolderFontItalicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_FolderFontItalic' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_FolderFontItalicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_FolderFontUnderline() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_FolderFontUnderlineColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_FolderFontUnderline' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_FolderFontUnderlineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_CategoryFontName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_CategoryFontNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_CategoryFontName' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_CategoryFontNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_CategoryFontSize() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_CategoryFontSizeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_CategoryFontSize' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_CategoryFontSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_CategoryFontColor() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_CategoryFontColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_CategoryFontColor' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_CategoryFontColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_CategoryFontBold() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_CategoryFontBoldColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_CategoryFontBold' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_CategoryFontBoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_CategoryFontItalic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_CategoryFontItalicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_CategoryFontItalic' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_CategoryFontItalicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TreeView_CategoryFontUnderline() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.TreeView_CategoryFontUnderlineColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TreeView_CategoryFontUnderline' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.TreeView_CategoryFontUnderlineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_NormalFontName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_NormalFontNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_NormalFontName' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_NormalFontNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_NormalFontSize() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_NormalFontSizeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_NormalFontSize' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_NormalFontSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_NormalFontColor() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_NormalFontColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_NormalFontColor' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_NormalFontColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_NormalFontBold() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_NormalFontBoldColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_NormalFontBold' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_NormalFontBoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_NormalFontItalic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_NormalFontItalicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_NormalFontItalic' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_NormalFontItalicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_NormalFontUnderline() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_NormalFontUnderlineColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_NormalFontUnderline' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_NormalFontUnderlineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_UnviewedFontName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_UnviewedFontNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_UnviewedFontName' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_UnviewedFontNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_UnviewedFontSize() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_UnviewedFontSizeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_UnviewedFontSize' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_UnviewedFontSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_UnviewedFontColor() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_UnviewedFontColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_UnviewedFontColor' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_UnviewedFontColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_UnviewedFontBold() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_UnviewedFontBoldColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_UnviewedFontBold' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_UnviewedFontBoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_UnviewedFontItalic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_UnviewedFontItalicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_UnviewedFontItalic' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_UnviewedFontItalicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_UnviewedFontUnderline() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_UnviewedFontUnderlineColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_UnviewedFontUnderline' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_UnviewedFontUnderlineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_OverdueFontName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_OverdueFontNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_OverdueFontName' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_OverdueFontNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_OverdueFontSize() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_OverdueFontSizeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_OverdueFontSize' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_OverdueFontSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_OverdueFontColor() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_OverdueFontColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_OverdueFontColor' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_OverdueFontColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_OverdueFontBold() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_OverdueFontBoldColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_OverdueFontBold' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_OverdueFontBoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_OverdueFontItalic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_OverdueFontItalicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_OverdueFontItalic' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_OverdueFontItalicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GridView_OverdueFontUnderline() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblUserProfiles.GridView_OverdueFontUnderlineColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GridView_OverdueFontUnderline' in table 'tblUserProfiles' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUserProfiles.GridView_OverdueFontUnderlineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workshop_ID() As Long
            Get
                Return CType(Me(Me.tabletblUserProfiles.Workshop_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUserProfiles.Workshop_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Object_ID() As Long
            Get
                Return CType(Me(Me.tabletblUserProfiles.Object_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblUserProfiles.Object_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_UserFontNameNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_UserFontNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_UserFontNameNull()
            Me(Me.tabletblUserProfiles.TreeView_UserFontNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_UserFontSizeNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_UserFontSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_UserFontSizeNull()
            Me(Me.tabletblUserProfiles.TreeView_UserFontSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_UserFontColorNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_UserFontColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_UserFontColorNull()
            Me(Me.tabletblUserProfiles.TreeView_UserFontColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_UserFontBoldNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_UserFontBoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_UserFontBoldNull()
            Me(Me.tabletblUserProfiles.TreeView_UserFontBoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_UserFontItalicNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_UserFontItalicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_UserFontItalicNull()
            Me(Me.tabletblUserProfiles.TreeView_UserFontItalicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_UserFontUnderlineNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_UserFontUnderlineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_UserFontUnderlineNull()
            Me(Me.tabletblUserProfiles.TreeView_UserFontUnderlineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_FolderFontNameNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_FolderFontNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_FolderFontNameNull()
            Me(Me.tabletblUserProfiles.TreeView_FolderFontNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_FolderFontSizeNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_FolderFontSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_FolderFontSizeNull()
            Me(Me.tabletblUserProfiles.TreeView_FolderFontSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_FolderFontColorNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_FolderFontColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_FolderFontColorNull()
            Me(Me.tabletblUserProfiles.TreeView_FolderFontColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_FolderFontBoldNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_FolderFontBoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_FolderFontBoldNull()
            Me(Me.tabletblUserProfiles.TreeView_FolderFontBoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_FolderFontItalicNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_FolderFontItalicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_FolderFontItalicNull()
            Me(Me.tabletblUserProfiles.TreeView_FolderFontItalicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_FolderFontUnderlineNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_FolderFontUnderlineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_FolderFontUnderlineNull()
            Me(Me.tabletblUserProfiles.TreeView_FolderFontUnderlineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_CategoryFontNameNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_CategoryFontNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_CategoryFontNameNull()
            Me(Me.tabletblUserProfiles.TreeView_CategoryFontNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_CategoryFontSizeNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_CategoryFontSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_CategoryFontSizeNull()
            Me(Me.tabletblUserProfiles.TreeView_CategoryFontSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_CategoryFontColorNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_CategoryFontColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_CategoryFontColorNull()
            Me(Me.tabletblUserProfiles.TreeView_CategoryFontColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_CategoryFontBoldNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_CategoryFontBoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_CategoryFontBoldNull()
            Me(Me.tabletblUserProfiles.TreeView_CategoryFontBoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_CategoryFontItalicNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_CategoryFontItalicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_CategoryFontItalicNull()
            Me(Me.tabletblUserProfiles.TreeView_CategoryFontItalicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTreeView_CategoryFontUnderlineNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.TreeView_CategoryFontUnderlineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTreeView_CategoryFontUnderlineNull()
            Me(Me.tabletblUserProfiles.TreeView_CategoryFontUnderlineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_NormalFontNameNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_NormalFontNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_NormalFontNameNull()
            Me(Me.tabletblUserProfiles.GridView_NormalFontNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_NormalFontSizeNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_NormalFontSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_NormalFontSizeNull()
            Me(Me.tabletblUserProfiles.GridView_NormalFontSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_NormalFontColorNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_NormalFontColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_NormalFontColorNull()
            Me(Me.tabletblUserProfiles.GridView_NormalFontColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_NormalFontBoldNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_NormalFontBoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_NormalFontBoldNull()
            Me(Me.tabletblUserProfiles.GridView_NormalFontBoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_NormalFontItalicNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_NormalFontItalicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_NormalFontItalicNull()
            Me(Me.tabletblUserProfiles.GridView_NormalFontItalicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_NormalFontUnderlineNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_NormalFontUnderlineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_NormalFontUnderlineNull()
            Me(Me.tabletblUserProfiles.GridView_NormalFontUnderlineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_UnviewedFontNameNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_UnviewedFontNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_UnviewedFontNameNull()
            Me(Me.tabletblUserProfiles.GridView_UnviewedFontNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_UnviewedFontSizeNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_UnviewedFontSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_UnviewedFontSizeNull()
            Me(Me.tabletblUserProfiles.GridView_UnviewedFontSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_UnviewedFontColorNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_UnviewedFontColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_UnviewedFontColorNull()
            Me(Me.tabletblUserProfiles.GridView_UnviewedFontColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_UnviewedFontBoldNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_UnviewedFontBoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_UnviewedFontBoldNull()
            Me(Me.tabletblUserProfiles.GridView_UnviewedFontBoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_UnviewedFontItalicNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_UnviewedFontItalicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_UnviewedFontItalicNull()
            Me(Me.tabletblUserProfiles.GridView_UnviewedFontItalicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_UnviewedFontUnderlineNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_UnviewedFontUnderlineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_UnviewedFontUnderlineNull()
            Me(Me.tabletblUserProfiles.GridView_UnviewedFontUnderlineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_OverdueFontNameNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_OverdueFontNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_OverdueFontNameNull()
            Me(Me.tabletblUserProfiles.GridView_OverdueFontNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_OverdueFontSizeNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_OverdueFontSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_OverdueFontSizeNull()
            Me(Me.tabletblUserProfiles.GridView_OverdueFontSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_OverdueFontColorNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_OverdueFontColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_OverdueFontColorNull()
            Me(Me.tabletblUserProfiles.GridView_OverdueFontColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_OverdueFontBoldNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_OverdueFontBoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_OverdueFontBoldNull()
            Me(Me.tabletblUserProfiles.GridView_OverdueFontBoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_OverdueFontItalicNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_OverdueFontItalicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_OverdueFontItalicNull()
            Me(Me.tabletblUserProfiles.GridView_OverdueFontItalicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGridView_OverdueFontUnderlineNull() As Boolean
            Return Me.IsNull(Me.tabletblUserProfiles.GridView_OverdueFontUnderlineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGridView_OverdueFontUnderlineNull()
            Me(Me.tabletblUserProfiles.GridView_OverdueFontUnderlineColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
End Namespace
