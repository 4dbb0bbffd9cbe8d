Namespace DAL

    '''<summary>
    '''Typed DataSet over tblChecklist; columns and types as
    '''TLDatabaseVersions.InitChecklist leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLChecklist
        Inherits Global.System.Data.DataSet
        
        Private tabletblChecklist As tblChecklistDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLChecklist"
            Me.tabletblChecklist = New tblChecklistDataTable()
            MyBase.Tables.Add(Me.tabletblChecklist)
        End Sub
        
        Public ReadOnly Property tblChecklist() As tblChecklistDataTable
            Get
                Return Me.tabletblChecklist
            End Get
        End Property
        
        Partial Public Class tblChecklistDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblChecklistRow)
            
            Private columnChecklist_ID As Global.System.Data.DataColumn
            
            Private columnChecklist_Name As Global.System.Data.DataColumn
            
            Private columnWorkshop_ID As Global.System.Data.DataColumn
            
            Private columnStage_ID As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblChecklist"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property Checklist_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnChecklist_ID
                End Get
            End Property
            
            Public ReadOnly Property Checklist_NameColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnChecklist_Name
                End Get
            End Property
            
            Public ReadOnly Property Workshop_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnWorkshop_ID
                End Get
            End Property
            
            Public ReadOnly Property Stage_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnStage_ID
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblChecklistRow
                Get
                    Return CType(Me.Rows(index),tblChecklistRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblChecklistDataTable = CType(MyBase.Clone,tblChecklistDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblChecklistDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnChecklist_ID = MyBase.Columns("Checklist_ID")
                Me.columnChecklist_Name = MyBase.Columns("Checklist_Name")
                Me.columnWorkshop_ID = MyBase.Columns("Workshop_ID")
                Me.columnStage_ID = MyBase.Columns("Stage_ID")
            End Sub
            
            Private Sub InitClass()
                Me.columnChecklist_ID = New Global.System.Data.DataColumn("Checklist_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnChecklist_ID)
                Me.columnChecklist_Name = New Global.System.Data.DataColumn("Checklist_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnChecklist_Name)
                Me.columnWorkshop_ID = New Global.System.Data.DataColumn("Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnWorkshop_ID)
                Me.columnStage_ID = New Global.System.Data.DataColumn("Stage_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnStage_ID)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnChecklist_ID}, true))
                Me.columnChecklist_ID.AutoIncrement = true
                Me.columnChecklist_ID.AutoIncrementSeed = -1
                Me.columnChecklist_ID.AutoIncrementStep = -1
                Me.columnChecklist_ID.AllowDBNull = false
                Me.columnWorkshop_ID.AllowDBNull = false
            End Sub
            
            Public Function NewtblChecklistRow() As tblChecklistRow
                Return CType(Me.NewRow,tblChecklistRow)
            End Function
            
            Public Overloads Sub AddtblChecklistRow(ByVal row As tblChecklistRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblChecklistRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblChecklistRow)
            End Function
        End Class
        
        Partial Public Class tblChecklistRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblChecklist As tblChecklistDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblChecklist = CType(Me.Table,tblChecklistDataTable)
            End Sub
            
            Public Property Checklist_ID() As Long
                Get
                    Return CType(Me(Me.tabletblChecklist.Checklist_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblChecklist.Checklist_IDColumn) = value
                End Set
            End Property
            
            Public Property Checklist_Name() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblChecklist.Checklist_NameColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Checklist_Name' in table 'tblChecklist' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblChecklist.Checklist_NameColumn) = value
                End Set
            End Property
            
            Public Property Workshop_ID() As Long
                Get
                    Return CType(Me(Me.tabletblChecklist.Workshop_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblChecklist.Workshop_IDColumn) = value
                End Set
            End Property
            
            Public Property Stage_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblChecklist.Stage_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Stage_ID' in table 'tblChecklist' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblChecklist.Stage_IDColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
