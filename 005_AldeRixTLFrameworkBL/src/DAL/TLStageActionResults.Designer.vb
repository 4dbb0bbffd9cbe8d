Namespace DAL
'''<summary>
'''Typed DataSet of tblStageActionResults. Columns and types follow TLDatabaseVersions.vb.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TLStageActionResults"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class TLStageActionResults
    Inherits Global.System.Data.DataSet
    
    Private tabletblStageActionResults As tblStageActionResultsDataTable
    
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
        If (Not (ds.Tables("tblStageActionResults")) Is Nothing) Then
            MyBase.Tables.Add(New tblStageActionResultsDataTable(ds.Tables("tblStageActionResults")))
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
    Public ReadOnly Property tblStageActionResults() As tblStageActionResultsDataTable
        Get
            Return Me.tabletblStageActionResults
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TLStageActionResults = CType(MyBase.Clone,TLStageActionResults)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblStageActionResults = CType(MyBase.Tables("tblStageActionResults"),tblStageActionResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblStageActionResults) Is Nothing) Then
                Me.tabletblStageActionResults.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TLStageActionResults"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TLStageActionResults.xsd"
        Me.EnforceConstraints = true
        Me.tabletblStageActionResults = New tblStageActionResultsDataTable()
        MyBase.Tables.Add(Me.tabletblStageActionResults)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblStageActionResultsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblStageActionResultsRow)
        
        Private columnResult_ID As Global.System.Data.DataColumn
        
        Private columnResult_Container_ID As Global.System.Data.DataColumn
        
        Private columnResult_Action_ID As Global.System.Data.DataColumn
        
        Private columnResult_Value As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblStageActionResults"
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
        Public ReadOnly Property Result_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResult_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Result_Container_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResult_Container_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Result_Action_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResult_Action_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Result_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResult_Value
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblStageActionResultsRow
            Get
                Return CType(Me.Rows(index),tblStageActionResultsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblStageActionResultsRow(ByVal row As tblStageActionResultsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByResult_ID(ByVal Result_ID As Long) As tblStageActionResultsRow
            Return CType(Me.Rows.Find(New Object() {Result_ID}),tblStageActionResultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblStageActionResultsDataTable = CType(MyBase.Clone,tblStageActionResultsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblStageActionResultsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnResult_ID = MyBase.Columns("Result_ID")
            Me.columnResult_Container_ID = MyBase.Columns("Result_Container_ID")
            Me.columnResult_Action_ID = MyBase.Columns("Result_Action_ID")
            Me.columnResult_Value = MyBase.Columns("Result_Value")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnResult_ID = New Global.System.Data.DataColumn("Result_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResult_ID)
            Me.columnResult_Container_ID = New Global.System.Data.DataColumn("Result_Container_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResult_Container_ID)
            Me.columnResult_Action_ID = New Global.System.Data.DataColumn("Result_Action_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResult_Action_ID)
            Me.columnResult_Value = New Global.System.Data.DataColumn("Result_Value", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResult_Value)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnResult_ID}, true))
            Me.columnResult_ID.AutoIncrement = true
            Me.columnResult_ID.AutoIncrementSeed = -1
            Me.columnResult_ID.AutoIncrementStep = -1
            Me.columnResult_ID.AllowDBNull = false
            Me.columnResult_ID.Unique = true
            Me.columnResult_Container_ID.AllowDBNull = false
            Me.columnResult_Action_ID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblStageActionResultsRow() As tblStageActionResultsRow
            Return CType(Me.NewRow,tblStageActionResultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblStageActionResultsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblStageActionResultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblStageActionResultsRow(ByVal row As tblStageActionResultsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblStageActionResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblStageActionResults As tblStageActionResultsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblStageActionResults = CType(Me.Table,tblStageActionResultsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Result_ID() As Long
            Get
                Return CType(Me(Me.tabletblStageActionResults.Result_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblStageActionResults.Result_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Result_Container_ID() As Long
            Get
                Return CType(Me(Me.tabletblStageActionResults.Result_Container_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblStageActionResults.Result_Container_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Result_Action_ID() As Long
            Get
                Return CType(Me(Me.tabletblStageActionResults.Result_Action_IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblStageActionResults.Result_Action_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Result_Value() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblStageActionResults.Result_ValueColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Result_Value' in table 'tblStageActionResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStageActionResults.Result_ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResult_ValueNull() As Boolean
            Return Me.IsNull(Me.tabletblStageActionResults.Result_ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResult_ValueNull()
            Me(Me.tabletblStageActionResults.Result_ValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
End Namespace
