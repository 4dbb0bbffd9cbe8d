Namespace DAL

    '''<summary>
    '''Typed DataSet over tblLifecycles; columns and types as
    '''TLDatabaseVersions.InitLifecycles leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLLifecycles
        Inherits Global.System.Data.DataSet
        
        Private tabletblLifecycles As tblLifecyclesDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLLifecycles"
            Me.tabletblLifecycles = New tblLifecyclesDataTable()
            MyBase.Tables.Add(Me.tabletblLifecycles)
        End Sub
        
        Public ReadOnly Property tblLifecycles() As tblLifecyclesDataTable
            Get
                Return Me.tabletblLifecycles
            End Get
        End Property
        
        Partial Public Class tblLifecyclesDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblLifecyclesRow)
            
            Private columnLifecycle_ID As Global.System.Data.DataColumn
            
            Private columnLifecycle_Name As Global.System.Data.DataColumn
            
            Private columnLifecycle_Description As Global.System.Data.DataColumn
            
            Private columnLifecycle_Workshop_ID As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblLifecycles"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property Lifecycle_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLifecycle_ID
                End Get
            End Property
            
            Public ReadOnly Property Lifecycle_NameColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLifecycle_Name
                End Get
            End Property
            
            Public ReadOnly Property Lifecycle_DescriptionColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLifecycle_Description
                End Get
            End Property
            
            Public ReadOnly Property Lifecycle_Workshop_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLifecycle_Workshop_ID
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblLifecyclesRow
                Get
                    Return CType(Me.Rows(index),tblLifecyclesRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblLifecyclesDataTable = CType(MyBase.Clone,tblLifecyclesDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblLifecyclesDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnLifecycle_ID = MyBase.Columns("Lifecycle_ID")
                Me.columnLifecycle_Name = MyBase.Columns("Lifecycle_Name")
                Me.columnLifecycle_Description = MyBase.Columns("Lifecycle_Description")
                Me.columnLifecycle_Workshop_ID = MyBase.Columns("Lifecycle_Workshop_ID")
            End Sub
            
            Private Sub InitClass()
                Me.columnLifecycle_ID = New Global.System.Data.DataColumn("Lifecycle_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLifecycle_ID)
                Me.columnLifecycle_Name = New Global.System.Data.DataColumn("Lifecycle_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLifecycle_Name)
                Me.columnLifecycle_Description = New Global.System.Data.DataColumn("Lifecycle_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLifecycle_Description)
                Me.columnLifecycle_Workshop_ID = New Global.System.Data.DataColumn("Lifecycle_Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLifecycle_Workshop_ID)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnLifecycle_ID}, true))
                Me.columnLifecycle_ID.AutoIncrement = true
                Me.columnLifecycle_ID.AutoIncrementSeed = -1
                Me.columnLifecycle_ID.AutoIncrementStep = -1
                Me.columnLifecycle_ID.AllowDBNull = false
                Me.columnLifecycle_Name.AllowDBNull = false
                Me.columnLifecycle_Workshop_ID.AllowDBNull = false
            End Sub
            
            Public Function NewtblLifecyclesRow() As tblLifecyclesRow
                Return CType(Me.NewRow,tblLifecyclesRow)
            End Function
            
            Public Overloads Sub AddtblLifecyclesRow(ByVal row As tblLifecyclesRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblLifecyclesRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblLifecyclesRow)
            End Function
        End Class
        
        Partial Public Class tblLifecyclesRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblLifecycles As tblLifecyclesDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblLifecycles = CType(Me.Table,tblLifecyclesDataTable)
            End Sub
            
            Public Property Lifecycle_ID() As Long
                Get
                    Return CType(Me(Me.tabletblLifecycles.Lifecycle_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblLifecycles.Lifecycle_IDColumn) = value
                End Set
            End Property
            
            Public Property Lifecycle_Name() As String
                Get
                    Return CType(Me(Me.tabletblLifecycles.Lifecycle_NameColumn),String)
                End Get
                Set
                    Me(Me.tabletblLifecycles.Lifecycle_NameColumn) = value
                End Set
            End Property
            
            Public Property Lifecycle_Description() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblLifecycles.Lifecycle_DescriptionColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Lifecycle_Description' in table 'tblLifecycles' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblLifecycles.Lifecycle_DescriptionColumn) = value
                End Set
            End Property
            
            Public Property Lifecycle_Workshop_ID() As Long
                Get
                    Return CType(Me(Me.tabletblLifecycles.Lifecycle_Workshop_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblLifecycles.Lifecycle_Workshop_IDColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
