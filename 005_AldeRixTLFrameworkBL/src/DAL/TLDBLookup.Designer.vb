Namespace DAL

    '''<summary>
    '''Typed DataSet over tblLookup; columns and types as
    '''TLDatabaseVersions.InitLookup leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLDBLookup
        Inherits Global.System.Data.DataSet
        
        Private tabletblDBLookup As tblDBLookupDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLDBLookup"
            Me.tabletblDBLookup = New tblDBLookupDataTable()
            MyBase.Tables.Add(Me.tabletblDBLookup)
        End Sub
        
        Public ReadOnly Property tblDBLookup() As tblDBLookupDataTable
            Get
                Return Me.tabletblDBLookup
            End Get
        End Property
        
        Partial Public Class tblDBLookupDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblDBLookupRow)
            
            Private columnLookup_ID As Global.System.Data.DataColumn
            
            Private columnLookup_Workshop_ID As Global.System.Data.DataColumn
            
            Private columnLookup_User_ID As Global.System.Data.DataColumn
            
            Private columnLookup_DBTable_ID As Global.System.Data.DataColumn
            
            Private columnLookup_Row_ID As Global.System.Data.DataColumn
            
            Private columnLookup_datetime As Global.System.Data.DataColumn
            
            Private columnLookup_Req_Table_ID As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblDBLookup"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property Lookup_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLookup_ID
                End Get
            End Property
            
            Public ReadOnly Property Lookup_Workshop_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLookup_Workshop_ID
                End Get
            End Property
            
            Public ReadOnly Property Lookup_User_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLookup_User_ID
                End Get
            End Property
            
            Public ReadOnly Property Lookup_DBTable_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLookup_DBTable_ID
                End Get
            End Property
            
            Public ReadOnly Property Lookup_Row_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLookup_Row_ID
                End Get
            End Property
            
            Public ReadOnly Property Lookup_datetimeColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLookup_datetime
                End Get
            End Property
            
            Public ReadOnly Property Lookup_Req_Table_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLookup_Req_Table_ID
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblDBLookupRow
                Get
                    Return CType(Me.Rows(index),tblDBLookupRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblDBLookupDataTable = CType(MyBase.Clone,tblDBLookupDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblDBLookupDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnLookup_ID = MyBase.Columns("Lookup_ID")
                Me.columnLookup_Workshop_ID = MyBase.Columns("Lookup_Workshop_ID")
                Me.columnLookup_User_ID = MyBase.Columns("Lookup_User_ID")
                Me.columnLookup_DBTable_ID = MyBase.Columns("Lookup_DBTable_ID")
                Me.columnLookup_Row_ID = MyBase.Columns("Lookup_Row_ID")
                Me.columnLookup_datetime = MyBase.Columns("Lookup_datetime")
                Me.columnLookup_Req_Table_ID = MyBase.Columns("Lookup_Req_Table_ID")
            End Sub
            
            Private Sub InitClass()
                Me.columnLookup_ID = New Global.System.Data.DataColumn("Lookup_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLookup_ID)
                Me.columnLookup_Workshop_ID = New Global.System.Data.DataColumn("Lookup_Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLookup_Workshop_ID)
                Me.columnLookup_User_ID = New Global.System.Data.DataColumn("Lookup_User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLookup_User_ID)
                Me.columnLookup_DBTable_ID = New Global.System.Data.DataColumn("Lookup_DBTable_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLookup_DBTable_ID)
                Me.columnLookup_Row_ID = New Global.System.Data.DataColumn("Lookup_Row_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLookup_Row_ID)
                Me.columnLookup_datetime = New Global.System.Data.DataColumn("Lookup_datetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLookup_datetime)
                Me.columnLookup_Req_Table_ID = New Global.System.Data.DataColumn("Lookup_Req_Table_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLookup_Req_Table_ID)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnLookup_ID}, true))
                Me.columnLookup_ID.AutoIncrement = true
                Me.columnLookup_ID.AutoIncrementSeed = -1
                Me.columnLookup_ID.AutoIncrementStep = -1
                Me.columnLookup_ID.AllowDBNull = false
            End Sub
            
            Public Function NewtblDBLookupRow() As tblDBLookupRow
                Return CType(Me.NewRow,tblDBLookupRow)
            End Function
            
            Public Overloads Sub AddtblDBLookupRow(ByVal row As tblDBLookupRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblDBLookupRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblDBLookupRow)
            End Function
        End Class
        
        Partial Public Class tblDBLookupRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblDBLookup As tblDBLookupDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblDBLookup = CType(Me.Table,tblDBLookupDataTable)
            End Sub
            
            Public Property Lookup_ID() As Long
                Get
                    Return CType(Me(Me.tabletblDBLookup.Lookup_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblDBLookup.Lookup_IDColumn) = value
                End Set
            End Property
            
            Public Property Lookup_Workshop_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblDBLookup.Lookup_Workshop_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Lookup_Workshop_ID' in table 'tblDBLookup' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblDBLookup.Lookup_Workshop_IDColumn) = value
                End Set
            End Property
            
            Public Property Lookup_User_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblDBLookup.Lookup_User_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Lookup_User_ID' in table 'tblDBLookup' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblDBLookup.Lookup_User_IDColumn) = value
                End Set
            End Property
            
            Public Property Lookup_DBTable_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblDBLookup.Lookup_DBTable_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Lookup_DBTable_ID' in table 'tblDBLookup' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblDBLookup.Lookup_DBTable_IDColumn) = value
                End Set
            End Property
            
            Public Property Lookup_Row_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblDBLookup.Lookup_Row_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Lookup_Row_ID' in table 'tblDBLookup' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblDBLookup.Lookup_Row_IDColumn) = value
                End Set
            End Property
            
            Public Property Lookup_datetime() As Date
                Get
                    Try 
                        Return CType(Me(Me.tabletblDBLookup.Lookup_datetimeColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Lookup_datetime' in table 'tblDBLookup' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblDBLookup.Lookup_datetimeColumn) = value
                End Set
            End Property
            
            Public Property Lookup_Req_Table_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblDBLookup.Lookup_Req_Table_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Lookup_Req_Table_ID' in table 'tblDBLookup' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblDBLookup.Lookup_Req_Table_IDColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
