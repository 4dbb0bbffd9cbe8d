Namespace DAL

    '''<summary>
    '''Typed DataSet over tblAuditEvents; columns and types as
    '''TLDatabaseVersions.InitAuditEvents leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLAuditEvents
        Inherits Global.System.Data.DataSet
        
        Private tabletblAuditEvents As tblAuditEventsDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLAuditEvents"
            Me.tabletblAuditEvents = New tblAuditEventsDataTable()
            MyBase.Tables.Add(Me.tabletblAuditEvents)
        End Sub
        
        Public ReadOnly Property tblAuditEvents() As tblAuditEventsDataTable
            Get
                Return Me.tabletblAuditEvents
            End Get
        End Property
        
        Partial Public Class tblAuditEventsDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblAuditEventsRow)
            
            Private columnAuditEvent_ID As Global.System.Data.DataColumn
            
            Private columnAuditEvent_DateTime As Global.System.Data.DataColumn
            
            Private columnAuditEvent_Source As Global.System.Data.DataColumn
            
            Private columnAuditEvent_Category As Global.System.Data.DataColumn
            
            Private columnAuditEvent_Type As Global.System.Data.DataColumn
            
            Private columnAuditEvent_User_ID As Global.System.Data.DataColumn
            
            Private columnAuditEvent_Details As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblAuditEvents"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property AuditEvent_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnAuditEvent_ID
                End Get
            End Property
            
            Public ReadOnly Property AuditEvent_DateTimeColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnAuditEvent_DateTime
                End Get
            End Property
            
            Public ReadOnly Property AuditEvent_SourceColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnAuditEvent_Source
                End Get
            End Property
            
            Public ReadOnly Property AuditEvent_CategoryColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnAuditEvent_Category
                End Get
            End Property
            
            Public ReadOnly Property AuditEvent_TypeColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnAuditEvent_Type
                End Get
            End Property
            
            Public ReadOnly Property AuditEvent_User_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnAuditEvent_User_ID
                End Get
            End Property
            
            Public ReadOnly Property AuditEvent_DetailsColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnAuditEvent_Details
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblAuditEventsRow
                Get
                    Return CType(Me.Rows(index),tblAuditEventsRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblAuditEventsDataTable = CType(MyBase.Clone,tblAuditEventsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblAuditEventsDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnAuditEvent_ID = MyBase.Columns("AuditEvent_ID")
                Me.columnAuditEvent_DateTime = MyBase.Columns("AuditEvent_DateTime")
                Me.columnAuditEvent_Source = MyBase.Columns("AuditEvent_Source")
                Me.columnAuditEvent_Category = MyBase.Columns("AuditEvent_Category")
                Me.columnAuditEvent_Type = MyBase.Columns("AuditEvent_Type")
                Me.columnAuditEvent_User_ID = MyBase.Columns("AuditEvent_User_ID")
                Me.columnAuditEvent_Details = MyBase.Columns("AuditEvent_Details")
            End Sub
            
            Private Sub InitClass()
                Me.columnAuditEvent_ID = New Global.System.Data.DataColumn("AuditEvent_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAuditEvent_ID)
                Me.columnAuditEvent_DateTime = New Global.System.Data.DataColumn("AuditEvent_DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAuditEvent_DateTime)
                Me.columnAuditEvent_Source = New Global.System.Data.DataColumn("AuditEvent_Source", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAuditEvent_Source)
                Me.columnAuditEvent_Category = New Global.System.Data.DataColumn("AuditEvent_Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAuditEvent_Category)
                Me.columnAuditEvent_Type = New Global.System.Data.DataColumn("AuditEvent_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAuditEvent_Type)
                Me.columnAuditEvent_User_ID = New Global.System.Data.DataColumn("AuditEvent_User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAuditEvent_User_ID)
                Me.columnAuditEvent_Details = New Global.System.Data.DataColumn("AuditEvent_Details", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAuditEvent_Details)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAuditEvent_ID}, true))
                Me.columnAuditEvent_ID.AutoIncrement = true
                Me.columnAuditEvent_ID.AutoIncrementSeed = -1
                Me.columnAuditEvent_ID.AutoIncrementStep = -1
                Me.columnAuditEvent_ID.AllowDBNull = false
                Me.columnAuditEvent_DateTime.AllowDBNull = false
                Me.columnAuditEvent_Source.AllowDBNull = false
                Me.columnAuditEvent_Category.AllowDBNull = false
                Me.columnAuditEvent_Type.AllowDBNull = false
                Me.columnAuditEvent_User_ID.AllowDBNull = false
            End Sub
            
            Public Function NewtblAuditEventsRow() As tblAuditEventsRow
                Return CType(Me.NewRow,tblAuditEventsRow)
            End Function
            
            Public Overloads Sub AddtblAuditEventsRow(ByVal row As tblAuditEventsRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblAuditEventsRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblAuditEventsRow)
            End Function
        End Class
        
        Partial Public Class tblAuditEventsRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblAuditEvents As tblAuditEventsDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblAuditEvents = CType(Me.Table,tblAuditEventsDataTable)
            End Sub
            
            Public Property AuditEvent_ID() As Long
                Get
                    Return CType(Me(Me.tabletblAuditEvents.AuditEvent_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblAuditEvents.AuditEvent_IDColumn) = value
                End Set
            End Property
            
            Public Property AuditEvent_DateTime() As Date
                Get
                    Return CType(Me(Me.tabletblAuditEvents.AuditEvent_DateTimeColumn),Date)
                End Get
                Set
                    Me(Me.tabletblAuditEvents.AuditEvent_DateTimeColumn) = value
                End Set
            End Property
            
            Public Property AuditEvent_Source() As String
                Get
                    Return CType(Me(Me.tabletblAuditEvents.AuditEvent_SourceColumn),String)
                End Get
                Set
                    Me(Me.tabletblAuditEvents.AuditEvent_SourceColumn) = value
                End Set
            End Property
            
            Public Property AuditEvent_Category() As String
                Get
                    Return CType(Me(Me.tabletblAuditEvents.AuditEvent_CategoryColumn),String)
                End Get
                Set
                    Me(Me.tabletblAuditEvents.AuditEvent_CategoryColumn) = value
                End Set
            End Property
            
            Public Property AuditEvent_Type() As String
                Get
                    Return CType(Me(Me.tabletblAuditEvents.AuditEvent_TypeColumn),String)
                End Get
                Set
                    Me(Me.tabletblAuditEvents.AuditEvent_TypeColumn) = value
                End Set
            End Property
            
            Public Property AuditEvent_User_ID() As Long
                Get
                    Return CType(Me(Me.tabletblAuditEvents.AuditEvent_User_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblAuditEvents.AuditEvent_User_IDColumn) = value
                End Set
            End Property
            
            Public Property AuditEvent_Details() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblAuditEvents.AuditEvent_DetailsColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'AuditEvent_Details' in table 'tblAuditEvents' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblAuditEvents.AuditEvent_DetailsColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
