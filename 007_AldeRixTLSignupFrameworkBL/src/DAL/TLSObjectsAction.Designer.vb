Option Strict Off
Option Explicit On

Namespace DAL
'''<summary>
'''Log of install and removal actions on store objects (SObjectsAction).
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class TLSObjectsAction
    Inherits Global.System.Data.DataSet
    
    Private tableSObjectsAction As SObjectsActionDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.DataSetName = "TLSObjectsAction"
        Me.tableSObjectsAction = New SObjectsActionDataTable()
        MyBase.Tables.Add(Me.tableSObjectsAction)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property SObjectsAction() As SObjectsActionDataTable
        Get
            Return Me.tableSObjectsAction
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class SObjectsActionDataTable
        Inherits Global.System.Data.TypedTableBase(Of SObjectsActionRow)
        
        Private columnSObjectsAction_ID As Global.System.Data.DataColumn
        
        Private columnSObjectsAction_member_ID As Global.System.Data.DataColumn
        
        Private columnSObjectsAction_user As Global.System.Data.DataColumn
        
        Private columnSObjectsAction_datetime As Global.System.Data.DataColumn
        
        Private columnSObjectsAction_type As Global.System.Data.DataColumn
        
        Private columnSObjectsAction_Object_ID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SObjectsAction"
            Me.InitClass
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObjectsAction_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObjectsAction_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObjectsAction_member_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObjectsAction_member_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObjectsAction_userColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObjectsAction_user
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObjectsAction_datetimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObjectsAction_datetime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObjectsAction_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObjectsAction_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SObjectsAction_Object_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSObjectsAction_Object_ID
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As SObjectsActionRow
            Get
                Return CType(Me.Rows(index),SObjectsActionRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSObjectsActionRow(ByVal row As SObjectsActionRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSObjectsActionRow() As SObjectsActionRow
            Return CType(Me.NewRow,SObjectsActionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSObjectsAction_ID = New Global.System.Data.DataColumn("SObjectsAction_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObjectsAction_ID)
            Me.columnSObjectsAction_member_ID = New Global.System.Data.DataColumn("SObjectsAction_member_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObjectsAction_member_ID)
            Me.columnSObjectsAction_user = New Global.System.Data.DataColumn("SObjectsAction_user", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObjectsAction_user)
            Me.columnSObjectsAction_datetime = New Global.System.Data.DataColumn("SObjectsAction_datetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObjectsAction_datetime)
            Me.columnSObjectsAction_type = New Global.System.Data.DataColumn("SObjectsAction_type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObjectsAction_type)
            Me.columnSObjectsAction_Object_ID = New Global.System.Data.DataColumn("SObjectsAction_Object_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSObjectsAction_Object_ID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSObjectsAction_ID}, true))
            Me.columnSObjectsAction_ID.AutoIncrement = true
            Me.columnSObjectsAction_ID.AutoIncrementSeed = -1
            Me.columnSObjectsAction_ID.AutoIncrementStep = -1
            Me.columnSObjectsAction_ID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SObjectsActionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SObjectsActionRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SObjectsActionRow
        Inherits Global.System.Data.DataRow
        
        Private tableSObjectsAction As SObjectsActionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSObjectsAction = CType(Me.Table,SObjectsActionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObjectsAction_ID() As Long
            Get
                Return CType(Me(Me.tableSObjectsAction.SObjectsAction_IDColumn),Long)
            End Get
            Set
                Me(Me.tableSObjectsAction.SObjectsAction_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObjectsAction_member_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSObjectsAction.SObjectsAction_member_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObjectsAction_member_ID' in table 'SObjectsAction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjectsAction.SObjectsAction_member_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObjectsAction_user() As String
            Get
                Try 
                    Return CType(Me(Me.tableSObjectsAction.SObjectsAction_userColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObjectsAction_user' in table 'SObjectsAction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjectsAction.SObjectsAction_userColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObjectsAction_datetime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSObjectsAction.SObjectsAction_datetimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObjectsAction_datetime' in table 'SObjectsAction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjectsAction.SObjectsAction_datetimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObjectsAction_type() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSObjectsAction.SObjectsAction_typeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObjectsAction_type' in table 'SObjectsAction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjectsAction.SObjectsAction_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SObjectsAction_Object_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSObjectsAction.SObjectsAction_Object_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SObjectsAction_Object_ID' in table 'SObjectsAction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSObjectsAction.SObjectsAction_Object_IDColumn) = value
            End Set
        End Property
        
    End Class
End Class
End Namespace
